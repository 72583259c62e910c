' VARI: Statistica, Mov, Ana_Comune_Dati and RicercaConti opened from fIns, and the copy of the data.
<TestFixture>
Public Class VariTests
    Inherits ConProgramma

    ''' <summary>
    ''' Every test starts on the menu with two patients, one active and one flagged deceased, each
    ''' with a DIABETICO category starting in the same month. Two aids and three movements are also
    ''' seeded: two for the active patient in consecutive reference months and one for the deceased.
    ''' </summary>
    <SetUp>
    Public Sub Apri()
        Apri_Programma()
        Sql(DB, "INSERT INTO Anagrafiche (CodiceFiscale, Nominativo, Scomparso, NatoIL, DataScomparso, ResidenteIN, nAutorizzazione) VALUES ('RSS MRA 80A01 H501 U', 'ROSSI MARIO', 'False', '01/01/1980', '', 'GELA', '2'), ('VRD GPP 70B02 B429 J', 'VERDI GIUSEPPE', 'True', '02/02/1970', '10/02/2026', 'GELA', '1')")
        Sql(DB, "INSERT INTO Categorie (CodiceFiscaleCategoria, MesePartenza) VALUES ('RSS MRA 80A01 H501 UDIABETICO', 'MARZO      2026'), ('VRD GPP 70B02 B429 JDIABETICO', 'MARZO      2026')")
        Sql(DB, "INSERT INTO Ausili (Codice, Descrizione) VALUES ('A1', 'STRISCE GLICEMIA'), ('B2', 'LANCETTE')")
        Sql(DB, "INSERT INTO Movimenti (CodiceMov_Rigo, TipoCategoria, Data, CodiceFiscale, DataMeseAnno, MeseAnno, Codice, Qta) VALUES ('M1', 'DIABETICO', '05/03/2026', 'RSS MRA 80A01 H501 U', '01/03/2026', 'MARZO      2026', 'A1', '100'), ('M2', 'DIABETICO', '05/03/2026', 'RSS MRA 80A01 H501 U', '01/04/2026', 'APRILE     2026', 'A1', '100'), ('M3', 'DIABETICO', '06/05/2026', 'VRD GPP 70B02 B429 J', '01/05/2026', 'MAGGIO     2026', 'A1', '50')")
        Entra("Butt_Menu")
        ' Risposta is preset to Yes for every test in this fixture.
        Risposta = DialogResult.Yes
    End Sub

    ''' <summary>
    ''' Returns only the data rows: the grid's blank new-row placeholder is dropped, so the counts
    ''' match the records.
    ''' </summary>
    Private Function Dati(ByVal xGrid As DataGridView) As List(Of DataGridViewRow)
        Return xGrid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList
    End Function

    ''' <summary>
    ''' The handler is registered before the click that opens the form. A failure stored in Errore
    ''' is rethrown wrapped, so assertions made inside the dialog still fail the test.
    ''' </summary>
    Private Sub Apri_Form(ByVal xBottone As String, ByVal xForm As String, ByVal xAzione As Action(Of Form))
        AlApririsi(xForm, xAzione)
        Clic(F, xBottone)
        If Errore IsNot Nothing Then Throw New Exception("nel dialogo", Errore)
    End Sub

    <Test>
    Public Sub Statistica_TotalsStartsPerMonthOfficesAndDeceasedList()
        Apri_Form("Butt_Statistica", "Statistica", Sub(S)
            ' The totals follow the seed: three movements, one active user, one deceased user and
            ' two categories.
            Assert.AreEqual("3", Trova(Of Label)(S, "Label_Tot_MovV").Text)
            Assert.AreEqual("1", Trova(Of Label)(S, "LabelTotaleUtenti").Text)
            Assert.AreEqual("1", Trova(Of Label)(S, "Label_Utenti_Deceduti").Text)
            Assert.AreEqual("2", Trova(Of Label)(S, "Label_Tot_Categorie").Text)
            ' The year combo offers six years.
            Assert.AreEqual(6, Trova(Of ComboBox)(S, "ComboAnno").Items.Count)
            Trova(Of ComboBox)(S, "ComboAnno").Text = "2026"
            Clic(S, "Butt_Calcola")
            ' Both categories start in the third month, so month 03 counts two and month 04 counts
            ' none. One of the diabetics is deceased.
            Assert.AreEqual("2", Trova(Of Label)(S, "LabelDiabetici_03").Text)
            Assert.AreEqual("0", Trova(Of Label)(S, "LabelDiabetici_04").Text)
            Assert.AreEqual("1", Trova(Of Label)(S, "Label_Diabetici_Scomparsi").Text)
            ' A one-month range by movement date holds M1 and M2, which belong to a single
            ' patient, so the office count and the renewal count are both 1. A full progress bar
            ' shows the run finished.
            Trova(Of DateTimePicker)(S, "dDataDa").Value = New Date(2026, 3, 1)
            Trova(Of DateTimePicker)(S, "dDataA").Value = New Date(2026, 3, 31)
            Clic(S, "Button1")
            Assert.AreEqual(100, Trova(Of ProgressBar)(S, "ProgBar1").Value)
            Assert.AreEqual("1", Trova(Of Label)(S, "Label_Diabetici_uff").Text)
            Assert.AreEqual("1", Trova(Of Label)(S, "Label_Ut_Rinnovo").Text)
            ' The deceased list is written to a text file, which is read after the dialog has
            ' closed.
            Clic(S, "Button_Elenco_Scomparsi")
        End Sub)
        StringAssert.Contains("VERDI GIUSEPPE", IO.File.ReadAllText("FileDiTesto\Elenco Scomparsi.txt"))
    End Sub

    <Test>
    Public Sub Mov_ConsultsByDayAndReferenceDateAndCode_SavesEdits_DeletesTheRange_AndShowsAnyTable()
        Apri_Form("Butt_Mov", "Mov", Sub(M)
            Trova(Of DateTimePicker)(M, "dDataDa").Value = New Date(2026, 3, 1)
            Trova(Of DateTimePicker)(M, "dDataA").Value = New Date(2026, 4, 30)
            ' By movement date the two-month range holds M1 and M2. With Ch_Data_Riferimento the
            ' filter uses DataMeseAnno instead, and M1 and M2 still match while M3's falls outside
            ' the range. With the day filter set to "01/05", only M3 matches.
            Clic(M, "Butt_Leggo")
            Assert.AreEqual("2", Trova(Of Label)(M, "Ln_mov").Text, Trova(Of DateTimePicker)(M, "dDataDa").Text & "|" & String.Join(",", Titoli))
            Trova(Of CheckBox)(M, "Ch_Data_Riferimento").Checked = True
            Clic(M, "Butt_Leggo")
            Assert.AreEqual("2", Trova(Of Label)(M, "Ln_mov").Text)
            Trova(Of CheckBox)(M, "Ch_Data_01").Checked = True
            Trova(Of TextBox)(M, "txt_GG").Text = "01/05"
            Clic(M, "Butt_Leggo")
            Assert.AreEqual("1", Trova(Of Label)(M, "Ln_mov").Text)
            Dim xGrid As DataGridView = Trova(Of DataGridView)(M, "Dgv_Mov")
            ' The edit goes into the bound DataTable, and Butt_Aggiorno writes it back to M3's
            ' row.
            CType(xGrid.DataSource, DataTable).Rows(0)("Qta") = "60"
            Clic(M, "Butt_Aggiorno")
            Assert.AreEqual("60", Scalare(DB, "SELECT Qta FROM Movimenti WHERE CodiceMov_Rigo = 'M3'"))

            Dim xCF As ComboBox = Trova(Of ComboBox)(M, "Combo_CodiceFiscale")
            ' OnEnter and OnValidated are protected, so they are called through reflection to fire
            ' the combo's handlers without real focus. Entering loads the two distinct codes, and
            ' validating shows the first code's two movements.
            GetType(Control).GetMethod("OnEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(xCF, {EventArgs.Empty})
            Assert.AreEqual(2, xCF.Items.Count, String.Join(",", Titoli))
            xCF.SelectedIndex = 0
            GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(xCF, {EventArgs.Empty})
            Assert.AreEqual("2", Trova(Of Label)(M, "Ln_mov").Text)

            ' With the day filter off, the list is read again and Butt_Cancella deletes the
            ' movements shown. Only M3 survives, so the GROUP_CONCAT returns it alone.
            Trova(Of CheckBox)(M, "Ch_Data_01").Checked = False
            Clic(M, "Butt_Leggo")
            Clic(M, "Butt_Cancella")
            Assert.AreEqual("M3", Scalare(DB, "SELECT GROUP_CONCAT(CodiceMov_Rigo) FROM Movimenti"))

            ' Any table can be chosen by name. AUSILI shows the two seeded aids, and an edit saved
            ' with B_Update_Tab reaches the B2 row.
            Trova(Of ComboBox)(M, "Combo_DataBase").SelectedItem = "AUSILI"
            Clic(M, "B_Database")
            Dim xTab As DataGridView = Trova(Of DataGridView)(M, "Dgv_Tab")
            Assert.AreEqual(2, xTab.Rows.Count)
            CType(xTab.DataSource, DataTable).Rows(1)("Descrizione") = "LANCETTE PUNGIDITO"
            Clic(M, "B_Update_Tab")
            Assert.AreEqual("LANCETTE PUNGIDITO", Scalare(DB, "SELECT Descrizione FROM Ausili WHERE Codice = 'B2'"))
        End Sub)
    End Sub

    <Test>
    Public Sub Comune_SearchesBothRegistries_SavesEdits_AndFindsDoubleCodes()
        ' The CL table holds the same unspaced code twice plus one other code. ROSSI therefore
        ' matches two CL rows and one local row.
        DB.Apri_DB(DB.CnCL, "CL")
        Dim xCmd As New OleDb.OleDbCommand("INSERT INTO AnagraficheCL (CodiceFiscale, Nominativo) VALUES ('RSSMRA80A01H501U', 'ROSSI MARIO'), ('BNCLRA85C41G273R', 'BIANCHI LAURA'), ('RSSMRA80A01H501U', 'ROSSI MARIO BIS')", DB.CnCL)
        xCmd.ExecuteNonQuery()
        Apri_Form("Butt_Comune", "Ana_Comune_Dati", Sub(A)
            Trova(Of TextBox)(A, "Txt_Ricerca").Text = "ROSSI"
            Tasto(Trova(Of TextBox)(A, "Txt_Ricerca"), Keys.Down)
            Assert.AreEqual(2, Dati(Trova(Of DataGridView)(A, "Dgv_Comune")).Count)
            Assert.AreEqual(1, Dati(Trova(Of DataGridView)(A, "Dgv_Dati")).Count)
            ' TUTTI lists every local patient. Ordered by authorisation number, VERDI with 1 comes
            ' before ROSSI with 2.
            Trova(Of TextBox)(A, "Txt_Ricerca").Text = "TUTTI"
            Trova(Of CheckBox)(A, "Ch_Ord_N_Autoriz").Checked = True
            Tasto(Trova(Of TextBox)(A, "Txt_Ricerca"), Keys.Down)
            Dim xDati As DataGridView = Trova(Of DataGridView)(A, "Dgv_Dati")
            Assert.AreEqual({"VERDI GIUSEPPE", "ROSSI MARIO"}, Dati(xDati).Select(Function(r) r.Cells("Nominativo").Value.ToString).ToArray)
            ' The edit goes through the DataSet's Anagrafiche table, and Button1 saves it. The
            ' check finds the row by its number, 2.
            CType(xDati.DataSource, DataSet).Tables("Anagrafiche").Rows(1)("Nominativo") = "ROSSI MARIO ANTONIO"
            Clic(A, "Button1")
            Assert.AreEqual("ROSSI MARIO ANTONIO", Scalare(DB, "SELECT Nominativo FROM Anagrafiche WHERE nAutorizzazione = '2'"))
            ' After Butt_CF_Doppi has been clicked twice, the duplicate list must hold one entry,
            ' and that entry starts with the repeated CL code.
            Clic(A, "Butt_CF_Doppi")
            Clic(A, "Butt_CF_Doppi")
            Dim xDoppi As ListBox = Trova(Of ListBox)(A, "Lista_CF")
            Assert.AreEqual(1, xDoppi.Items.Count)
            StringAssert.StartsWith("RSSMRA80A01H501U", xDoppi.Items(0).ToString)
        End Sub)
    End Sub

    <Test>
    Public Sub F3Search_ListsMatches_AndHandsTheChosenRowBack()
        ' ButtScheda is clicked before the handler for RicercaConti is registered. F3 in the code
        ' box then opens the search.
        Clic(F, "ButtScheda")
        AlApririsi("RicercaConti", Sub(R)
                                       Assert.AreEqual("RICERCA AUSILI", R.Text.Trim)
                                       Trova(Of TextBox)(R, "txtRicerca").Text = "LANC"
                                       ' LANC matches only LANCETTE. Enter on its row hands the
                                       ' code and description back to the two boxes on the main
                                       ' form.
                                       Tasto(Trova(Of TextBox)(R, "txtRicerca"), Keys.Enter)
                                       Dim xGrid As DataGridView = Trova(Of DataGridView)(R, "DgV")
                                       Assert.AreEqual(1, xGrid.Rows.Count)
                                       xGrid.CurrentCell = xGrid.Rows(0).Cells(0)
                                       Tasto(xGrid, Keys.Enter)
                                   End Sub)
        Tasto(Trova(Of TextBox)(F, "TCodFarmaco"), Keys.F3)
        ' This dialog is not opened through Apri_Form, so the failure stored in Errore is rethrown
        ' here in the same way.
        If Errore IsNot Nothing Then Throw New Exception("nel dialogo", Errore)
        Assert.AreEqual("B2", Trova(Of TextBox)(F, "TCodFarmaco").Text)
        Assert.AreEqual("LANCETTE", Trova(Of TextBox)(F, "TDesFarmaco").Text)
    End Sub

    <Test>
    Public Sub CopiaDati_CopiesBothDatabasesIntoTheSettingsFolder()
        ' The copy puts ASL.dll and CL.dll into the CopiaDati folder and finishes with an Info
        ' message.
        Clic(F, "ButtCopiaDati")
        Assert.IsTrue(IO.File.Exists(IO.Path.Combine("CopiaDati", "ASL.dll")))
        Assert.IsTrue(IO.File.Exists(IO.Path.Combine("CopiaDati", "CL.dll")))
        Assert.AreEqual("Info", Titoli.Last)
    End Sub

End Class
