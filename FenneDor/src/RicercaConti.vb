''' <summary>
''' Lets the user search the Ausili or the Anagrafiche table, chosen by the shared NomeTabella
''' value, and pick one row. Load binds the grid to the matching table of the shared DsMasCon
''' dataset. Enter or Down in the search box refills that table through an OleDb query.
''' Double-clicking a grid row, or pressing Enter on it, copies its leading columns into
''' ClaRisultato and closes the form, so the caller reads ClaRisultato after the dialog returns.
''' </summary>
Public Class RicercaConti
    Dim cRIC As New IXVOVEX.Cla_DaDt

    Private Sub RicercaConti_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        cRIC.DDisponi(cRIC)
    End Sub

    Private Sub RicercaConti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' DataMember matches the table name that Avvia_Ricerca fills, so later fills appear
        ' without rebinding. Any other NomeTabella leaves the grid unbound.
        Me.Text = Modulo.TitoloForm
        Select Case NomeTabella
            Case "Ausili"
                DgV.DataSource = DsMasCon
                DgV.DataMember = "AUS"
                DgV.Refresh()
            Case "Anagrafiche"
                DgV.DataSource = DsMasCon
                DgV.DataMember = "ANA"
                DgV.Refresh()
        End Select
        DgV.Refresh()
    End Sub

    Private Sub txtRicerca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRicerca.KeyDown
        Dim KeyCode As Keys = e.KeyCode
        Select Case KeyCode
            ' Up moves focus to the grid so the results can be browsed and picked with Enter.
            Case Keys.Up
                e.SuppressKeyPress = True   'Elimino definitivamente
                DgV.Focus()
            Case Keys.Down, Keys.Enter
                e.SuppressKeyPress = True   'Elimino definitivamente
                txtRicerca.Text = Modulo.ClaU.CambiaApostrofo(txtRicerca.Text)
                ' Reassigning Text resets the caret, so it is put back at the end.
                txtRicerca.SelectionStart = txtRicerca.Text.Length
                Avvia_Ricerca()
            Case Keys.F4
                If ChAlfabetica.Checked = False Then
                    ChAlfabetica.Checked = True
                Else
                    ChAlfabetica.Checked = False
                End If
            Case Keys.Escape
                Close()
        End Select
    End Sub

    Private Sub Avvia_Ricerca()
        Dim Sql As String

        ' Must equal the DataMember set in Load, so it changes only for Anagrafiche.
        Dim NomeTab As String = "AUS"

        ' Blank or all-space input returns before anything is cleared, so the previous results
        ' stay.
        If txtRicerca.Text.Trim = "" Then Exit Sub
        Sql = ""
        Select Case NomeTabella
            Case "Ausili"
                Sql = "SELECT Codice, " & _
                             "Descrizione " & _
                       "FROM Ausili " & _
                       "WHERE Descrizione LIKE ? " & _
                          "OR Descrizione LIKE ? " & _
                          "OR Descrizione LIKE ?;"
            Case "Anagrafiche"
                Sql = "SELECT Nominativo, " & _
                             "NatoIl, " & _
                             "CodiceFiscale, " & _
                             "DataScomparso " & _
                       "FROM Anagrafiche " & _
                       "WHERE Nominativo LIKE ? " & _
                          "OR Nominativo LIKE ? " & _
                          "OR Nominativo LIKE ?;"
                NomeTab = "ANA"
            Case Else
                Sql = ""
        End Select
        If Sql = "" Then Exit Sub
        Try
            ' Clearing first stops a fill from adding to rows left by an earlier search. It runs
            ' before the connection is opened, so a failed open leaves the grid empty.
            DsMasCon.Clear()
        Catch ex As Exception
        End Try

        ' Mi connetto al db
        If User.Apri_DB(User.Cn, "Dati") = False Then Exit Sub
        Try
            Dim DaRicerca As New OleDb.OleDbDataAdapter(Sql, User.Cn)
            ' OleDb binds parameters by position, not by name, so these values fill the three ?
            ' placeholders in order. For "ros" they are "ros%", "%ros%" and "ros%".
            DaRicerca.SelectCommand.Parameters.AddWithValue("@p1", txtRicerca.Text & "%")
            DaRicerca.SelectCommand.Parameters.AddWithValue("@p2", "%" & txtRicerca.Text & "%")
            DaRicerca.SelectCommand.Parameters.AddWithValue("@p3", txtRicerca.Text & "%")
            cRIC.Da = DaRicerca
            cRIC.Da.Fill(DsMasCon, NomeTab)
        Catch ex As Exception
            MsgBox("Lettura Ricerca fallita!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Errore")
        End Try
        DgV.Refresh()
    End Sub

    Private Sub DgV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgV.CellDoubleClick
        RestituisciRisultato_Chiudo()
    End Sub
    Private Sub RestituisciRisultato_Chiudo()
        Try
            ' Values are read by column position from the current row. With columns in query
            ' order, an Anagrafiche pick gives Nominativo, NatoIl and CodiceFiscale. With no
            ' current cell the exception is swallowed and the form stays open.
            ClaRisultato.Valore1 = DgV.Item(0, DgV.CurrentCell.RowIndex).Value.ToString
            ClaRisultato.Valore2 = DgV.Item(1, DgV.CurrentCell.RowIndex).Value.ToString
            If NomeTabella = "Anagrafiche" Then
                ClaRisultato.Valore3 = DgV.Item(2, DgV.CurrentCell.RowIndex).Value.ToString
            End If
            ' Close, not Dispose: under Mono disposing a modal form does not end ShowDialog.
            Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DgV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgV.KeyDown
        Dim KeyCode As Keys = e.KeyCode
        Select Case KeyCode
            Case Keys.Enter
                ' Suppressing Enter stops the grid from moving to the next row, so the highlighted
                ' row is the one returned.
                e.SuppressKeyPress = True   'Elimino definitivamente
                RestituisciRisultato_Chiudo()
            Case Keys.Escape
                e.SuppressKeyPress = True   'Elimino definitivamente
                Close()
        End Select
    End Sub

    Private Sub txtRicerca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRicerca.TextChanged
    End Sub
End Class
