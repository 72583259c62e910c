' Writes grid rows or checked list entries to a text file as fixed-width lines, after asking the
' user to confirm. Both methods use VB file number 1 and close it on success and on failure, so
' the next call can reopen that number. Each method does nothing unless its last argument equals a
' fixed code. Rigo is a shared field that holds the line being written.
Option Compare Text
Public Class FTesto
    Dim Rigo As String = ""
    Dim SeAggiungeRighi As Boolean = False

    Sub Crea_File_Totali(ByVal xTitolo_Date As String, ByVal xNomeFile As String, ByRef xDgv As DataGridView, ByVal xCCC As String)
        If xCCC <> "7777777" Then Exit Sub
        Dim vScelta As Integer = 0

        vScelta = MsgBox("Vuoi Aggiungere in CODA al File Creato?", MsgBoxStyle.YesNoCancel, "Scelta")
        ' Cancel, or closing the dialog, returns neither Yes nor No, so nothing is written.
        If vScelta <> vbYes And vScelta <> vbNo Then Exit Sub
        Try
            ' No overwrites the file; Yes appends after a dashed separator and four blank lines.
            If vScelta = vbNo Then
                FileOpen(1, xNomeFile, OpenMode.Output)
            Else
                FileOpen(1, xNomeFile, OpenMode.Append)
                PrintLine(1, "-------------------------------------------")
                PrintLine(1, "")
                PrintLine(1, "")
                PrintLine(1, "")
                PrintLine(1, "")
            End If

            PrintLine(1, xTitolo_Date)
            PrintLine(1, "")

            For n = 0 To xDgv.Rows.Count - 1

                ' A line is 124 characters when no value overflows: code 15, description cut to
                ' 70, quantity 10, assisted count 5 and total 20, joined by single spaces. PadLeft
                ' never truncates, so a longer number widens the line. A Nothing cell makes
                ' ToString throw, which jumps to the Catch.
                Rigo = xDgv.Item("CodiceFarmacoC", n).Value.ToString.PadRight(15) & " " _
                & Mid(xDgv.Item("DescrizioneC", n).Value.ToString, 1, 70).PadRight(70) & " " _
                & xDgv.Item("Qta_C", n).Value.ToString.PadLeft(10) & " " _
                & xDgv.Item("nAssistiti", n).Value.ToString.PadLeft(5) & " " _
                & xDgv.Item("Tot_RigoC", n).Value.ToString.PadLeft(20)

                PrintLine(1, Rigo)
            Next


            FileClose(1)
            If vScelta = vbNo Then
                MsgBox("File Totali creato!", MsgBoxStyle.Information, "Info")
            Else
                MsgBox("Righe aggiunte al File Totali!", MsgBoxStyle.Information, "Info")
            End If

        Catch nError As Exception
            ' Closing here frees file number 1 even when the loop failed partway, and the lines
            ' already printed stay in the file.
            FileClose(1)
            MsgBox("Creazione file Totali fallita!" & vbLf & vbLf & nError.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub

    Sub Crea_File_Elenco_Patologia(ByVal xTitolo_Date As String, ByVal xNomeFile As String, ByRef xChListaBox_Elenco As CheckedListBox, ByVal xCCC As String)
        If xCCC <> "7777777" Then Exit Sub
        Dim vScelta As Integer = 0

        vScelta = MsgBox("Vuoi creare il file di testo Elenco utenti?" & " " & vbLf & xTitolo_Date & vbLf & xNomeFile, MsgBoxStyle.YesNo, "Scelta")
        If vScelta <> vbYes Then
            MsgBox("Annullato!", MsgBoxStyle.Exclamation, "Info")
            Exit Sub

        End If
        Try
            FileOpen(1, xNomeFile, OpenMode.Output)
            PrintLine(1, "-------------------------------------------")
            PrintLine(1, "")
            PrintLine(1, "")
            PrintLine(1, xTitolo_Date)
            PrintLine(1, "")
            ' This counts every item, while the loop below writes only the checked ones.
            PrintLine(1, "Numero Utenti: " & xChListaBox_Elenco.Items.Count.ToString)
            PrintLine(1, "")
            Dim vIndice As Integer = 0
            For Each vIndice In xChListaBox_Elenco.CheckedIndices
                ' Each checked index is selected in turn to read it, so the control's selection
                ' ends on the last checked entry.
                xChListaBox_Elenco.SelectedIndex = vIndice
                Rigo = xChListaBox_Elenco.SelectedItem.trim
                PrintLine(1, Rigo)
            Next
            FileClose(1)
            MsgBox("File Elenco creato!", MsgBoxStyle.Information, "Info")
        Catch nError As Exception
            FileClose(1)
            MsgBox("Creazione file Elenco fallita!", MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub
End Class
