Imports IXVOVEX

' The data jobs of the library on a fresh database made from data/*.sql, through stubs/OleDb.
<TestFixture>
Public Class DatiTests

    ''' <summary>
    ''' Replaced in each SetUp by NuovoUtente in a new folder, so every test works with its own user
    ''' and connections.
    ''' </summary>
    Private USR As ClaUtili.cUser
    Private claIO As New cIO

    <SetUp>
    Public Sub Prepara()
        NuovaCartella()
        USR = NuovoUtente()
    End Sub

    <Test>
    Public Sub Pre_Cns_OpensBothDatabases_AndSaysSoWhenOneIsMissing()
        Assert.IsEmpty(Titoli)
        Assert.AreEqual("", USR.Unita)
        ' Both Apri_DB calls succeed in a fresh folder. Once CL.dll is deleted, making another
        ' user shows exactly one box, titled Errore.
        Assert.IsTrue(USR.Apri_DB(USR.Cn, "ASL"))
        Assert.IsTrue(USR.Apri_DB(USR.CnCL, "CL"))
        USR.Chiudi_DB(USR.Cn)
        IO.File.Delete("CL.dll")
        NuovoUtente()
        Assert.AreEqual({"Errore"}, Titoli.ToArray)
    End Sub

    <Test>
    Public Sub Anagrafica_InsertSelectUpdate_RoundTrip()
        Dim xRec As New ClasRec.cRecANA With {.CodiceFiscale = "RSS MRA 80A01 H501 U", .Nominativo = "ROSSI MARIO", .NatoIL = "01/01/1980", .NatoA = "ROMA", .Scomparso = "False", .Nota2 = "31/12/2025"}
        Assert.IsTrue(claIO.Insert_Anagrafica(xRec, USR, "7"))
        ' The lower-case fiscal code still finds the record, so the lookup ignores case. The date
        ' fields come back as the same text that was stored.
        Dim xLetto As New ClasRec.cRecANA With {.CodiceFiscale = "rss mra 80a01 h501 u"}
        Assert.IsTrue(claIO.Select_Anagrafica(xLetto, USR, "7"))
        Assert.AreEqual("ROSSI MARIO", xLetto.Nominativo)
        Assert.AreEqual("01/01/1980", xLetto.NatoIL)
        Assert.AreEqual("31/12/2025", xLetto.Nota2)
        ' Update_Anagrafica gets the code as stored, and the new IndirizzoN is then read back. An
        ' unknown code makes Select_Anagrafica return False.
        xLetto.CodiceFiscale = xRec.CodiceFiscale
        xLetto.IndirizzoN = "VIA ROMA 1"
        claIO.Update_Anagrafica(xLetto, USR, "7")
        Dim xRiletto As New ClasRec.cRecANA With {.CodiceFiscale = xRec.CodiceFiscale}
        claIO.Select_Anagrafica(xRiletto, USR, "7")
        Assert.AreEqual("VIA ROMA 1", xRiletto.IndirizzoN)
        Assert.IsFalse(claIO.Select_Anagrafica(New ClasRec.cRecANA With {.CodiceFiscale = "XXX"}, USR, "7"))
        ' Text compares as in Jet: trailing spaces do not count (Insert_Movimento pads TipoCategoria to 30).
        Assert.AreEqual("1", Scalare(USR, "SELECT COUNT(*) FROM Anagrafiche WHERE Nominativo = 'rossi mario   '"))
        Assert.IsFalse(Titoli.Contains("Errore"))
    End Sub

    ''' <summary>
    ''' Seeds a DIABETICO movement of 2 A1 for the first patient, with the three date texts as
    ''' given.
    ''' </summary>
    Private Sub Movimento(ByVal xCodice As String, ByVal xData As String, ByVal xDataMeseAnno As String, ByVal xMeseAnno As String)
        Sql(USR, "INSERT INTO Movimenti (CodiceMov_Rigo, TipoCategoria, Data, CodiceFiscale, DataMeseAnno, MeseAnno, Codice, Qta) VALUES ('" & xCodice & "', 'DIABETICO', '" & xData & "', 'RSS MRA 80A01 H501 U', '" & xDataMeseAnno & "', '" & xMeseAnno & "', 'A1', '2')")
    End Sub

    <Test>
    Public Sub JetSql_RunsAsWritten()
        ' CDATE compares dates, not text: 05/02/2024 lies between 10/01/2024 and 01/03/2024.
        Movimento("M1", "05/02/2024", "01/02/2024", "FEBBRAIO   2024")
        Movimento("M2", "20/12/2023", "01/12/2023", "DICEMBRE   2023")
        Movimento("M3", "02/03/2024", "01/03/2024", "MARZO      2024")
        Dim xMov As New Cla_DaDt
        ' Of the three movements, only M1 falls in the range: M2 comes before it and M3 just after
        ' its end.
        Assert.IsTrue(claIO.Select_Movimenti(xMov, USR, "7", "10/01/2024", "01/03/2024", False, "", False))
        Assert.AreEqual({"M1"}, xMov.Dt.Rows.Cast(Of DataRow).Select(Function(r) r("CodiceMov_Rigo").ToString).ToArray)

        ' VAL and LEFT: the next authorisation number of the month.
        Assert.AreEqual("2403001", claIO.Dammi_nAutorizzazione_Succ(USR, "7", "15/03/2024"))
        Sql(USR, "INSERT INTO Anagrafiche (CodiceFiscale, nAutorizzazione) VALUES ('A', '2403009'), ('B', '2403010'), ('C', '2404050')")
        Assert.AreEqual("2403011", claIO.Dammi_nAutorizzazione_Succ(USR, "7", "15/03/2024"))

        ' & joins fiscal code and month: only that movement goes, after the question.
        Risposta = DialogResult.Yes
        Assert.IsTrue(claIO.Cancello("RSS MRA 80A01 H501 UMARZO      2024", "MOV", "Mov", USR, "7", "02/03/2024", "DIABETICO"))
        Assert.AreEqual("2", Scalare(USR, "SELECT COUNT(*) FROM Movimenti"))
        Assert.AreEqual("0", Scalare(USR, "SELECT COUNT(*) FROM Movimenti WHERE CodiceMov_Rigo = 'M3'"))

        ' Text that is no date is an error, as in Jet.
        Movimento("M4", "", "", "")
        ' M4 has empty date texts, so the whole selection fails, returns False and shows Errore,
        ' although the other rows hold valid dates.
        Assert.IsFalse(claIO.Select_Movimenti(xMov, USR, "7", "10/01/2024", "01/03/2024", False, "", False))
        Assert.AreEqual("Errore", Titoli.Last)
    End Sub

    <Test>
    Public Sub Update_Dt_Changes_SavesAnEditedRow_AndAMissingTableReadsAsZero()
        Sql(USR, "INSERT INTO Ausili (Codice, Descrizione) VALUES ('A1', 'GARZE')")
        ' Read_DTT_01 returns the number of rows read into USR.cAUS, here 1. The edited DataTable
        ' row is then written back through Update_Dt_Changes.
        Assert.AreEqual(1, USR.Read_DTT_01(USR.cAUS, USR.Cn, "SELECT * FROM Ausili", 1, "Ausili"))
        USR.cAUS.Dt.Rows(0)("Descrizione") = "GARZE STERILI"
        Assert.IsTrue(New ClaUtili().Update_Dt_Changes(USR.cAUS, USR.Cn, "Ausili", 1))
        Assert.AreEqual("GARZE STERILI", Scalare(USR, "SELECT Descrizione FROM Ausili WHERE Codice = 'A1'"))

        ' A table that does not exist reads as 0 rows and shows an Errore box instead of throwing.
        Assert.AreEqual(0, USR.Read_DTT_01(USR.cAUS, USR.Cn, "SELECT * FROM Nessuna", 1, "Nessuna"))
        Assert.AreEqual("Errore", Titoli.Last)
    End Sub

    ' A quote is part of the value, not of the SQL: reading, listing and deleting by it.
    <Test>
    Public Sub ValuesWithAQuote_AreMatchedAsText()
        Dim xCF As String = "D'A MRA 80A01 H501 U"
        ' The name is stored with a backtick, the form CambiaApostrofo gives a quote, while the
        ' fiscal code keeps its real quote.
        Assert.IsTrue(claIO.Insert_Anagrafica(New ClasRec.cRecANA With {.CodiceFiscale = xCF, .Nominativo = "D`AMICO"}, USR, "7"))
        Dim xLetto As New ClasRec.cRecANA With {.CodiceFiscale = xCF}
        Assert.IsTrue(claIO.Select_Anagrafica(xLetto, USR, "7"))
        Assert.AreEqual("D`AMICO", xLetto.Nominativo)
        ' The seed doubles the quote inside the SQL literal, so the stored code is L'1, which
        ' Select_Farmaco matches from the plain text.
        Sql(USR, "INSERT INTO Ausili (Codice, Descrizione) VALUES ('L''1', 'LANCETTE')")
        Dim xAus As New ClasRec.cRecAusili With {.Codice = "L'1"}
        Assert.IsTrue(claIO.Select_Farmaco(xAus, USR, "7"))
        Assert.AreEqual("LANCETTE", xAus.Descrizione)

        For Each xM As String() In {({"M1", "01/01/2026", "GENNAIO    2026"}), ({"M2", "01/03/2026", "MARZO      2026"}), ({"M3", "01/04/2026", "APRILE     2026"})}
            Sql(USR, "INSERT INTO Movimenti (CodiceMov_Rigo, TipoCategoria, Data, CodiceFiscale, DataMeseAnno, MeseAnno) VALUES ('" & xM(0) & "', 'DIABETICO', '" & xM(1) & "', 'D''A MRA 80A01 H501 U', '" & xM(1) & "', '" & xM(2) & "')")
        Next
        Dim xMov As New Cla_DaDt
        ' Selected by fiscal code with blank dates, all three months of the quoted code come back.
        ' Cancella_MeseAnno for the fourth month then removes only M3.
        Assert.IsTrue(claIO.Select_Movimenti(xMov, USR, "7", "", "", False, xCF, True))
        Assert.AreEqual(3, xMov.Dt.Rows.Count)
        claIO.Cancella_MeseAnno(New Date(2026, 4, 1), xCF, "DIABETICO", USR, "7")
        Assert.AreEqual("M1,M2", Scalare(USR, "SELECT GROUP_CONCAT(CodiceMov_Rigo) FROM (SELECT CodiceMov_Rigo FROM Movimenti ORDER BY CodiceMov_Rigo)"))
        Dim xLista As New ListBox
        ' The list gets a line naming MARZO, the month of M2. If an Errore box was shown, the
        ' failure message lists every title seen.
        claIO.Cancella_Movimenti_Scomparso(New Date(2026, 1, 20), xCF, USR, xLista, True, "7")
        Assert.IsTrue(xLista.Items.Cast(Of String).Any(Function(s) s.Contains("MARZO")))
        Assert.IsFalse(Titoli.Contains("Errore"), String.Join(",", Titoli))
    End Sub

    ' Each district numbers its SESAT and FATER authorisations in its own series.
    <Test>
    Public Sub Max_Valore_Fater_Sesat_TakesTheDistrictsSeries()
        USR.Distretto = "SOMMATINO"
        ' For SOMMATINO, only numbers in the series of 1650003 count. INCONTINENTE takes nFater
        ' 1650003 + 1, and CATETERI STOMIE takes nSesat 1650007 + 1. 1610030 and 1610020, in
        ' another series, are passed over.
        Sql(USR, "INSERT INTO Anagrafiche (CodiceFiscale, nFater, nSesat) VALUES ('A', '1650003', '1650007'), ('B', '1610030', '1610020')")
        Assert.AreEqual(1650004, claIO.Max_Valore_Fater_Sesat("INCONTINENTE", USR))
        Assert.AreEqual(1650008, claIO.Max_Valore_Fater_Sesat("CATETERI STOMIE", USR))
    End Sub

End Class
