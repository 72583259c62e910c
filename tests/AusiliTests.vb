' AUSILI: the aids catalogue and the distribution plans, through fIns's handlers.
<TestFixture>
Public Class AusiliTests
    Inherits ConProgramma

    <SetUp>
    Public Sub Apri()
        ' Each test starts the program and then opens the aids screen through its button.
        Apri_Programma()
        Entra("ButtAusili")
    End Sub

    ''' <summary>
    ''' Types an aid code into tCodiceFAR and presses Enter, which is how the screen reads an aid
    ''' and its plans.
    ''' </summary>
    Private Sub Leggi(ByVal xCodice As String)
        T("tCodiceFAR").Text = xCodice
        Tasto(T("tCodiceFAR"), Keys.Enter)
    End Sub

    <Test>
    Public Sub Aid_CreatedReadChangedAndDeletedWithItsPlans()
        Clic(F, "ButtNuovoAusilio")
        Leggi("A100")
        T("tDescrizioneFAR").Text = "GARZE"
        T("ComboUmFAR").Text = "PZ"
        T("tValoreFAR").Text = "1,50"
        Clic(F, "ButtSalvaAusilio")
        ' Valore keeps the typed text with its comma, so the stored row reads 1,50.
        Assert.AreEqual("GARZE|1,50", Scalare(DB, "SELECT Descrizione || '|' || Valore FROM Ausili WHERE Codice = 'A100'"))

        ' A plan of 12 a year at 1 a month, saved and read back.
        T("tQtaTotalePrescritta").Text = "12"
        T("tQtaPrescrittaAlMese").Text = "1"
        Clic(F, "ButtNuovaDistr")
        Clic(F, "ButtSalvaDistr_INS")
        ' The plan key is the code followed by the yearly quantity: A100 plus 12 gives A10012. At
        ' 1 a month, Mese1 to Mese12 hold 1 and Mese13 stays 0.
        Assert.AreEqual("A100|12|1|1|0", Scalare(DB, "SELECT Codice || '|' || TQta || '|' || Mese1 || '|' || Mese12 || '|' || Mese13 FROM DistrMese WHERE CodFarmaco_TQta = 'A10012'"))

        ' Reading a blank code before the real one makes the second read load the aid afresh, so
        ' the description and the one-row plan grid come from what was saved.
        Leggi("")
        Leggi("A100")
        Assert.AreEqual("GARZE", T("tDescrizioneFAR").Text)
        Dim xGrid As DataGridView = CType(T("DgvDistr_INS"), DataGridView)
        Assert.AreEqual(1, xGrid.Rows.Count)
        Assert.AreEqual("12", xGrid.Rows(0).Cells("QtaAnnua_INS").Value.ToString)

        T("tDescrizioneFAR").Text = "GARZE STERILI"
        Clic(F, "ButtSalvaAusilio")
        Assert.AreEqual("GARZE STERILI", Scalare(DB, "SELECT Descrizione FROM Ausili"))
        Assert.AreEqual("1", Scalare(DB, "SELECT COUNT(*) FROM Ausili"))

        ' Risposta answers the confirmation asked before deleting. With Yes, the aid goes and its
        ' DistrMese plans go with it.
        Risposta = DialogResult.Yes
        Clic(F, "ButtCancellaAusilio")
        Assert.AreEqual("0", Scalare(DB, "SELECT COUNT(*) FROM Ausili"))
        Assert.AreEqual("0", Scalare(DB, "SELECT COUNT(*) FROM DistrMese"))
    End Sub

    <Test>
    Public Sub DeleteKey_RemovesTheChosenPlanAfterTheQuestion()
        Sql(DB, "INSERT INTO Ausili (Codice, Descrizione) VALUES ('A1', 'X')")
        Sql(DB, "INSERT INTO DistrMese (CodFarmaco_TQta, Codice, TQta) VALUES ('A112', 'A1', '12'), ('A124', 'A1', '24')")
        Leggi("A1")
        Dim xGrid As DataGridView = CType(T("DgvDistr_INS"), DataGridView)
        Assert.AreEqual(2, xGrid.Rows.Count)
        ' Row 1 is the A124 plan. The first Delete, answered No, keeps both rows; the second,
        ' answered Yes, removes only that row from the table and from the grid.
        xGrid.CurrentCell = xGrid.Rows(1).Cells(0)
        Risposta = DialogResult.No
        Tasto(xGrid, Keys.Delete)
        Assert.AreEqual("2", Scalare(DB, "SELECT COUNT(*) FROM DistrMese"))
        Risposta = DialogResult.Yes
        Tasto(xGrid, Keys.Delete)
        Assert.AreEqual("A112", Scalare(DB, "SELECT CodFarmaco_TQta FROM DistrMese"))
        Assert.AreEqual(1, xGrid.Rows.Count)
    End Sub

End Class
