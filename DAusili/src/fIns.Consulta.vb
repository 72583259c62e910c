Partial Public Class fIns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both range ends travel as day-first text, into the movement queries and into the title of
    ''' the saved totals. fIns_Load sets the range from the first day of last year to the last day
    ''' of next year.
    ''' </summary>
    Private Function Data_Da() As String
        Return Format(dDataDa.Value, "dd/MM/yyyy")
    End Function

    Private Function Data_A() As String
        Return Format(dDataA.Value, "dd/MM/yyyy")
    End Function

    ' The category of the checked R_ button, "" for R_TUTTO.
    Private Function Categoria_Consulta() As String
        ' The first checked button in this order wins, and its Text is the category itself,
        ' matched as a prefix by the filter and the queries below. R_TUTTO is not in the list, so
        ' it falls through to the empty string.
        For Each xR As RadioButton In New RadioButton() {R_Diabetici, R_MaterialeDiMedicazione, R_IRC_Non_Dializzati, R_IRC_Dializzati, R_MorboCeliaco, R_Talassemici, R_MalattiaMetabolica, R_Incontinenti, R_Cateteri_Stomie}
            If xR.Checked Then Return xR.Text
        Next
        Return ""
    End Function

    ' The movements of the months in the range, of the category; with ChTotaliPerFarmaco the totals per aid.
    Private Sub ButtConsulta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtConsulta.Click
        ' If loading fails, the handler stops and both grids keep what they showed before.
        If Not claIO.Select_Movimenti_Data_Riferimento(USR.cMOV2, USR, "7", Data_Da(), Data_A(), False, "", False) Then Exit Sub
        Dim xMov As New DataView(USR.cMOV2.Dt)
        ' LIKE with a trailing % keeps every row whose TipoCategoria starts with the button's
        ' text. With no category the view stays unfiltered.
        If Categoria_Consulta() <> "" Then xMov.RowFilter = "TipoCategoria LIKE '" & Categoria_Consulta() & "%'"
        DgvMov.AutoGenerateColumns = False
        DgvMov.DataSource = xMov
        DgvMov.Visible = Not ChTotaliPerFarmaco.Checked
        DgvTotFarmaco.Visible = ChTotaliPerFarmaco.Checked
        L_tot_gen.Visible = ChTotaliPerFarmaco.Checked
        L_Tot_Gen_val.Visible = ChTotaliPerFarmaco.Checked
        If ChTotaliPerFarmaco.Checked Then Totali_Per_Farmaco(xMov)
    End Sub

    ' Per aid: quantity, patients, value and description; the grand total below.
    Private Sub Totali_Per_Farmaco(ByVal xMov As DataView)
        ' The totals take two passes: first the distinct trimmed codes, sorted; then a rescan of
        ' the whole view for each code. Qta goes through Val, so text counts as 0, and a
        ' TotaleRigo that is not numeric adds nothing. Rows (A, 2, 10, X), (A, 1, 5, X) and (B, 4,
        ' 8, Y), read as code, quantity, value and patient, give A 3 with 1 patient and 15,00, and
        ' B 4 with 1 patient and 8,00, so the grand total is 23,00.
        DgvTotFarmaco.Rows.Clear()
        Dim xCodici As New List(Of String)
        For Each xR As DataRowView In xMov
            If Not xCodici.Contains(xR("Codice").ToString.Trim) Then xCodici.Add(xR("Codice").ToString.Trim)
        Next
        xCodici.Sort()
        Dim xTotale As Decimal = 0
        ' Maximum is kept at least 1 so an empty view still gives a valid bar. Each code adds one
        ' step, ending at Maximum.
        Prog_Cons_x_Farmaco.Maximum = Math.Max(xCodici.Count, 1)
        Prog_Cons_x_Farmaco.Value = 0
        For Each xCodice As String In xCodici
            Dim xQta As Decimal = 0, xValore As Decimal = 0
            Dim xAssistiti As New List(Of String)
            For Each xR As DataRowView In xMov
                If xR("Codice").ToString.Trim <> xCodice Then Continue For
                xQta += CDec(Val(xR("Qta").ToString))
                If IsNumeric(xR("TotaleRigo").ToString) Then xValore += CDec(xR("TotaleRigo").ToString)
                If Not xAssistiti.Contains(xR("CodiceFiscale").ToString) Then xAssistiti.Add(xR("CodiceFiscale").ToString)
            Next
            DgvTotFarmaco.Rows.Add(xCodice, ClaU.Res_Descr_Farmaco(xCodice, USR), xQta.ToString, xAssistiti.Count.ToString, Format(xValore, "#,###,##0.00"))
            xTotale += xValore
            Prog_Cons_x_Farmaco.Value += 1
        Next
        L_Tot_Gen_val.Text = Format(xTotale, "#,###,##0.00")
    End Sub

    Private Sub ButtSalvaTotaliTesto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtSalvaTotaliTesto.Click
        ' The file name is fixed, so every save targets the same Totali.txt. It holds whatever
        ' DgvTotFarmaco shows, and only a consult with ChTotaliPerFarmaco ticked fills that grid.
        If IO.Directory.Exists(USR.Unita & "FileDiTesto") = False Then IO.Directory.CreateDirectory(USR.Unita & "FileDiTesto")
        Dim xT As New ClaAusili.FTesto
        xT.Crea_File_Totali("TOTALI " & If(Categoria_Consulta() = "", "TUTTE LE CATEGORIE", Categoria_Consulta()) & " DAL " & Data_Da() & " AL " & Data_A(), USR.Unita & "FileDiTesto\Totali.txt", DgvTotFarmaco, "7777777")
    End Sub

    ' The patients of each category with movements in the range; Ch_Caricati_Attivi: only living ones in an active category.
    Private Sub ButtCalcolaUtenti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtCalcolaUtenti.Click
        ' OleDb parameters are positional, so they must be added in the order of the ? marks:
        ' category prefix, from, to, then the exact category that the EXISTS clause appends to the
        ' patient code to form a Categorie key.
        Dim xSql As String = "SELECT COUNT(*) FROM (SELECT DISTINCT CodiceFiscale FROM Movimenti WHERE TipoCategoria LIKE ? AND CDATE(DataMeseAnno) >= CDATE(?) AND CDATE(DataMeseAnno) <= CDATE(?)"
        ' Scomparso is compared with the text 'False', the form in which ButtSalvaAnagrafica
        ' stores the Boolean.
        If Ch_Caricati_Attivi.Checked Then xSql &= " AND CodiceFiscale IN (SELECT CodiceFiscale FROM Anagrafiche WHERE Scomparso = 'False') AND EXISTS (SELECT CodiceFiscaleCategoria FROM Categorie WHERE CodiceFiscaleCategoria = Movimenti.CodiceFiscale & ? AND AttivoAN <> 'S')"
        xSql &= ") AS Utenti;"
        If Not USR.Apri_DB(USR.Cn, "Movimenti") Then Exit Sub
        For Each xCoppia As Object() In {New Object() {R_Diabetici, LabelDiabetici}, New Object() {R_MaterialeDiMedicazione, LabelMaterialeMedicazione}, New Object() {R_IRC_Non_Dializzati, LabelIRCNonDializzati}, New Object() {R_IRC_Dializzati, LabelIRCDializzati}, New Object() {R_MorboCeliaco, LabelMorboCaliaco}, New Object() {R_Talassemici, LabelTalassemici}, New Object() {R_MalattiaMetabolica, LabelMalattiaMetabolica}, New Object() {R_Incontinenti, LabelIncontinenti}, New Object() {R_Cateteri_Stomie, LabelCateteriStomie}}
            Dim xCat As String = CType(xCoppia(0), RadioButton).Text
            Try
                Dim xCmd As New OleDb.OleDbCommand(xSql, USR.Cn)
                xCmd.Parameters.AddWithValue("?", xCat & "%")
                xCmd.Parameters.AddWithValue("?", Data_Da())
                xCmd.Parameters.AddWithValue("?", Data_A())
                If Ch_Caricati_Attivi.Checked Then xCmd.Parameters.AddWithValue("?", xCat)
                ' COUNT(*) over the distinct codes gives one number per category, shown in the
                ' label paired with that button.
                CType(xCoppia(1), Label).Text = xCmd.ExecuteScalar.ToString
            Catch ex As Exception
                ' The first failure ends the loop, so the labels of later categories keep their
                ' earlier counts.
                MsgBox("Lettura Movimenti fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
                Exit Sub
            End Try
        Next
    End Sub

    Private Sub Butt_Lista_Scadenze_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Butt_Lista_Scadenze.Click
        Dim xC As New FenneDor.ClaCons
        xC.Lista_Scadenze_Utenti(USR, ListaUtenti_Categoria, PanelCons_Utenti, Lista_Mov, Label_Prescritto, Data_Da(), Data_A())
        PanelCons_Utenti.BringToFront()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        PanelCons_Utenti.Visible = False
        Lista_Mov.Visible = True
    End Sub

    ' Deletes the movements of the months in the range, only while Ch_Canc_Mese is ticked.
    Private Sub ButtCancellaMese_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtCancellaMese.Click
        ' The tick is the only confirmation here. The database is opened before the whole date
        ' range is handed to Cancella_Movimenti.
        If Not Ch_Canc_Mese.Checked Then Exit Sub
        If Not USR.Apri_DB(USR.Cn, "Movimenti") Then Exit Sub
        claIO.Cancella_Movimenti(USR.cMOV2, USR, "7", Data_Da(), Data_A())
    End Sub

    ' The letters of the chosen category for the patients with movements in the range.
    Private Sub Butt_Lettere_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Butt_Lettere.Click
        ' The four shared values go into ClaAusili.Modulo before Lettera is created and shown.
        ' ShowDialog does not dispose the form, so it is disposed explicitly afterwards.
        ClaAusili.Modulo.Tipo_Patologia = Categoria_Consulta()
        ClaAusili.Modulo.USR = USR
        ClaAusili.Modulo.Data_Da = Data_Da()
        ClaAusili.Modulo.Data_a = Data_A()
        Dim xLettera As New ClaAusili.Lettera
        xLettera.ShowDialog()
        xLettera.Dispose()
    End Sub

End Class
