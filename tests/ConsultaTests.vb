' CONSULTA: movements, totals per aid, patients per category, deadlines, through fIns's handlers.
<TestFixture>
Public Class ConsultaTests
    Inherits ConProgramma

    ''' <summary>
    ''' Inserts one movement dated the first of the given month, with the category padded to 30
    ''' characters, so the screen's filters must ignore trailing spaces. Every other column is
    ''' fixed.
    ''' </summary>
    Private Sub Mov(ByVal xId As String, ByVal xCF As String, ByVal xCat As String, ByVal xMese As String, ByVal xCodice As String, ByVal xQta As String, ByVal xValore As String)
        Sql(DB, "INSERT INTO Movimenti (CodiceMov_Rigo, TipoCategoria, Data, CodiceFiscale, TipoFornitura, Periodo, DataMeseAnno, MeseAnno, Codice, Qta, TotaleRigo) VALUES ('" & xId & "', '" & xCat.PadRight(30) & "', '10/01/2026', '" & xCF & "', 'MENSILE', '2', '01/" & xMese & "', 'X', '" & xCodice & "', '" & xQta & "', '" & xValore & "')")
    End Sub

    ' Two patients in DIABETICO, one of them also in INCONTINENTE; months 01 to 03/2026.
    <SetUp>
    Public Sub Apri()
        ' Opens the totals screen and sets its range to the second month of the seeded year, which
        ' holds M2, M3 and M4.
        Apri_Programma()
        Sql(DB, "INSERT INTO Ausili (Codice, Descrizione) VALUES ('A1', 'STRISCE'), ('C3', 'PANNOLONI')")
        Sql(DB, "INSERT INTO Anagrafiche (CodiceFiscale, Nominativo, Scomparso, Nota2, nFater, DataValiditaSospensione, nSesat) VALUES ('RSS MRA 80A01 H501 U', 'ROSSI MARIO', 'False', '15/02/2026 RINNOVO', '1', '20/02/2026', ''), ('VRD GPP 70B02 B429 J', 'VERDI GIUSEPPE', 'True', '15/02/2027 RINNOVO', '', '', '')")
        Sql(DB, "INSERT INTO Categorie (CodiceFiscaleCategoria, AttivoAN) VALUES ('RSS MRA 80A01 H501 UDIABETICO', 'N'), ('VRD GPP 70B02 B429 JDIABETICO', 'N'), ('RSS MRA 80A01 H501 UINCONTINENTE', 'S')")
        Mov("M1", "RSS MRA 80A01 H501 U", "DIABETICO", "01/2026", "A1", "100", "50,00")
        Mov("M2", "RSS MRA 80A01 H501 U", "DIABETICO", "02/2026", "A1", "100", "50,00")
        Mov("M3", "VRD GPP 70B02 B429 J", "DIABETICO", "02/2026", "A1", "50", "25,00")
        Mov("M4", "RSS MRA 80A01 H501 U", "INCONTINENTE", "02/2026", "C3", "90", "30,00")
        Mov("M5", "RSS MRA 80A01 H501 U", "DIABETICO", "03/2026", "A1", "100", "50,00")
        Entra("ButtTotali")
        CType(T("dDataDa"), DateTimePicker).Value = New Date(2026, 2, 1)
        CType(T("dDataA"), DateTimePicker).Value = New Date(2026, 2, 28)
    End Sub

    ''' <summary>
    ''' Reads one grid column as trimmed strings in row order. An empty cell would throw on
    ''' ToString.
    ''' </summary>
    Private Function Righe(ByVal xGrid As String, ByVal xColonna As String) As String()
        Return CType(T(xGrid), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(xColonna).Value.ToString.Trim).ToArray
    End Function

    <Test>
    Public Sub Consult_ShowsTheRangeByCategoryAndAll_AndTotalsPerAid()
        CType(T("R_Diabetici"), RadioButton).Checked = True
        Clic(F, "ButtConsulta")
        ' In the range, the diabetic category has M2 at 100 and M3 at 50. R_TUTTO adds M4 of the
        ' incontinence category.
        Assert.AreEqual({"100", "50"}, Righe("DgvMov", "QtaC"))
        CType(T("R_TUTTO"), RadioButton).Checked = True
        Clic(F, "ButtConsulta")
        Assert.AreEqual({"DIABETICO", "DIABETICO", "INCONTINENTE"}, Righe("DgvMov", "Categoria"))

        CType(T("ChTotaliPerFarmaco"), CheckBox).Checked = True
        Clic(F, "ButtConsulta")
        Assert.IsTrue(T("DgvTotFarmaco").Visible)
        ' Totals per aid in the range: A1 sums 100 + 50 = 150 over 2 patients, and C3 has 90 for 1
        ' patient. The value total is 50,00 + 25,00 + 30,00 = 105,00.
        Assert.AreEqual({"A1", "C3"}, Righe("DgvTotFarmaco", "CodiceFarmacoC"))
        Assert.AreEqual({"STRISCE", "PANNOLONI"}, Righe("DgvTotFarmaco", "DescrizioneC"))
        Assert.AreEqual({"150", "90"}, Righe("DgvTotFarmaco", "Qta_C"))
        Assert.AreEqual({"2", "1"}, Righe("DgvTotFarmaco", "nAssistiti"))
        Assert.AreEqual("105,00", T("L_Tot_Gen_val").Text)

        ' The totals file holds the grid's rows.
        Risposta = DialogResult.No
        ' Risposta No answers the question the save asks. The file then holds each aid code,
        ' padded with spaces, before its description.
        Clic(F, "ButtSalvaTotaliTesto")
        Dim xFile As String = IO.File.ReadAllText("FileDiTesto\Totali.txt")
        StringAssert.Contains("A1              STRISCE", xFile)
        StringAssert.Contains("PANNOLONI", xFile)

        ' A row that cannot be written fails the file, and lets the next save write it.
        Dim xTot As DataGridView = CType(T("DgvTotFarmaco"), DataGridView)
        ' With a description of Nothing, the save fails with an Errore box. Restoring the value
        ' lets the next save end with Info, so one failed save does not block later ones.
        xTot.Rows(1).Cells("DescrizioneC").Value = Nothing
        Clic(F, "ButtSalvaTotaliTesto")
        Assert.AreEqual("Errore", Titoli.Last)
        xTot.Rows(1).Cells("DescrizioneC").Value = "PANNOLONI"
        Clic(F, "ButtSalvaTotaliTesto")
        Assert.AreEqual("Info", Titoli.Last)
    End Sub

    <Test>
    Public Sub Counts_PerCategory_AndOnlyActiveWhenTicked()
        ' Unticked, every patient with a category counts: 2 diabetic and 1 incontinent. With
        ' Ch_Caricati_Attivi ticked the counts fall to 1 and 0. In the seed, the second patient is
        ' Scomparso and the incontinence category has AttivoAN S.
        Clic(F, "ButtCalcolaUtenti")
        Assert.AreEqual("2", T("LabelDiabetici").Text)
        Assert.AreEqual("1", T("LabelIncontinenti").Text)
        Assert.AreEqual("0", T("LabelTalassemici").Text)
        CType(T("Ch_Caricati_Attivi"), CheckBox).Checked = True
        Clic(F, "ButtCalcolaUtenti")
        Assert.AreEqual("1", T("LabelDiabetici").Text)
        Assert.AreEqual("0", T("LabelIncontinenti").Text)
    End Sub

    <Test>
    Public Sub Deadlines_ListedAndClosed()
        ' The deadlines open in PanelCons_Utenti in place of Lista_Mov. The list shows the first
        ' patient's Nota2, and his DataValiditaSospensione after the incontinent heading. Button2
        ' swaps the panels back.
        Clic(F, "Butt_Lista_Scadenze")
        Assert.IsTrue(T("PanelCons_Utenti").Visible)
        Assert.IsFalse(T("Lista_Mov").Visible)
        Dim xLista As ListBox = CType(T("ListaUtenti_Categoria"), ListBox)
        Assert.IsTrue(xLista.Items.Cast(Of String).Any(Function(s) s.Contains("15/02/2026 RINNOVO")))
        Assert.IsTrue(xLista.Items.Cast(Of String).SkipWhile(Function(s) Not s.Contains("INCONTINENTI IN SCADENZA")).Any(Function(s) s.Contains("20/02/2026")))
        Clic(F, "Button2")
        Assert.IsFalse(T("PanelCons_Utenti").Visible)
        Assert.IsTrue(T("Lista_Mov").Visible)
    End Sub

    ' The first action after LOGIN: nothing opened the connection before.
    <Test>
    Public Sub DeletedRange_TakesExactlyItsMovements_OnlyWhenEnabled()
        ' With Ch_Canc_Mese unticked nothing is deleted. Once ticked, every movement of the range
        ' goes (M2, M3 and M4), leaving M1 and M5 from the months around it.
        Clic(F, "ButtCancellaMese")
        Assert.AreEqual("5", Scalare(DB, "SELECT COUNT(*) FROM Movimenti"))
        CType(T("Ch_Canc_Mese"), CheckBox).Checked = True
        Clic(F, "ButtCancellaMese")
        Assert.AreEqual("M1,M5", Scalare(DB, "SELECT GROUP_CONCAT(CodiceMov_Rigo) FROM (SELECT CodiceMov_Rigo FROM Movimenti ORDER BY CodiceMov_Rigo)"))
    End Sub

End Class
