' Builds a deadline list for users in three passes over the Anagrafiche table, all read through
' the cUser reader into one reused Cla_DaDt object. The first pass lists every row with a
' non-empty Nota2, with no date filter. The second lists rows whose DataValiditaSospensione falls
' in the given range. The third does the same for DataValiditaSospensione_sesat. Each match adds a
' header line with CodiceFiscale, NatoIL and Nominativo, then an indented detail line. If the list
' ends up non-empty, the movements list is hidden and the consultation panel is shown with a
' title.
Imports IXVOVEX

Public Class ClaCons

    Public Sub Lista_Scadenze_Utenti(ByRef xUSR As ClaUtili.cUser, ByRef xLista As ListBox, ByRef xPanelCons_Utenti As Panel, ByRef xLista_Mov As ListBox, ByRef xLabel_Prescritto As Label, ByVal xData_da As String, ByVal xData_a As String)
        xLista.Items.Clear()
        xLabel_Prescritto.Text = ""
        ' The sort converts the first ten characters of Nota2 to a date inside the query, so Nota2
        ' values are expected to begin with a date.
        xUSR.Sql2 = "SELECT CodiceFiscale, NatoIL, Nominativo, Nota2 FROM Anagrafiche WHERE Nota2 <> '' ORDER BY cdate(LEFT(Nota2, 10))"
        Dim c As New IXVOVEX.Cla_DaDt
        ' A zero return from Read_DTT_01 is taken as a failed read. The reader is released and the
        ' method ends before anything is listed.
        If xUSR.Read_DTT_01(c, xUSR.Cn, xUSR.Sql2, 1, "Anagrafiche") = 0 Then c.DDisponi(c) : Exit Sub
        ' With no Nota2 rows the method also ends here, so neither expiry section runs and the
        ' panel stays hidden.
        If c.Dt.Rows.Count < 1 Then c.DDisponi(c) : Exit Sub
        For h As Integer = 0 To c.Dt.Rows.Count - 1
            c.Dro = c.Dt.Rows(h)
            xLista.Items.Add(c.Dro("CodiceFiscale").ToString & " - " & Space(12) & " Nato   " & c.Dro("NatoIL").ToString & " " & c.Dro("Nominativo").ToString)
            xLista.Items.Add(Space(21) & c.Dro("Nota2").ToString)
        Next

        ' SCADE
        xUSR.Sql2 = "SELECT CodiceFiscale, NatoIL, Nominativo, DataValiditaSospensione FROM Anagrafiche " & _
                    "WHERE nFater <> '' AND (Scomparso = 'False') AND (DataValiditaSospensione <> ' ') AND (DataValiditaSospensione <> '_') AND (DataValiditaSospensione <> '') " & _
                    "ORDER BY CDATE(DataValiditaSospensione)"
        If xUSR.Read_DTT_01(c, xUSR.Cn, xUSR.Sql2, 1, "Anagrafiche") = 0 Then c.DDisponi(c) : Exit Sub
        ' An empty result skips only this section and moves on to the second expiry query.
        If c.Dt.Rows.Count <= 0 Then GoTo CATETER
        Dim LaA As Date = Nothing
        Dim LaDa As Date = Nothing
        ' The test below needs the start of the range no later than its end, or nothing matches.
        LaDa = CDate(xData_da)
        LaA = CDate(xData_a)
        Dim dBuffer As Date = Nothing
        xLista.Items.Add("")
        xLista.Items.Add("   LISTA INCONTINENTI IN SCADENZA")
        xLista.Items.Add("")
        Dim Data As String = ""
        For h As Integer = 0 To c.Dt.Rows.Count - 1
            c.Dro = c.Dt.Rows(h)
            Try
                Data = c.Dro("DataValiditaSospensione").ToString
            Catch ex As Exception
                Data = ""
            End Try

            Try
                dBuffer = CDate(Data)
            Catch ex As Exception
                ' A rejected value becomes the default Date, which is the minimum date. It falls
                ' below any real start date, so the row is dropped.
                dBuffer = Nothing
            End Try

            ' Both bounds are inclusive: a value equal to either end is listed.
            If dBuffer >= LaDa And dBuffer <= LaA Then
                xLista.Items.Add(c.Dro("CodiceFiscale").ToString & " - " & Space(12) & " Nato   " & c.Dro("NatoIL").ToString & " " & c.Dro("Nominativo").ToString)
                ' The detail line shows the stored text as read, not the parsed date.
                xLista.Items.Add(Space(21) & UCase("VALIDITà ") & Data)
            End If
        Next

        ' SCADE CATETERI
CATETER:
        xUSR.Sql2 = "SELECT CodiceFiscale, NatoIL, Nominativo, DataValiditaSospensione_sesat FROM Anagrafiche " & _
        "WHERE nSesat <> '' AND (Scomparso = 'False') AND (DataValiditaSospensione_sesat <> ' ') AND (DataValiditaSospensione_sesat <> '_') AND (DataValiditaSospensione_sesat <> '') " & _
        "ORDER BY CDATE(DataValiditaSospensione_sesat)"
        If xUSR.Read_DTT_01(c, xUSR.Cn, xUSR.Sql2, 1, "Anagrafiche") = 0 Then c.DDisponi(c) : Exit Sub
        ' An empty result jumps straight to cleanup.
        If c.Dt.Rows.Count <= 0 Then GoTo FINE
        Dim LaA_sesat As Date = Nothing
        Dim LaDa_sesat As Date = Nothing
        LaDa_sesat = CDate(xData_da)
        LaA_sesat = CDate(xData_a)
        Dim dBuffer_sesat As Date = Nothing
        xLista.Items.Add("")
        xLista.Items.Add("   LISTA CATETERI E STOMIE IN SCADENZA")
        xLista.Items.Add("")
        Dim Data_sesat As String = ""
        For h As Integer = 0 To c.Dt.Rows.Count - 1
            c.Dro = c.Dt.Rows(h)
            Try
                Data_sesat = c.Dro("DataValiditaSospensione_sesat").ToString
            Catch ex As Exception
                Data_sesat = ""
            End Try

            Try
                dBuffer_sesat = CDate(Data_sesat)
            Catch ex As Exception
                dBuffer_sesat = Nothing
            End Try

            If dBuffer_sesat >= LaDa_sesat And dBuffer_sesat <= LaA_sesat Then
                xLista.Items.Add(c.Dro("CodiceFiscale").ToString & " - " & Space(12) & " Nato   " & c.Dro("NatoIL").ToString & " " & c.Dro("Nominativo").ToString)
                xLista.Items.Add(Space(21) & UCase("VALIDITà ") & Data_sesat)
            End If
        Next

FINE:
        c.DDisponi(c)
        ' The section headers added earlier count as items. Any row returned by an expiry query
        ' therefore makes the panel appear, even when no date falls in range.
        If xLista.Items.Count > 0 Then xLista_Mov.Visible = False : xPanelCons_Utenti.Visible = True : xLabel_Prescritto.Text = "S C A D E N Z E - U T E N T I"
    End Sub


End Class
