Partial Public Class fIns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ora keeps the time to the minute and Label_Ora shows it to the second. Timer1 and Inizia
    ''' both call this, so Ora is only as fresh as the last tick.
    ''' </summary>
    Private Sub Assegna_Ora()
        Ora = Format(Now, "HH:mm")
        Label_Ora.Text = Format(Now, "HH:mm:ss")
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Assegna_Ora()
    End Sub

    ' LOGIN: Enter opens the program.
    Private Sub Tc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tc.KeyDown
        ' Only Enter matters here, and nothing in this handler reads Tc's text. Enter unlocks the
        ' six navigation buttons and shows Butt_Menu, and suppressing the key keeps it from
        ' reaching Tc as input.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        ButtHome.Enabled = True
        ButtUtente.Enabled = True
        ButtScheda.Enabled = True
        ButtAusili.Enabled = True
        ButtTotali.Enabled = True
        ButtCopiaDati.Enabled = True
        Butt_Menu.Visible = True
    End Sub

    Private Sub PanelBase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelBase.Click
        ' A click on the empty home panel gives focus back to Tc, so Enter can be pressed without
        ' first clicking the box.
        Tc.Focus()
    End Sub

    Private Sub Mostra_Pannello(ByVal xPannello As Panel)
        ' Exactly one of these five panels stays visible. A panel outside this list, such as
        ' Panel_Menu, keeps its own visibility.
        For Each xP As Panel In New Panel() {PanelBase, PanelUtente, PanelSchedaUtente, PanelAusili, PanelTotali}
            xP.Visible = xP Is xPannello
        Next
    End Sub

    Private Sub ButtHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtHome.Click
        Mostra_Pannello(PanelBase)
    End Sub

    Private Sub ButtUtente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtUtente.Click
        Mostra_Pannello(PanelUtente)
    End Sub

    Private Sub ButtScheda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtScheda.Click
        Mostra_Pannello(PanelSchedaUtente)
    End Sub

    Private Sub ButtAusili_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtAusili.Click
        Mostra_Pannello(PanelAusili)
    End Sub

    Private Sub ButtTotali_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtTotali.Click
        Mostra_Pannello(PanelTotali)
    End Sub

    ' Panel_Menu lies on PanelUtente, which is shown with it.
    Private Sub Butt_Menu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Butt_Menu.Click
        ' Closing the menu leaves the current panel on screen. BringToFront keeps the menu above
        ' the other controls of PanelUtente.
        Dim xMostra As Boolean = Not Panel_Menu.Visible
        If xMostra Then Mostra_Pannello(PanelUtente)
        Panel_Menu.Visible = xMostra
        Panel_Menu.BringToFront()
    End Sub

    Private Sub ButtExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtExit.Click
        Me.Close()
    End Sub

End Class
