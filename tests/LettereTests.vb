' Letters per category: ClaAusili.Lettera opened by Butt_Lettere, its list, saved letter, list file and printing.
<TestFixture>
Public Class LettereTests
    Inherits ConProgramma

    <Test>
    Public Sub Letter_ListsThePatients_SavesLetterAndList_AndPrintsOnePagePerTickedPatient()
        Apri_Programma()
        Sql(DB, "INSERT INTO Anagrafiche (CodiceFiscale, Nominativo, IndirizzoN, ResidenteIN) VALUES ('RSS MRA 80A01 H501 U', 'ROSSI MARIO', 'VIA ROMA 1', 'CALTANISSETTA'), ('VRD GPP 70B02 B429 J', 'VERDI GIUSEPPE', 'VIA VERDI 2', 'GELA')")
        ' M1 and M2 carry the padded category and fall in the range. M3 has another category and
        ' M4 lies after the range, so the letter lists two patients.
        Sql(DB, "INSERT INTO Movimenti (CodiceMov_Rigo, TipoCategoria, CodiceFiscale, DataMeseAnno) VALUES ('M1', 'DIABETICO                     ', 'RSS MRA 80A01 H501 U', '01/02/2026'), ('M2', 'DIABETICO                     ', 'VRD GPP 70B02 B429 J', '01/02/2026'), ('M3', 'TALASSEMICO', 'RSS MRA 80A01 H501 U', '01/02/2026'), ('M4', 'DIABETICO', 'RSS MRA 80A01 H501 U', '01/06/2026')")
        Entra("ButtTotali")
        Trova(Of RadioButton)(F, "R_Diabetici").Checked = True
        Trova(Of DateTimePicker)(F, "dDataDa").Value = New Date(2026, 1, 1)
        Trova(Of DateTimePicker)(F, "dDataA").Value = New Date(2026, 3, 31)
        Dim xPrima As String() = PdfPresenti()
        Risposta = DialogResult.Yes
        ' The callback works the Lettera form. It saves the letter text, unticks the second
        ' patient, then saves the list and prints with preview off, so the list and the PDF hold
        ' only the ticked patient.
        AlApririsi("Lettera", Sub(L)
                                  Dim xLista As CheckedListBox = Trova(Of CheckedListBox)(L, "ChListaBox_Elenco")
                                  Assert.AreEqual(2, xLista.CheckedItems.Count)
                                  Trova(Of RichTextBox)(L, "RichTextBox1").Text = "Si comunica il rinnovo della fornitura."
                                  Clic(L, "Butt_Salva_Lettera")
                                  xLista.SetItemChecked(xLista.Items.IndexOf(xLista.Items.Cast(Of String).First(Function(s) s.StartsWith("VERDI"))), False)
                                  Clic(L, "ButtSalvaElencoTesto")
                                  Trova(Of CheckBox)(L, "Ch_Preview").Checked = False
                                  Clic(L, "Butt_Stampa")
                              End Sub)
        Clic(F, "Butt_Lettere")
        ' An exception kept in Errore while the dialog ran is rethrown, so the test fails with it
        ' as the inner exception.
        If Errore IsNot Nothing Then Throw New Exception("nel dialogo", Errore)
        ' The list file is named after the category. The PDF holds the letter text with the ticked
        ' patient's name and address.
        Dim xElenco As String = IO.File.ReadAllText("FileDiTesto\Elenco DIABETICO.txt")
        StringAssert.Contains("ROSSI MARIO", xElenco)
        StringAssert.DoesNotContain("VERDI", xElenco)
        Dim xPdf As String = PdfDopo(xPrima)
        StringAssert.Contains("Si comunica il rinnovo della fornitura.", xPdf)
        StringAssert.Contains("ROSSI MARIO", xPdf)
        StringAssert.Contains("VIA ROMA 1", xPdf)
        StringAssert.DoesNotContain("VERDI", xPdf)

        ' The saved letter comes back on reopening.
        Dim xTesto As String = ""
        ' Reopening the dialog only reads the text back, showing that the saved letter is loaded
        ' again.
        AlApririsi("Lettera", Sub(L) xTesto = Trova(Of RichTextBox)(L, "RichTextBox1").Text)
        Clic(F, "Butt_Lettere")
        StringAssert.Contains("Si comunica il rinnovo della fornitura.", xTesto)
    End Sub

End Class
