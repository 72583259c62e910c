' UTENTE: the patient registry and the patient's categories, through fIns's handlers.
<TestFixture>
Public Class UtenteTests
    Inherits ConProgramma

    ''' <summary>
    ''' Each test first runs Apri_Programma and then enters the patient screen through ButtUtente,
    ''' so every test below begins on that screen.
    ''' </summary>
    <SetUp>
    Public Sub Apri()
        Apri_Programma()
        Entra("ButtUtente")
    End Sub

    ''' <summary>
    ''' Types a raw fiscal code and presses Enter in the code box, which triggers the lookup and the
    ''' check. Passing an empty code clears the form between reads.
    ''' </summary>
    Private Sub Codice(ByVal xCF As String)
        T("tCodiceFiscale").Text = xCF
        Tasto(T("tCodiceFiscale"), Keys.Enter)
    End Sub

    <Test>
    Public Sub NewPatient_SavedAndEdited_ComesBackTheSame()
        ' A valid code typed without spaces is shown back split into spaced blocks. No record
        ' exists yet, so the name box stays empty.
        Codice("RSSMRA80A01H501U")
        Assert.AreEqual("RSS MRA 80A01 H501 U", T("LabelCodiceFiscale").Text)
        Assert.AreEqual("", T("tNominativo").Text)
        T("tNominativo").Text = "ROSSI MARIO"
        T("tNatoA").Text = "ROMA"
        T("txt_Scadenza").Text = "RINNOVO"
        ' The save must store exactly one active record, keyed by the spaced form of the code,
        ' with Scomparso kept as the text False.
        Clic(F, "ButtSalvaAnagrafica")
        Assert.AreEqual("1", Scalare(DB, "SELECT COUNT(*) FROM Anagrafiche WHERE CodiceFiscale = 'RSS MRA 80A01 H501 U' AND Scomparso = 'False'"))

        ' Clearing with an empty code before reloading proves that the values come back from the
        ' database and not from text left in the boxes.
        Codice("")
        Assert.AreEqual("", T("tNominativo").Text)
        Codice("RSSMRA80A01H501U")
        Assert.AreEqual("ROSSI MARIO", T("tNominativo").Text)
        Assert.AreEqual("ROMA", T("tNatoA").Text)
        Assert.AreEqual("RINNOVO", T("txt_Scadenza").Text)
        ' The LimeGreen back colour on the name label is the visible sign that the patient was
        ' found.
        Assert.AreEqual(Color.LimeGreen, T("L_Nominativo_e_OK").BackColor)

        ' A second save after an edit must update the same row. The count is taken over the whole
        ' table, so an extra insert would fail it.
        T("tIndirizzo").Text = "VIA ROMA 1"
        Clic(F, "ButtSalvaAnagrafica")
        Assert.AreEqual("1", Scalare(DB, "SELECT COUNT(*) FROM Anagrafiche"))
        Codice("")
        Codice("RSSMRA80A01H501U")
        Assert.AreEqual("VIA ROMA 1", T("tIndirizzo").Text)
        ' None of the message titles recorded during the test may be Errore.
        Assert.IsFalse(Titoli.Contains("Errore"))
    End Sub

    <Test>
    Public Sub WrongCode_IsRefused_ClickTakesIt_AndCLPatientComesPreFilled()
        ' This code differs from the accepted one only in its last character. It is refused: an
        ' Info message appears, the label shows only an underscore, and the save button stays
        ' hidden.
        Codice("RSSMRA80A01H501A")
        Assert.AreEqual("Info", Titoli.Last)
        Assert.AreEqual("_", T("LabelCodiceFiscale").Text)
        Assert.IsFalse(T("ButtSalvaAnagrafica").Visible)
        ' Clicking the label takes the typed code anyway and shows it grouped like a valid one.
        Clic(F, "LabelCodiceFiscale")
        Assert.AreEqual("RSS MRA 80A01 H501 A", T("LabelCodiceFiscale").Text)

        ' A patient who exists only in the CL registry, where codes are stored without spaces,
        ' must fill the name, address and birth date when that code is entered.
        DB.Apri_DB(DB.CnCL, "CL")
        Dim xCmd As New OleDb.OleDbCommand("INSERT INTO AnagraficheCL (CodiceFiscale, Nominativo, Sesso, NatoIL, NatoA, Localita, Indirizzo) VALUES ('VRDGPP70B02B429J', 'VERDI GIUSEPPE', 'M', '02/02/1970', 'CALTANISSETTA', 'CALTANISSETTA', 'VIA VERDI 2')", DB.CnCL)
        xCmd.ExecuteNonQuery()
        Codice("VRDGPP70B02B429J")
        Assert.AreEqual("VERDI GIUSEPPE", T("tNominativo").Text)
        Assert.AreEqual("VIA VERDI 2", T("tIndirizzo").Text)
        Assert.AreEqual(New Date(1970, 2, 2), CType(T("dNatoIL"), DateTimePicker).Value.Date)
        ' Nothing was saved to the local registry for this patient, and the delete button must
        ' stay hidden.
        Assert.IsFalse(T("ButtCancellaAnagrafica").Visible)
    End Sub

    <Test>
    Public Sub Category_AddedChosenChangedDeleted()
        ' The patient is saved first so the category has an owner record.
        Codice("RSSMRA80A01H501U")
        T("tNominativo").Text = "ROSSI MARIO"
        Clic(F, "ButtSalvaAnagrafica")
        Dim xCat As ComboBox = CType(T("ComboCAT"), ComboBox)
        xCat.SelectedIndex = xCat.Items.IndexOf("DIABETICO")
        T("tPeriodi").Text = "2"
        ' Picking a supply type must not reset the periods already typed. The chosen type is
        ' echoed in LTipoFornitura.
        T("ComboTipoFornitura").Text = "TRIMESTRALE"
        Assert.AreEqual("2", T("tPeriodi").Text, "the type leaves the periods")
        Assert.AreEqual("TRIMESTRALE", T("LTipoFornitura").Text)
        ' A short month text is expanded to the full month name, padded to a fixed width. This is
        ' the same form that is stored in MesePartenza.
        T("ComboInizioFornitura").Text = "GEN 2026"
        Assert.AreEqual("GENNAIO    2026", T("ComboInizioFornitura").Text)
        Clic(F, "ButtSalvaCategoria")
        Dim xLista As ListBox = CType(T("Lista_CAT"), ListBox)
        Assert.AreEqual({"DIABETICO"}, xLista.Items.Cast(Of String).ToArray)
        ' The category key is the spaced fiscal code with the category name appended directly,
        ' with no separator.
        Assert.AreEqual("GENNAIO    2026", Scalare(DB, "SELECT MesePartenza FROM Categorie WHERE CodiceFiscaleCategoria = 'RSS MRA 80A01 H501 UDIABETICO'"))

        Codice("")
        Codice("RSSMRA80A01H501U")
        ' Selecting the saved entry reloads its fields into the editors. That is why the type
        ' reads TRIMESTRALE before it is changed.
        xLista.SelectedIndex = 0
        Assert.AreEqual("TRIMESTRALE", T("ComboTipoFornitura").Text)
        T("ComboTipoFornitura").Text = "MENSILE"
        Clic(F, "ButtSalvaCategoria")
        ' Changing only the type rewrites the existing row: the periods survive and the table
        ' still has one row.
        Assert.AreEqual("MENSILE|2", Scalare(DB, "SELECT TipoFornitura || '|' || Periodi FROM Categorie"))
        Assert.AreEqual("1", Scalare(DB, "SELECT COUNT(*) FROM Categorie"))

        ' Risposta is set to Yes before the delete. Afterwards both the list and the table must be
        ' empty.
        Risposta = DialogResult.Yes
        Clic(F, "ButtCancellaCategoria")
        Assert.AreEqual(0, xLista.Items.Count)
        Assert.AreEqual("0", Scalare(DB, "SELECT COUNT(*) FROM Categorie"))
    End Sub

    <Test>
    Public Sub DeathDate_ListsThenDeletesTheLaterMovements()
        Codice("RSSMRA80A01H501U")
        T("tNominativo").Text = "ROSSI MARIO"
        Clic(F, "ButtSalvaAnagrafica")
        ' Two movements for the same patient and category: the first is dated before the death
        ' date set below, the second after it.
        For Each xM As String() In {({"M1", "01/01/2026", "GENNAIO    2026"}), ({"M2", "01/03/2026", "MARZO      2026"})}
            Sql(DB, "INSERT INTO Movimenti (CodiceMov_Rigo, TipoCategoria, CodiceFiscale, DataMeseAnno, MeseAnno) VALUES ('" & xM(0) & "', 'DIABETICO', 'RSS MRA 80A01 H501 U', '" & xM(1) & "', '" & xM(2) & "')")
        Next
        ' The date is set before the box is ticked, because ticking fills the list with the
        ' movements later than that date. Only the later one, MARZO, appears.
        CType(T("dDataScomparso"), DateTimePicker).Value = New Date(2026, 1, 15)
        CType(T("ChScomparso"), CheckBox).Checked = True
        Dim xLista As ListBox = CType(T("List_Mov_Scomparso"), ListBox)
        Assert.IsTrue(xLista.Items.Cast(Of String).Any(Function(s) s.Contains("MARZO")))
        Assert.IsFalse(xLista.Items.Cast(Of String).Any(Function(s) s.Contains("GENNAIO")))
        ' Saving with the box ticked deletes the listed movement and keeps M1. It also stores the
        ' flag as the text True and the date in day/month/year form.
        Clic(F, "ButtSalvaAnagrafica")
        Assert.AreEqual("M1", Scalare(DB, "SELECT CodiceMov_Rigo FROM Movimenti"))
        Assert.AreEqual("True", Scalare(DB, "SELECT Scomparso FROM Anagrafiche"))
        Assert.AreEqual("15/01/2026", Scalare(DB, "SELECT DataScomparso FROM Anagrafiche"))
    End Sub

    <Test>
    Public Sub Incontinence_ShowsFaterFields_SavedWithThePatient_AndAuthorisationNumberFollows()
        ' The seed row's authorisation number is the yyMM of the date ninety days ahead, followed
        ' by the counter 004. With prefix P, the next number expected is P005.
        Sql(DB, "INSERT INTO Anagrafiche (CodiceFiscale, nAutorizzazione) VALUES ('X', '" & Format(Date.Today.AddDays(90), "yyMM") & "004')")
        Codice("RSSMRA80A01H501U")
        ' Enter in the empty authorisation box proposes the next number: the same prefix with the
        ' counter raised by one.
        Tasto(T("tNAutorizzazione"), Keys.Enter)
        Assert.AreEqual(Format(Date.Today.AddDays(90), "yyMM") & "005", T("tNAutorizzazione").Text)
        Dim xCat As ComboBox = CType(T("ComboCAT"), ComboBox)
        ' INCONTINENTE reveals the incontinence panel with FATER shown and its counter at 1.
        ' Choosing DIABETICO later hides the panel again.
        xCat.SelectedIndex = xCat.Items.IndexOf("INCONTINENTE")
        Assert.IsTrue(T("Panel_INC").Visible)
        Assert.AreEqual("FATER", T("Label_FATER_SESAT").Text)
        Assert.AreEqual("1", T("tnFater_Sesat").Text)
        ' Clicking LBPrimaFornitura copies the day picker's date into the first-supply label, in
        ' day/month/year form.
        CType(T("dDataOGGI"), DateTimePicker).Value = New Date(2026, 5, 4)
        Clic(F, "LBPrimaFornitura")
        Assert.AreEqual("04/05/2026", T("ldPrimaFornitura").Text)
        Clic(F, "ButtSalvaAnagrafica")
        ' The saved row holds the FATER number, the first-supply date and an empty sesat date. The
        ' WHERE clause skips the seed row X.
        Assert.AreEqual("1|04/05/2026|", Scalare(DB, "SELECT nFater || '|' || DataPrimaFornitura || '|' || TRIM(DataPrimaFornitura_sesat) FROM Anagrafiche WHERE CodiceFiscale <> 'X'"))
        xCat.SelectedIndex = xCat.Items.IndexOf("DIABETICO")
        Assert.IsFalse(T("Panel_INC").Visible)
    End Sub

    ' The next patient, a new one, takes nothing of the one read before.
    <Test>
    Public Sub NewPatientAfterAnother_TakesNoneOfItsNumbers()
        ' The earlier patient carries a sesat number. TRIM in the check below makes a blank-padded
        ' value count as empty too.
        Sql(DB, "INSERT INTO Anagrafiche (CodiceFiscale, Nominativo, Scomparso, nSesat) VALUES ('VRD GPP 70B02 B429 J', 'VERDI GIUSEPPE', 'False', '1610007')")
        Codice("VRDGPP70B02B429J")
        Assert.AreEqual("VERDI GIUSEPPE", T("tNominativo").Text)
        Codice("RSSMRA80A01H501U")
        T("tNominativo").Text = "ROSSI MARIO"
        Clic(F, "ButtSalvaAnagrafica")
        Assert.AreEqual("", Scalare(DB, "SELECT TRIM(nSesat) FROM Anagrafiche WHERE Nominativo = 'ROSSI MARIO'"))
    End Sub

End Class
