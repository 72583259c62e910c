' SCHEDA: the card, the stored schede, the printed forms and the movements, through fIns's handlers.
<TestFixture>
Public Class SchedaTests
    Inherits ConProgramma

    ' A patient with a DIABETICO category, MENSILE over 2 periods from MARZO 2026, and two aids, one with a plan.
    <SetUp>
    Public Sub Apri()
        ' Typing the fiscal code without spaces and pressing Enter loads the patient. Index 0 of
        ' Lista_CAT is the DIABETICO category, and ButtScheda opens its card.
        Apri_Programma()
        Sql(DB, "INSERT INTO Anagrafiche (CodiceFiscale, Nominativo, Scomparso, NatoIL) VALUES ('RSS MRA 80A01 H501 U', 'ROSSI MARIO', 'False', '01/01/1980')")
        Sql(DB, "INSERT INTO Categorie (CodiceFiscaleCategoria, TipoFornitura, MesePartenza, Periodi, AttivoAN, NonCodiceN, Quota, NomeScheda) VALUES ('RSS MRA 80A01 H501 UDIABETICO', 'MENSILE', 'MARZO      2026', '2', 'N', 'N', '0', '')")
        Sql(DB, "INSERT INTO Ausili (Codice, Descrizione, UM, PzConfezione, Valore) VALUES ('A1', 'STRISCE GLICEMIA', 'PZ', '50', '0,50'), ('B2', 'LANCETTE PUNGIDITO', 'PZ', '100', '0,10')")
        Sql(DB, "INSERT INTO DistrMese (CodFarmaco_TQta, Codice, TQta, Mese1, Mese2) VALUES ('B224', 'B2', '24', '20', '4')")
        Entra("ButtUtente")
        T("tCodiceFiscale").Text = "RSSMRA80A01H501U"
        Tasto(T("tCodiceFiscale"), Keys.Enter)
        CType(T("Lista_CAT"), ListBox).SelectedIndex = 0
        Clic(F, "ButtScheda")
    End Sub

    ''' <summary>
    ''' Adds one card row: Enter in TCodFarmaco reads the aid, and Enter in TQtaRichiesta adds it
    ''' with the quantity.
    ''' </summary>
    Private Sub Riga(ByVal xCodice As String, ByVal xQta As String)
        T("TCodFarmaco").Text = xCodice
        Tasto(T("TCodFarmaco"), Keys.Enter)
        T("TQtaRichiesta").Text = xQta
        Tasto(T("TQtaRichiesta"), Keys.Enter)
    End Sub

    <Test>
    Public Sub Card_StoredFoundByNumberAndRows_AndDeleted()
        Riga("A1", "100")
        Riga("B2", "24")
        ' The total is 100 × 0,50 + 24 × 0,10 = 50,00 + 2,40 = 52,40.
        Assert.AreEqual("52,40", T("LTotaleScheda").Text)
        Clic(F, "BSalvaNomeScheda")
        ' Saving the first scheda numbers it 1 and stores one Schede row per card row, here 2.
        Assert.AreEqual("1", T("tNomeScheda").Text)
        Assert.AreEqual("2", Scalare(DB, "SELECT COUNT(*) FROM Schede WHERE NomeScheda = '1'"))
        ' The plan of B2 at 24 comes with the stored scheda.
        Dim xDistr As DataGridView = CType(T("DgvDistr"), DataGridView)
        ' B2 at 24 matches the B224 plan, so DgvDistr shows it with MM_01 taken from Mese1, which
        ' is 20.
        Assert.AreEqual("B2", xDistr.Rows(0).Cells("CodiceAusilio").Value)
        Assert.AreEqual("20", xDistr.Rows(0).Cells("MM_01").Value)

        Clic(F, "ButtSchedaVuota")
        Assert.AreEqual(0, CType(T("DgvScheda"), DataGridView).Rows.Count)
        ' After an empty card, Enter on number 1 reloads both rows and the same total.
        T("tNomeScheda").Text = "1"
        Tasto(T("tNomeScheda"), Keys.Enter)
        Assert.AreEqual(2, CType(T("DgvScheda"), DataGridView).Rows.Count)
        Assert.AreEqual("52,40", T("LTotaleScheda").Text)

        Clic(F, "ButtSchedaVuota")
        ' The same rows typed in the opposite order still list scheda 1 in ListaSH, so the match
        ' does not depend on row order.
        Riga("B2", "24")
        Riga("A1", "100")
        Assert.IsTrue(CType(T("ListaSH"), ListBox).Items.Cast(Of String).Any(Function(s) s.StartsWith("1 ")), "found by its rows")

        ' ButtSalvaScheda writes tNomeScheda into the category: blank after the empty card, then
        ' 1.
        Clic(F, "ButtSalvaScheda")
        Assert.AreEqual("", Scalare(DB, "SELECT NomeScheda FROM Categorie").Trim)
        T("tNomeScheda").Text = "1"
        Clic(F, "ButtSalvaScheda")
        Assert.AreEqual("1", Scalare(DB, "SELECT NomeScheda FROM Categorie"))

        ' Enter reloads scheda 1 first. With Yes to the question, BDelScheda then removes all its
        ' rows.
        Tasto(T("tNomeScheda"), Keys.Enter)
        Risposta = DialogResult.Yes
        Clic(F, "BDelScheda")
        Assert.AreEqual("0", Scalare(DB, "SELECT COUNT(*) FROM Schede"))
    End Sub

    <Test>
    Public Sub Print_WritesTheFormsAndRecordsTheMonths_OnceEvenWhenRepeated()
        Riga("A1", "100")
        Riga("B2", "24")
        Clic(F, "BSalvaNomeScheda")
        CType(T("ChStampaAnteprima"), CheckBox).Checked = False
        Dim xPrima As String() = PdfPresenti()
        Clic(F, "ButtStampa")
        ' Two aids over the 2 MENSILE periods give 4 movements. B2 gets its plan's 20 and then 4,
        ' month by month. The first A1 row is the start month, with MeseAnno in the padded form.
        Assert.AreEqual("4", Scalare(DB, "SELECT COUNT(*) FROM Movimenti"))
        Assert.AreEqual("20|4", Scalare(DB, "SELECT GROUP_CONCAT(Qta, '|') FROM (SELECT Qta FROM Movimenti WHERE Codice = 'B2' ORDER BY CDATE(DataMeseAnno))"))
        Assert.AreEqual("01/03/2026|MARZO      2026", Scalare(DB, "SELECT DataMeseAnno || '|' || MeseAnno FROM Movimenti WHERE Codice = 'A1' ORDER BY CDATE(DataMeseAnno) LIMIT 1"))
        Assert.IsTrue(T("Label_Mov_Esiste_2").Visible, "INSERITO!")

        ' The PDF of the default printer (CUPS-PDF) holds the patient, the months and the rows.
        Dim xTesto As String = PdfDopo(xPrima)
        StringAssert.Contains("ROSSI MARIO", xTesto)
        StringAssert.Contains("MARZO 2026", xTesto)
        StringAssert.Contains("APRILE 2026", xTesto)
        StringAssert.Contains("STRISCE GLICEMIA", xTesto)
        StringAssert.IsMatch("N\.Scheda +1", xTesto)
        ' A form total of 52,00 is A1's 50,00 plus B2's plan month of 20 × 0,10 = 2,00, rather
        ' than the card's 52,40.
        StringAssert.IsMatch("TOTALE \S+ +52,00", xTesto)

        ' INSERITO! follows the month of dData_Mov.
        CType(T("dData_Mov"), DateTimePicker).Value = New Date(2026, 6, 1)
        Assert.IsFalse(T("Label_Mov_Esiste_2").Visible, "June not recorded")
        CType(T("dData_Mov"), DateTimePicker).Value = New Date(2026, 3, 1)
        Assert.IsTrue(T("Label_Mov_Esiste_2").Visible, "March recorded")

        ' Printing again asks, and replaces rather than doubles.
        Risposta = DialogResult.Yes
        ' The repeat is answered Yes to the Scelta question and the count stays 4, so the months
        ' are rewritten, not added.
        Clic(F, "ButtStampa")
        Assert.AreEqual("4", Scalare(DB, "SELECT COUNT(*) FROM Movimenti"))
        Assert.IsTrue(Titoli.Contains("Scelta"), "asked")

        ' Button1 moves MesePartenza on by the 2 periods, from MARZO to MAGGIO.
        Clic(F, "Button1")
        Assert.AreEqual("MAGGIO     2026", Scalare(DB, "SELECT MesePartenza FROM Categorie"))
    End Sub

    ' ANNUALE: each form carries the start month, recorded once; the next start is a year on.
    <Test>
    Public Sub Annual_FormsOfOneMonth_RecordedOnce_NextStartAYearOn()
        T("ComboTipoFornitura").Text = "ANNUALE"
        Assert.AreEqual("ANNUALE", T("LTipoFornitura").Text)
        Assert.AreEqual("2", T("tPeriodi_2").Text)
        Riga("A1", "100")
        CType(T("ChStampaAnteprima"), CheckBox).Checked = False
        Dim xPrima As String() = PdfPresenti()
        Clic(F, "ButtStampa")
        ' Only one movement is recorded, at the start month, yet two forms are printed, and
        ' neither names the following month.
        Assert.AreEqual("01/03/2026", Scalare(DB, "SELECT GROUP_CONCAT(DataMeseAnno, '|') FROM Movimenti"))
        Assert.IsFalse(Titoli.Contains("Errore"), "no error box")
        Dim xTesto As String = PdfDopo(xPrima)
        Assert.AreEqual(2, Text.RegularExpressions.Regex.Matches(xTesto, "AUTORIZZAZIONE N\.").Count)
        StringAssert.DoesNotContain("APRILE", xTesto)

        ' For ANNUALE, Button1 moves the start a year on instead of by the periods.
        Clic(F, "Button1")
        Assert.AreEqual("MARZO      2027", Scalare(DB, "SELECT MesePartenza FROM Categorie"))
    End Sub

    ' Choosing a category puts its stored scheda on the card, or an empty card.
    <Test>
    Public Sub ChosenCategory_ShowsItsStoredScheda_OrAnEmptyCard()
        Riga("A1", "100")
        Clic(F, "BSalvaNomeScheda")
        Clic(F, "ButtSalvaScheda")
        ' Adds a second category without a scheda. Enter on the fiscal code reloads Lista_CAT so
        ' that it lists both.
        Sql(DB, "INSERT INTO Categorie (CodiceFiscaleCategoria, TipoFornitura, MesePartenza, Periodi, AttivoAN, NonCodiceN, Quota, NomeScheda) VALUES ('RSS MRA 80A01 H501 UTALASSEMICO', 'MENSILE', 'MARZO      2026', '1', 'N', 'N', '0', '')")
        Tasto(T("tCodiceFiscale"), Keys.Enter)
        Dim xLista As ListBox = CType(T("Lista_CAT"), ListBox)
        Dim xScheda As DataGridView = CType(T("DgvScheda"), DataGridView)
        ' Choosing index 1 empties the card and tNomeScheda. Going back to index 0 brings scheda 1
        ' with its one row at 100 × 0,50 = 50,00.
        xLista.SelectedIndex = 1
        Assert.AreEqual(0, xScheda.Rows.Count)
        Assert.AreEqual("", T("tNomeScheda").Text)
        xLista.SelectedIndex = 0
        Assert.AreEqual(1, xScheda.Rows.Count)
        Assert.AreEqual("1", T("tNomeScheda").Text)
        Assert.AreEqual("50,00", T("LTotaleScheda").Text)
    End Sub

    ' A card longer than a page of rows still finds the stored schede with the same rows.
    <Test>
    Public Sub LongCard_FindsItsStoredSchede()
        ' 32 rows are more than one page of card rows, and the same 32 typed on a new card must
        ' still find scheda 1.
        For k As Integer = 1 To 32
            Riga("A1", k.ToString)
        Next
        Assert.AreEqual(32, CType(T("DgvScheda"), DataGridView).Rows.Count)
        Clic(F, "BSalvaNomeScheda")
        Clic(F, "ButtSchedaVuota")
        For k As Integer = 1 To 32
            Riga("A1", k.ToString)
        Next
        Assert.IsTrue(CType(T("ListaSH"), ListBox).Items.Cast(Of String).Any(Function(s) s.StartsWith("1 ")), "found by its rows")
    End Sub

    ' Aids C01 to C16 at 1,00, each a line "AUSILIO nn" on the card.
    Private Sub Ausili_Numerati(ByVal xQuanti As Integer)
        For k As Integer = 1 To xQuanti
            Sql(DB, "INSERT INTO Ausili (Codice, Descrizione, UM, PzConfezione, Valore) VALUES ('C" & Format(k, "00") & "', 'AUSILIO " & Format(k, "00") & "', 'PZ', '1', '1,00')")
        Next
    End Sub

    ''' <summary>
    ''' Turns the preview off so that ButtStampa prints straight away, and returns the text of the
    ''' PDF that appeared.
    ''' </summary>
    Private Function Stampa_Pdf() As String
        CType(T("ChStampaAnteprima"), CheckBox).Checked = False
        Dim xPrima As String() = PdfPresenti()
        Clic(F, "ButtStampa")
        Return PdfDopo(xPrima)
    End Function

    ''' <summary>
    ''' xCosa is a regular expression, so characters such as . or ( keep their regex meaning.
    ''' </summary>
    Private Function Volte(ByVal xTesto As String, ByVal xCosa As String) As Integer
        Return Text.RegularExpressions.Regex.Matches(xTesto, xCosa).Count
    End Function

    ' A list one item longer than a page, on the form with its stub (12 a page) and on the single-page one (15).
    <Test>
    Public Sub LongList_EveryItemOnEveryForm()
        Ausili_Numerati(16)
        ' 13 rows are one more than the 12 a page of the form with its stub. With the 2 periods
        ' this gives 2 forms, each with its stub, so the first and last items each appear 4 times.
        For k As Integer = 1 To 13
            Riga("C" & Format(k, "00"), "1")
        Next
        Dim xTesto As String = Stampa_Pdf()
        Assert.AreEqual(4, Volte(xTesto, "AUSILIO 01"), "2 forms, each with its stub")
        Assert.AreEqual(4, Volte(xTesto, "AUSILIO 13"))

        ' An INCONTINENTE category with 1 period uses the single-page form. Each of its 16 rows,
        ' one more than 15, shows once.
        Sql(DB, "INSERT INTO Categorie (CodiceFiscaleCategoria, TipoFornitura, MesePartenza, Periodi, AttivoAN, NonCodiceN, Quota, NomeScheda) VALUES ('RSS MRA 80A01 H501 UINCONTINENTE', 'MENSILE', 'MARZO      2026', '1', 'N', 'N', '0', '')")
        Tasto(T("tCodiceFiscale"), Keys.Enter)
        CType(T("Lista_CAT"), ListBox).SelectedIndex = 1
        For k As Integer = 1 To 16
            Riga("C" & Format(k, "00"), "1")
        Next
        xTesto = Stampa_Pdf()
        Assert.AreEqual(1, Volte(xTesto, "AUSILIO 01"))
        Assert.AreEqual(1, Volte(xTesto, "AUSILIO 16"))
    End Sub

    ' Nine aids with a plan: each is drawn and kept for the receipt once a form, over three months.
    <Test>
    Public Sub SeveralPlans_EachAidOnceAForm()
        Ausili_Numerati(9)
        For k As Integer = 1 To 9
            ' Each plan key joins the code and 12 (C0112 to C0912), with 4 in each of the first
            ' three months, matching the row quantity of 12.
            Sql(DB, "INSERT INTO DistrMese (CodFarmaco_TQta, Codice, TQta, Mese1, Mese2, Mese3) VALUES ('C0" & k & "12', 'C0" & k & "', '12', '4', '4', '4')")
            Riga("C0" & k, "12")
        Next
        Clic(F, "BSalvaNomeScheda")
        Assert.AreEqual(9, CType(T("DgvDistr"), DataGridView).Rows.Count)
        ' Three periods from MARZO reach MAGGIO. C03 appears on 3 forms and their stubs, 6 times
        ' in all, with no error box.
        T("tPeriodi_2").Text = "3"
        Dim xTesto As String = Stampa_Pdf()
        Assert.IsFalse(Titoli.Contains("Errore"), "no error box")
        StringAssert.Contains("MAGGIO 2026", xTesto)
        Assert.AreEqual(6, Volte(xTesto, "AUSILIO 03"), "3 forms, each with its stub")
    End Sub

    ' Printing from the preview prints the forms from the first, as previewed.
    <Test>
    Public Sub PrintFromThePreview_PrintsEveryForm()
        Riga("A1", "100")
        Dim xPrima As String() = PdfPresenti()
        ' While ButtStampa has the preview open, a WinForms timer ticking every 50 ms is what
        ' reaches the open dialog from inside its message loop.
        Dim xT As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler xT.Tick, Sub()
                                Dim xD As PrintPreviewDialog = Application.OpenForms.OfType(Of PrintPreviewDialog).FirstOrDefault
                                ' Print once the preview shows the forms (it has gone through the card's rows).
                                If xD Is Nothing OrElse CType(T("ListaSH"), ListBox).SelectedIndex < 0 Then Return
                                xT.Stop()
                                ' Mono's preview has a Print button that does nothing: the test does what it does on .NET.
                                xD.Document.PrintController = New Printing.StandardPrintController
                                ' StandardPrintController prints without a progress dialog of its
                                ' own. Closing the preview afterwards lets the click return.
                                xD.Document.Print()
                                xD.Close()
                            End Sub
        xT.Start()
        CType(T("ChStampaAnteprima"), CheckBox).Checked = True
        Clic(F, "ButtStampa")
        Dim xTesto As String = PdfDopo(xPrima)
        StringAssert.Contains("MARZO 2026", xTesto)
        StringAssert.Contains("APRILE 2026", xTesto)
        ' Four STRISCE GLICEMIA lines mean both forms, each with its stub, were printed from the
        ' first onward.
        Assert.AreEqual(4, Volte(xTesto, "STRISCE GLICEMIA"))
    End Sub

End Class
