' Lets the user search and edit two sets of personal records side by side: AnagraficheCL through
' the CnCL connection, shown in Dgv_Comune, and Anagrafiche through Cn, shown in Dgv_Dati. Each
' search builds a new data adapter and refills a form-level DataSet that its grid is bound to.
' Each update builds a command builder on that same adapter to write grid edits back, so an update
' works on whatever the last search loaded. The Comune list can also be loaded whole and scanned
' for repeated fiscal codes.
Imports OleDb

Public Class Ana_Comune_Dati

    ''' <summary>
    ''' Stays Nothing until the first Comune update, which is why disposal checks it.
    ''' </summary>
    Private CbCL As OleDb.OleDbCommandBuilder
    Private DaCL As New OleDb.OleDbDataAdapter
    Private DsCL As New DataSet

    Private DaAU As New OleDb.OleDbDataAdapter
    Private DsAU As New DataSet

    Private Sub Ana_Comune_Dati_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        DaCL.Dispose()
        DsCL.Dispose()
        If CbCL IsNot Nothing Then CbCL.Dispose()

        DaAU.Dispose()
        DsAU.Dispose()
    End Sub


    Private Sub Ana_Comune_Dati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The placeholder is not blank, so both queries run and create the named tables before the
        ' DataMember lines below bind to them; if a fill fails, the binding throws and the Try
        ' shows the message.
        Ricerca_Dati_Comune("-///")
        Try
            With Dgv_Comune
                .DataSource = DsCL
                .DataMember = "AnagraficheCL"
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try

        Ricerca_Dati("-///", 0)
        Try
            With Dgv_Dati
                .DataSource = DsAU
                .DataMember = "Anagrafiche"
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try

    End Sub

    Private Sub Txt_Ricerca_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Ricerca.KeyDown
        Dim xOrdine_n_Autoriz As Byte
        Select Case e.KeyCode
            Case Keys.Down
                ' Stops the Down key from also reaching the text box; Down is the only key that
                ' starts a search.
                e.SuppressKeyPress = True
                Ricerca_Dati_Comune(Txt_Ricerca.Text)
                xOrdine_n_Autoriz = 0
                If Ch_Ord_N_Autoriz.Checked = True Then xOrdine_n_Autoriz = 1
                Ricerca_Dati(Txt_Ricerca.Text, xOrdine_n_Autoriz)
        End Select
    End Sub
    Private Sub Ricerca_Dati_Comune(ByRef xRicerca As String)
        Dim SqlSt As String = ""
        If xRicerca.Trim = "" Then Exit Sub

        ' OleDb matches ? by position, so the four values added below must stay in this order.
        SqlSt = "SELECT CodiceFiscale, Nominativo, Sesso, NatoIL, NatoA, Localita, Indirizzo, CC" &
                  " FROM AnagraficheCL WHERE CodiceFiscale LIKE ?" &
                  " OR Nominativo LIKE ?" &
                  " OR Nominativo LIKE ?" &
                  " OR Nominativo LIKE ?" &
                  " ORDER BY Nominativo;"

        Try
            ' Clear drops the rows but keeps the table schema, so the bound grid keeps its columns
            ' until Fill reloads it.
            DsCL.Clear()
        Catch ex As Exception
        End Try

        If Modulo.User.Apri_DB(Modulo.User.CnCL, "Anagrafica del Comune") = False Then Exit Sub

        Try
            DaCL = New OleDb.OleDbDataAdapter(SqlSt, Modulo.User.CnCL)
            ' For "ROSSI" the values are "ROSSI%", "ROSSI%", "%ROSSI%" and "%ROSSI", so a match
            ' can be at the start of the code, or at the start, anywhere in, or the end of the
            ' name.
            DaCL.SelectCommand.Parameters.AddWithValue("?", xRicerca & "%")
            DaCL.SelectCommand.Parameters.AddWithValue("?", xRicerca & "%")
            DaCL.SelectCommand.Parameters.AddWithValue("?", "%" & xRicerca & "%")
            DaCL.SelectCommand.Parameters.AddWithValue("?", "%" & xRicerca)
            DaCL.Fill(DsCL, "AnagraficheCL")
        Catch ex As Exception
            MsgBox("Lettura Anagrafiche (Comune) fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try

    End Sub

    Private Sub Ricerca_Dati(ByVal xRicerca As String, ByVal xOrdine_n_Autoriz_01 As Byte)
        Dim SqlSt As String = ""
        If xRicerca.Trim = "" Then Exit Sub

        SqlSt = "SELECT nAutorizzazione, Scomparso, DataScomparso, CodiceFiscale, Nominativo, Sesso, NatoIL, NatoA, " &
                  "IndirizzoN, ResidenteIN, Nota, Nota2, " &
                  "Telefono, nFater, nSesat " &
                  "FROM Anagrafiche"
        ' "TUTTI" in any case drops the WHERE, and the parameters below are skipped to match, so
        ' every row is loaded.
        If UCase(xRicerca) <> "TUTTI" Then
            SqlSt = SqlSt & " WHERE CodiceFiscale LIKE ?" &
                  " OR Nominativo LIKE ?" &
                  " OR Nominativo LIKE ?" &
                  " OR Nominativo LIKE ?"
        End If

        If xOrdine_n_Autoriz_01 = 0 Then
            SqlSt = SqlSt & " ORDER BY Nominativo;"
        Else
            ' VAL sorts by number, so "9" comes before "10", unlike a text sort.
            SqlSt = SqlSt & " ORDER BY VAL(nAutorizzazione);"
        End If

        Try
            DsAU.Clear()
        Catch ex As Exception
        End Try

        Try
            DaAU = New OleDb.OleDbDataAdapter(SqlSt, Modulo.User.Cn)
            If UCase(xRicerca) <> "TUTTI" Then
                DaAU.SelectCommand.Parameters.AddWithValue("?", xRicerca & "%")
                DaAU.SelectCommand.Parameters.AddWithValue("?", xRicerca & "%")
                DaAU.SelectCommand.Parameters.AddWithValue("?", "%" & xRicerca & "%")
                DaAU.SelectCommand.Parameters.AddWithValue("?", "%" & xRicerca)
            End If
            DaAU.Fill(DsAU, "Anagrafiche")
        Catch ex As Exception
            MsgBox("Lettura Anagrafiche (Ausili) fallita!" & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try

    End Sub

    Private Sub Aggiorna_Dati_Anagrafiche()
        Dim xeseguiComando As New OleDb.OleDbCommandBuilder

        Try
            ' The builder writes its UPDATE and DELETE statements from the adapter's
            ' SelectCommand, so the selected columns must let each row be identified, or
            ' GetUpdateCommand throws into the Catch.
            xeseguiComando = New OleDb.OleDbCommandBuilder(DaAU)
            DaAU.UpdateCommand = xeseguiComando.GetUpdateCommand
            DaAU.DeleteCommand = xeseguiComando.GetDeleteCommand()
            DaAU.Update(DsAU, "Anagrafiche")
            MsgBox("I Dati (ASP) sono aggiornati!", MsgBoxStyle.Information, "Informazione")
        Catch ex As Exception
            MsgBox("Aggiornamento Anagrafiche (ASP) fallita!" & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try

    End Sub

    Private Sub Butt_Update_Comune_Click(sender As Object, e As EventArgs) Handles Butt_Update_Comune.Click
        Aggiorna_Dati_Del_Comune()
    End Sub
    Private Sub Aggiorna_Dati_Del_Comune()
        If Modulo.User.Apri_DB(Modulo.User.CnCL, "Anagrafiche del Comune") = False Then Exit Sub

        Try
            ' DaCL is replaced on every search, so this uses the adapter and the query of the most
            ' recent Comune search.
            CbCL = New OleDb.OleDbCommandBuilder(DaCL)
            DaCL.UpdateCommand = CbCL.GetUpdateCommand()
            DaCL.DeleteCommand = CbCL.GetDeleteCommand()
            DaCL.Update(DsCL, "AnagraficheCL")
            MsgBox("I Dati sono stati aggiornati", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            MsgBox("Aggiornamento Anagrafiche (Comune) fallita!" & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub

    Private Sub Ricerca_ALL_Comune()
        Dim SqlSt As String = ""

        SqlSt = "SELECT CodiceFiscale, Nominativo, Sesso, NatoIL, NatoA, Localita, Indirizzo, CC" &
                  " FROM AnagraficheCL ORDER BY CodiceFiscale;"
        Try
            DsCL.Clear()
        Catch ex As Exception
        End Try

        If Modulo.User.Apri_DB(Modulo.User.CnCL, "Anagrafiche Comune") = False Then Exit Sub

        Try
            DaCL = New OleDb.OleDbDataAdapter(SqlSt, Modulo.User.CnCL)
            DaCL.Fill(DsCL, "AnagraficheCL")
        Catch ex As Exception
            MsgBox("Lettura Anagrafiche (Comune) fallita!", MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub

    Private Sub Cerca_CF_Doppioni()
        Dim RC As Integer = 0
        Dim CF1, CF2 As String

        CF1 = ""
        CF2 = ""
        ' Each pass compares row Z with row Z+1, so with 5 rows RC is 3 and the pairs run from
        ' (0,1) to (3,4); with fewer than 2 rows the loop does not run.
        RC = DsCL.Tables("AnagraficheCL").Rows.Count - 2

        Cursor = Cursors.WaitCursor
        Lista_CF.Items.Clear()
        For Z = 0 To RC
            Try
                ' If a cell read fails, the variable keeps its value from the previous pass.
                CF1 = Dgv_Comune.Item(0, Z).Value.ToString
            Catch ex As Exception
            End Try

            Try
                CF2 = Dgv_Comune.Item(0, Z + 1).Value.ToString
            Catch ex As Exception
            End Try

            ' Z+2 is the 1-based row number of the second row in the pair.
            Label_Doppione.Text = CF1 & " - " & CF2 & "  al Rigo  " & (Z + 2).ToString
            Label_Doppione.Refresh()

            ' The entry is the code followed by the 0-based index of the first row, padded to 7
            ' characters.
            If CF1 = CF2 Then Lista_CF.Items.Add(CF1 & " " & Z.ToString.PadLeft(7))
        Next
        Lista_CF.Visible = True
        Lista_CF.Refresh()
        Cursor = Cursors.Default
    End Sub

    Private Sub Dgv_Comune_CurrentCellChanged(sender As Object, e As EventArgs) Handles Dgv_Comune.CurrentCellChanged
        Try
            ' The row and column are shown 1-based; CurrentCell can be Nothing, for example while
            ' the grid is being refilled, and the Catch absorbs that case.
            Label_Rig_Col.Text = (Dgv_Comune.CurrentCell.RowIndex + 1).ToString.PadRight(8) & "/" & (Dgv_Comune.CurrentCell.ColumnIndex + 1).ToString.PadRight(8)
        Catch ex As Exception
        End Try
        Label_Rig_Col.Refresh()
    End Sub

    Private Sub Lista_CF_DoubleClick(sender As Object, e As EventArgs) Handles Lista_CF.DoubleClick
        Try
            ' Takes the first 16 characters of the entry, which is the code when it is 16 long,
            ' and searches with it.
            Ricerca_Dati_Comune(Mid(Lista_CF.SelectedItem.ToString, 1, 16))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Butt_CF_Doppi_Click(sender As Object, e As EventArgs) Handles Butt_CF_Doppi.Click
        ' The full list is loaded before the question, so the grid shows all rows whichever answer
        ' is given.
        Ricerca_ALL_Comune()
        If MsgBox("Vuoi cercare i CF doppioni?", MsgBoxStyle.YesNo, "Scelta") = vbYes Then
            Cerca_CF_Doppioni()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Aggiorna_Dati_Anagrafiche()
    End Sub


End Class
