' Writes a fixed-width text listing of Anagrafiche records flagged Scomparso, ordered by
' Nominativo. Rows are read into xUSR.cANA2.Dt, then a header with the row count and the given
' title precedes one padded line per row, and the outcome is shown in a message box.
Imports OleDb

Public Class Elencos
    Public Sub Crea_Elenco_Scomparsi_Txt(ByVal xTitolo_Date As String, ByVal xNomeFile As String, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String)
        ' Only the code "7" continues; any other value returns before querying.
        Select Case xCCC
            Case "7"
            Case Else : Exit Sub
        End Select
        xUSR.Sql3 = "SELECT CodiceFiscale, Nominativo, NatoIL, DataScomparso, ResidenteIN FROM Anagrafiche WHERE Scomparso = 'True' ORDER BY Nominativo;"
        ' A zero result from Read_DTT_01 ends the routine before any file is opened.
        If xUSR.Read_DTT_01(xUSR.cANA2, xUSR.Cn, xUSR.Sql3, 1, "Anagrafiche") = 0 Then Exit Sub
        If xUSR.cANA2.Dt.Rows.Count < 1 Then MsgBox("Nessun nominativo scomparso!", vbInformation, "Info") : Exit Sub
        Try
            ' File number 1 is fixed, so both the success and the exception paths close it.
            FileOpen(1, xNomeFile, OpenMode.Output)
            PrintLine(1, "-------------------------------------------")
            PrintLine(1, " Numero Utenti: " & xUSR.cANA2.Dt.Rows.Count.ToString)
            PrintLine(1, "")
            PrintLine(1, xTitolo_Date)
            PrintLine(1, "")
            Dim xR As String = ""
            xUSR.cMouse("W")
            For xRigo As Integer = 0 To xUSR.cANA2.Dt.Rows.Count - 1
                xUSR.cANA2.Dro = xUSR.cANA2.Dt.Rows(xRigo)
                ' PadRight and PadLeft only widen short values and never truncate longer ones.
                xR = xUSR.cANA2.Dro.Item("CodiceFiscale").ToString.PadRight(20) & " " & _
                                    xUSR.cANA2.Dro.Item("Nominativo").ToString.PadRight(50) & " " & _
                                    ("Nato il " & xUSR.cANA2.Dro.Item("NatoIL").ToString).PadLeft(10) & " " & _
                                    ("scomparso il " & xUSR.cANA2.Dro.Item("DataScomparso").ToString).PadRight(10) & " " & _
                                    xUSR.cANA2.Dro.Item("ResidenteIN").ToString.PadLeft(20)
                PrintLine(1, xR)
            Next
            FileClose(1)
            MsgBox("FILE DI TESTO SCOMPARSI CREATO! " & xNomeFile, vbInformation, "Info")
        Catch ex As Exception
            FileClose(1)
            MsgBox("Creazione file di testo fallita!" & vbLf & vbLf & ex.Message, vbCritical, "Errore")
        End Try
        ' Runs after both paths, pairing with the earlier cMouse("W") call.
        xUSR.cMouse("D")
    End Sub
End Class
