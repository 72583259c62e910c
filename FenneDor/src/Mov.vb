' A Windows Forms screen that reads movement records into one grid, or any one of five tables into
' a second grid, and writes grid edits back to the database. Five data holders are fields, so they
' stay alive across handlers and each grid binds straight to one of them. Each read first empties
' every holder through Video_Dati_Clear_DT, so unsaved edits in either grid are lost when a new
' read starts. The movement buttons bind Dgv_Mov, and the database buttons bind Dgv_Tab. Both
' grids can show cMOV2, so a save from either one writes the same rows.
Imports System
Imports System.Windows.Forms

Public Class Mov

    ''' <summary>
    ''' Shared by the movement read and the "MOVIMENTI" table choice, so loading either one replaces
    ''' what the other had bound.
    ''' </summary>
    Private cMOV2 As New IXVOVEX.Cla_DaDt
    Private cANA2 As New IXVOVEX.Cla_DaDt
    Private cAUSILI2 As New IXVOVEX.Cla_DaDt
    Private cCAT2 As New IXVOVEX.Cla_DaDt
    Private cSCHEDE2 As New IXVOVEX.Cla_DaDt
    ''' <summary>
    ''' The literal "7" is passed unchanged to all four claIO calls in this form: select, select by
    ''' reference date, combo fill and delete.
    ''' </summary>
    Private claIO As New IXVOVEX.cIO

    ''' <summary>
    ''' Each holder is passed to its own DDisponi, one call per holder for all five.
    ''' </summary>
    Private Sub Mov_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        cMOV2.DDisponi(cMOV2)
        cANA2.DDisponi(cANA2)
        cAUSILI2.DDisponi(cAUSILI2)
        cCAT2.DDisponi(cCAT2)
        cSCHEDE2.DDisponi(cSCHEDE2)
    End Sub

    Private Sub Mov_Load(sender As Object, e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Butt_Leggo_Click(sender As System.Object, e As System.EventArgs) Handles Butt_Leggo.Click
        ' Clearing before binding keeps rows from an earlier read out of the grid if the new
        ' select returns False.
        Video_Dati_Clear_DT()
        '-------------------------------------------------------------------------------------------
        Dgv_Mov.Visible = True : Dgv_Mov.Refresh()
        Dgv_Tab.Visible = False : Dgv_Tab.Refresh()
        '-------------------------------------------------------------------------------------------
        Pre_Leggo_Dati(False, txt_GG.Text)
        '-------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' The string carries the txt_GG text when the flag is False, or the combo's text when it is
    ''' True. Both go to claIO unchanged.
    ''' </summary>
    Private Sub Pre_Leggo_Dati(ByVal xSe_CodiceFiscale As Boolean, ByVal xtxt_GG_CodiceFiscale As String)
        ' Reset first, so an early Return below leaves "0" showing instead of the previous count.
        Ln_mov.Text = "0" : Ln_mov.Refresh()
        '----------------
        Butt_Cancella.Enabled = False : Butt_Cancella.Refresh()
        ' Only the reference-date branch enables Butt_Cancella. A plain read leaves it disabled,
        ' so deleting is reachable only after a reference-date read.
        If Ch_Data_Riferimento.Checked = False Then
            If claIO.Select_Movimenti(cMOV2, User, "7", dDataDa.Text, dDataA.Text, Ch_Data_01.Checked, xtxt_GG_CodiceFiscale, xSe_CodiceFiscale) = False Then Return
        Else
            Butt_Cancella.Enabled = True : Butt_Cancella.Refresh()
            If claIO.Select_Movimenti_Data_Riferimento(cMOV2, User, "7", dDataDa.Text, dDataA.Text, Ch_Data_01.Checked, xtxt_GG_CodiceFiscale, xSe_CodiceFiscale) = False Then Return
        End If
        ' Named after the select fills cMOV2.
        cMOV2.Dt.TableName = "Movimenti"
        '----------------------------
        Cursor.Current = Cursors.WaitCursor
        ' If binding throws, the cursor is still restored, and Butt_Aggiorno keeps whatever state
        ' it had before.
        Try
            Dgv_Mov.DataSource = cMOV2.Dt
            Butt_Aggiorno.Enabled = True
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox("Lettura Movimenti fallita!", MsgBoxStyle.Critical, "Errore")
        End Try

        '-------------------------------------------------------------------------------------------------------------------------
        Try
            ' With 25 rows the label reads "25". If the holder has nothing to count, the label is
            ' left blank.
            Ln_mov.Text = cMOV2.Dt.Rows.Count.ToString
        Catch ex As Exception : Ln_mov.Text = ""
        End Try
        Ln_mov.Refresh()

    End Sub

    Private Sub Butt_Aggiorno_Click(sender As System.Object, e As System.EventArgs) Handles Butt_Aggiorno.Click
        Dim k As Integer = MsgBox("Vuoi fare l'aggiornamento?", MsgBoxStyle.YesNo, "Scelta")
        ' Any answer but Yes leaves the database untouched.
        If k <> MsgBoxResult.Yes Then Return
        ' Saves cMOV2 whichever button loaded it, whether Butt_Leggo, the combo, or the
        ' "MOVIMENTI" table view.
        ClaU.Update_Dt_Changes(cMOV2, User.Cn, "Movimenti", 1)
    End Sub

    Private Sub Combo_CodiceFiscale_Enter(ByVal sender As System.Object, e As System.EventArgs) Handles Combo_CodiceFiscale.Enter
        ' Refilled each time the combo gains focus, so the list is rebuilt before every choice.
        claIO.Select_CodiciFiscali_Mov(User, Combo_CodiceFiscale, "7")
    End Sub

    Private Sub Combo_CodiceFiscale_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_CodiceFiscale.Validated
        ' An empty or blank entry starts no read.
        If Combo_CodiceFiscale.Text.Trim = "" Then Return
        Try
            ' With index 2 of 40 items selected, this shows "3 di 40". Typed text that is not in
            ' the list has index -1, so it shows "0 di 40". The format prints at least one digit
            ' and no separators.
            Label_n_CF.Text = Format(Combo_CodiceFiscale.SelectedIndex + 1, "#####0").ToString & " di " & Format(Combo_CodiceFiscale.Items.Count, "#####0").ToString
        Catch ex As Exception
        End Try
        Label_n_CF.Refresh()
        ' Unlike Butt_Leggo, this path neither clears the holders nor switches which grid is
        ' visible.
        Pre_Leggo_Dati(True, Combo_CodiceFiscale.Text)
    End Sub

    Private Sub Butt_Cancella_Click(ByVal sender As System.Object, e As System.EventArgs) Handles Butt_Cancella.Click
        Dim k As Integer = MsgBox("Vuoi Cancellare i movimenti?", MsgBoxStyle.YesNo, "Scelta")
        If k <> MsgBoxResult.Yes Then Return
        ' Only the two date texts are passed. The codice fiscale and the checkboxes play no part
        ' in what is deleted.
        If claIO.Cancella_Movimenti(cMOV2, User, "7", dDataDa.Text, dDataA.Text) = False Then Return

    End Sub

    Private Sub B_Database_Click(ByVal sender As System.Object, e As System.EventArgs) Handles B_Database.Click
        '-------------------------------------------------------------------------------------------
        Dgv_Mov.Visible = False : Dgv_Mov.Refresh()
        Dgv_Tab.Visible = True : Dgv_Tab.Refresh()
        ' Disabled for the length of the load and enabled again afterwards.
        B_Database.Enabled = False
        '-------------------------------------------------------------------------------------------
        Avvia_Ricerca_DataBase()
        '-------------------------------------------------------------------------------------------
        B_Database.Enabled = True
    End Sub

    ''' <summary>
    ''' Each Clear has its own Try, so a holder that throws does not stop the others from being
    ''' cleared.
    ''' </summary>
    Private Sub Video_Dati_Clear_DT()
        '------------------------------
        Try : cANA2.Dt.Clear() : Catch ex As Exception : End Try
        Try : cAUSILI2.Dt.Clear() : Catch ex As Exception : End Try
        Try : cCAT2.Dt.Clear() : Catch ex As Exception : End Try
        Try : cSCHEDE2.Dt.Clear() : Catch ex As Exception : End Try
        Try : cMOV2.Dt.Clear() : Catch ex As Exception : End Try

        Dgv_Mov.Refresh()
        Dgv_Tab.Refresh()
    End Sub

    Public Sub Avvia_Ricerca_DataBase()
        '-------------------------------------------------
        Pre_Lettura_Tabelle(User)
        '-------------------------------------------------
    End Sub

    Private Sub Pre_Lettura_Tabelle(ByRef xUSR As IXVOVEX.ClaUtili.cUser)
        ' Runs before the selection check, so even with nothing selected both grids end up empty.
        Video_Dati_Clear_DT()
        '-----------------------------------------------------------------------------------------
        Dim vSQL As String = ""

        ' The choices below compare the item text exactly. An item that matches none of the five
        ' strings loads nothing.
        If Combo_DataBase.SelectedItem Is Nothing Then Return

        If Combo_DataBase.SelectedItem.ToString = "ANAGRAFICHE" Then
            vSQL = "SELECT * FROM Anagrafiche;"
            Avvia_Lettura_Dati(cANA2, xUSR, vSQL, "Anagrafiche")
        End If

        If Combo_DataBase.SelectedItem.ToString = "AUSILI" Then
            vSQL = "SELECT * FROM Ausili;"
            Avvia_Lettura_Dati(cAUSILI2, xUSR, vSQL, "Ausili")
        End If

        If Combo_DataBase.SelectedItem.ToString = "CATEGORIE" Then
            vSQL = "SELECT * FROM Categorie;"
            Avvia_Lettura_Dati(cCAT2, xUSR, vSQL, "Categorie")
        End If

        If Combo_DataBase.SelectedItem.ToString = "SCHEDE" Then
            ' Sorted by the first 10 characters of Nomescheda.
            vSQL = "SELECT * FROM Schede ORDER BY LEFT(Nomescheda, 10);"
            Avvia_Lettura_Dati(cSCHEDE2, xUSR, vSQL, "Schede")
        End If

        If Combo_DataBase.SelectedItem.ToString = "MOVIMENTI" Then
            vSQL = "SELECT * FROM Movimenti;"
            Avvia_Lettura_Dati(cMOV2, xUSR, vSQL, "Movimenti")
        End If

    End Sub

    Private Sub Avvia_Lettura_Dati(ByRef xDST As IXVOVEX.Cla_DaDt, ByRef xUSR As IXVOVEX.ClaUtili.cUser, ByVal xSQL As String, xNome_Tab As String)
        ' Enabled before binding, so the button stays on even when the catch below returns without
        ' reading.
        B_Update_Tab.Enabled = True : B_Update_Tab.Refresh()
        '-------------------------------------------------------------------------------------------------
        Try
            ' Bound before the read, so a failed assignment is reported and the query is skipped.
            Dgv_Tab.DataSource = xDST.Dt
            Dgv_Tab.Refresh()
        Catch ex As Exception
            MsgBox("Tabelle non Assegnata", MsgBoxStyle.Critical, "Errore") : Return
        End Try
        '-------------------------------------------------------------------------------------------------
        xUSR.Read_DTT_01(xDST, xUSR.Cn, xSQL, 0, xNome_Tab)
        ' Bound again after the read: Mono's grid does not take up the columns that the read adds.
        Dgv_Tab.DataSource = Nothing : Dgv_Tab.DataSource = xDST.Dt
        '-------------------------------------------------------------------------------------------------

    End Sub

    Private Sub B_Update_Tab_Click(ByVal sender As System.Object, e As System.EventArgs) Handles B_Update_Tab.Click
        ' Off while the save runs, so a second click cannot start an overlapping save.
        B_Update_Tab.Enabled = False
        Aggiorna_DataBase()
        B_Update_Tab.Enabled = True : B_Update_Tab.Refresh()
    End Sub

    ''' <summary>
    ''' The holder saved is the one whose table the grid shows, even when the combo was changed
    ''' after loading.
    ''' </summary>
    Public Sub Aggiorna_DataBase()
        ' The check is on the combo, but the holder saved is picked from Dgv_Tab's source. With
        ' nothing selected, no save happens even if a table is showing.
        If Combo_DataBase.SelectedItem Is Nothing Then Return

        ' Compared by reference. A grid bound to none of the five holders matches no branch, and
        ' nothing is written.
        If Dgv_Tab.DataSource Is cANA2.Dt Then
            ClaU.Update_Dt_Changes(cANA2, User.Cn, "Anagrafiche", 1)
        End If

        If Dgv_Tab.DataSource Is cAUSILI2.Dt Then
            ClaU.Update_Dt_Changes(cAUSILI2, User.Cn, "Ausili", 1)
        End If

        If Dgv_Tab.DataSource Is cCAT2.Dt Then
            ClaU.Update_Dt_Changes(cCAT2, User.Cn, "Categorie", 1)
        End If

        ' Reached when the grid was loaded through "MOVIMENTI". This is the same holder that
        ' Butt_Aggiorno saves.
        If Dgv_Tab.DataSource Is cMOV2.Dt Then
            ClaU.Update_Dt_Changes(cMOV2, User.Cn, "Movimenti", 1)

        End If

        If Dgv_Tab.DataSource Is cSCHEDE2.Dt Then
            ClaU.Update_Dt_Changes(cSCHEDE2, User.Cn, "schede", 1)
        End If
    End Sub

End Class
