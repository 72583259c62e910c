Partial Public Class fIns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RecAna is the patient on screen and is shared with the scheda code: Registra_Mese and
    ''' Mostra_Mov_Esistente take its code, and the printer gets the whole record.
    ''' </summary>
    Private RecAna As New IXVOVEX.ClasRec.cRecANA
    ''' <summary>
    ''' RecCat is the category on screen. Its key is the patient code followed by the category name.
    ''' </summary>
    Private RecCat As New IXVOVEX.ClasRec.cRecCategorie
    Private NonFareValidate As Boolean = False
    ' The category on screen (ComboCAT or Lista_CAT), "" when none.
    Private Categoria_Corrente As String = ""

    ' Empties the patient's fields: with xCodiceFiscale the code too, with xCategorie the categories.
    Private Sub AzzeraTxt_Anagrafica(ByVal xCodiceFiscale As Boolean, ByVal xCategorie As Boolean)
        ' With xCodiceFiscale, emptying a box that is not already empty raises TextChanged. That
        ' runs Codice_Fiscale_Azzera, and so this method again with False, before this call
        ' carries on.
        If xCodiceFiscale Then tCodiceFiscale.Text = ""
        For Each xT As TextBox In New TextBox() {tNAutorizzazione, tNominativo, tNatoA, tIndirizzo, tResidenteIN, tNota, tTelefono, txt_Scadenza, tnFater_Sesat, tAltroDestinatario, tIndirizzoDestinatario, tNotaDestinatario, tTelConsegna}
            xT.Text = ""
        Next
        For Each xL As Label In New Label() {LabelCodiceFiscale, Label_Indir_Comune, Label_Residente_Comune, ldPrimaFornitura, LdVariazioneAusili, LdVariazioneIndirizzo, LdValiditaSospensione, LdRiattivazione}
            xL.Text = "_"
        Next
        ComboSesso.Text = ""
        dNatoIL.Value = Date.Today
        dScadenza.Value = Date.Today
        ChScomparso.Checked = False
        List_Mov_Scomparso.Items.Clear()
        List_Mov_Scomparso.Visible = False
        ' After the reset, Se_Ana_Trovata is False and both save and delete stay hidden until a
        ' code is loaded.
        RecAna.AzzeroRecAnagrafica(RecAna)
        USR.Se_Ana_Trovata = False
        ButtSalvaAnagrafica.Visible = False
        ButtCancellaAnagrafica.Visible = False
        If xCategorie Then
            ' Clearing Lista_CAT raises its SelectedIndexChanged with index -1, which that handler
            ' ignores.
            Lista_CAT.Items.Clear()
            Azzera_Categoria("")
            Mostra_Categoria_Scheda()
        End If
    End Sub

    ' A new code (16 characters) or none: what belonged to the previous one goes.
    Private Sub Codice_Fiscale_Azzera()
        ' The typed code stays, so the user can go on to validate it.
        AzzeraTxt_Anagrafica(False, True)
        Fine_Load_Nominatico(False)
    End Sub

    ' Green while the patient read is the one on screen.
    Private Sub Fine_Load_Nominatico(ByVal xCaricato As Boolean)
        L_Nominativo_e_OK.BackColor = If(xCaricato, Color.LimeGreen, PanelUtente.BackColor)
    End Sub

    Private Sub Validate_CodiceFiscale()
        ' The flag goes back to False first. ControlloCodFiscale returns "" or "Errato!" for a bad
        ' code; otherwise it returns the spaced form, which becomes the key of every lookup.
        NonFareValidate = False
        Dim xCF As String = ClaU.ControlloCodFiscale(tCodiceFiscale.Text, "7")
        If xCF = "" Or xCF = "Errato!" Then
            MsgBox("CODICE FISCALE ERRATO!", MsgBoxStyle.Exclamation, "Info")
            Exit Sub
        End If
        Carica_Anagrafica(xCF)
    End Sub

    ' The typed code, even a wrong one, in the spaced layout of ControlloCodFiscale.
    Private Sub LabelCodiceFiscale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelCodiceFiscale.Click
        ' PadRight(16) keeps the Substring calls in range for short input. The code is cut 3, 3,
        ' 5, 4 and the rest, so ABCDEF12G34H567I gives ABC DEF 12G34 H567 I, which is 20
        ' characters.
        Dim xT As String = tCodiceFiscale.Text.Trim.ToUpper.PadRight(16)
        If xT.Trim = "" Then Exit Sub
        Carica_Anagrafica(xT.Substring(0, 3) & " " & xT.Substring(3, 3) & " " & xT.Substring(6, 5) & " " & xT.Substring(11, 4) & " " & xT.Substring(15))
    End Sub

    ' Reads the patient by the spaced code; one the registry lacks comes from CL.dll, else stays empty.
    Private Sub Carica_Anagrafica(ByVal xCF As String)
        ' Everything except the code box is cleared first, so a field the new record lacks cannot
        ' keep the previous patient's value.
        AzzeraTxt_Anagrafica(False, True)
        RecAna.CodiceFiscale = xCF
        LabelCodiceFiscale.Text = xCF
        If Not claIO.Select_Anagrafica(RecAna, USR, "7") Then claIO.Select_AnagraficaFileCL(RecAna, USR, "7")
        ' This fills the two comune labels, and a click on either label copies it into its address
        ' box.
        claIO.Controllo_Cambio_Dati(RecAna, USR, ClaU, "7", Label_Indir_Comune, Label_Residente_Comune)
        tNAutorizzazione.Text = RecAna.nAutorizzazione
        tNominativo.Text = RecAna.Nominativo.Trim
        ComboSesso.Text = RecAna.Sesso.Trim
        ' A date that does not parse leaves the picker on today, as the reset set it.
        If IsDate(RecAna.NatoIL) Then dNatoIL.Value = CDate(RecAna.NatoIL)
        tNatoA.Text = RecAna.NatoA.Trim
        tIndirizzo.Text = RecAna.IndirizzoN.Trim
        tResidenteIN.Text = RecAna.ResidenteIN.Trim
        tNota.Text = RecAna.Nota
        tTelefono.Text = RecAna.Telefono
        ' Nota2 holds a dd/MM/yyyy date in its first 10 characters and the note after it, as
        ' ButtSalvaAnagrafica writes it. Without a valid date, the note is not shown.
        If IsDate(Mid(RecAna.Nota2, 1, 10)) Then dScadenza.Value = CDate(Mid(RecAna.Nota2, 1, 10)) : txt_Scadenza.Text = Mid(RecAna.Nota2, 11).Trim
        tAltroDestinatario.Text = RecAna.AltroNomeDestinazione
        tIndirizzoDestinatario.Text = RecAna.IndirizzoLocalita
        tNotaDestinatario.Text = RecAna.NotaConsegna
        tTelConsegna.Text = RecAna.TelConsegna
        ' The date is set before the tick. When the tick raises ChScomparso_CheckedChanged, the
        ' list of later movements therefore uses the stored date.
        If RecAna.Scomparso = "True" And IsDate(RecAna.DataScomparso) Then dDataScomparso.Value = CDate(RecAna.DataScomparso)
        ChScomparso.Checked = RecAna.Scomparso = "True"
        Lista_Categorie()
        ' Save shows for any loaded code, new or read; delete shows only for a patient that was
        ' found.
        ButtSalvaAnagrafica.Visible = True
        ButtCancellaAnagrafica.Visible = USR.Se_Ana_Trovata
        Fine_Load_Nominatico(True)
    End Sub

    Private Sub Lista_Categorie()
        Lista_CAT.Items.Clear()
        Dim xDt As New DataTable
        ' If the database cannot be opened, the list stays empty.
        If Not USR.Apri_DB(USR.Cn, "Categorie") Then Exit Sub
        Try
            Dim xDa As New OleDb.OleDbDataAdapter("SELECT CodiceFiscaleCategoria FROM Categorie WHERE CodiceFiscaleCategoria LIKE ? ORDER BY CodiceFiscaleCategoria;", USR.Cn)
            ' LIKE with the code followed by % returns every category key of this patient.
            xDa.SelectCommand.Parameters.AddWithValue("?", RecAna.CodiceFiscale & "%")
            xDa.Fill(xDt)
        Catch ex As Exception
            MsgBox("Lettura Categorie fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
        For Each xR As DataRow In xDt.Rows
            ' Each key is the 20-character spaced code followed by the category, so Mid from
            ' position 21 leaves just the category name.
            Lista_CAT.Items.Add(Mid(xR(0).ToString, 21))
        Next
    End Sub

    ' Empties the category's fields and puts xCategoria on screen, with Panel_INC where it belongs.
    Private Sub Azzera_Categoria(ByVal xCategoria As String)
        RecCat.AzzeroRecCategorie(RecCat)
        ' With Se_Cat_Trovata False, the next save is an insert, not an update.
        USR.Se_Cat_Trovata = False
        Categoria_Corrente = xCategoria
        ' These assignments raise the controls' TextChanged handlers, so LTipoFornitura and
        ' tPeriodi_2 follow the reset.
        ComboTipoFornitura.Text = ""
        ComboInizioFornitura.Text = ""
        tPeriodi.Text = RecCat.Periodi
        tQuota.Text = RecCat.Quota
        ChAttivoAN.Checked = False
        ChNoCODICE.Checked = False
        Dim xCat As Boolean = xCategoria <> ""
        ButtSalvaCategoria.Visible = xCat
        ' Delete appears only after Lista_CAT reads a stored category.
        ButtCancellaCategoria.Visible = False
        ChAttivoAN.Visible = xCat
        ChNoCODICE.Visible = xCat
        Mostra_Panel_INC()
    End Sub

    ' Panel_INC belongs to INCONTINENTE (FATER) and CATETERI STOMIE (SESAT).
    Private Function Se_Fater() As Boolean
        ' Only INCONTINENTE counts here. On Panel_INC, any other category is CATETERI STOMIE and
        ' uses the second set of fields.
        Return Categoria_Corrente = "INCONTINENTE"
    End Function

    Private Sub Mostra_Panel_INC()
        Panel_INC.Visible = Categoria_Corrente = "INCONTINENTE" Or Categoria_Corrente = "CATETERI STOMIE"
        If Not Panel_INC.Visible Then Exit Sub
        Label_FATER_SESAT.Text = If(Se_Fater(), "FATER", "SESAT")
        tnFater_Sesat.Text = If(Se_Fater(), RecAna.nFater, RecAna.nSesat).Trim
        ' The five dates are in the order of xLabel. ButtSalvaAnagrafica writes the labels back in
        ' the same order, so "_" is what gets saved for an empty date.
        Dim xDate() As String = If(Se_Fater(), {RecAna.DataPrimaFornitura, RecAna.DataVariaFornitura, RecAna.DataVariaIndirizzo, RecAna.DataValiditaSospensione, RecAna.DataRiattivaFornitura}, {RecAna.DataPrimaFornitura_sesat, RecAna.DataVariaFornitura_sesat, RecAna.DataVariaIndirizzo_sesat, RecAna.DataValiditaSospensione_sesat, RecAna.DataRiattivaFornitura_sesat})
        Dim xLabel() As Label = {ldPrimaFornitura, LdVariazioneAusili, LdVariazioneIndirizzo, LdValiditaSospensione, LdRiattivazione}
        For i As Integer = 0 To 4
            xLabel(i).Text = If(xDate(i).Trim = "", "_", xDate(i).Trim)
        Next
        ' A missing number is proposed from Max_Valore_Fater_Sesat, unless Ch_Blocco_n_FS locks
        ' it.
        If tnFater_Sesat.Text = "" And Not Ch_Blocco_n_FS.Checked Then tnFater_Sesat.Text = claIO.Max_Valore_Fater_Sesat(Categoria_Corrente, USR).ToString
    End Sub

    ' A new category for the patient.
    Private Sub ComboCAT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCAT.SelectedIndexChanged
        ' This needs a loaded patient. ClearSelected raises Lista_CAT's handler with index -1,
        ' which exits, and the new category then stays unsaved with Se_Cat_Trovata False.
        If ComboCAT.Text = "" Or RecAna.CodiceFiscale = "" Then Exit Sub
        Lista_CAT.ClearSelected()
        Azzera_Categoria(ComboCAT.Text)
        Mostra_Categoria_Scheda()
    End Sub

    Private Sub Lista_CAT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lista_CAT.SelectedIndexChanged
        If Lista_CAT.SelectedIndex < 0 Then Exit Sub
        Azzera_Categoria(Lista_CAT.SelectedItem.ToString)
        ' This is the same key that Lista_Categorie and Salva_Categoria use: the code, then the
        ' category.
        RecCat.CodiceFiscale_Categoria = RecAna.CodiceFiscale & Categoria_Corrente
        ' When no record is found, the fields stay empty from Azzera_Categoria and delete stays
        ' hidden.
        If claIO.Select_Categoria(RecCat, USR, "7") Then
            ComboTipoFornitura.Text = RecCat.TipoFornitura.Trim
            ComboInizioFornitura.Text = RecCat.MesePartenza
            tPeriodi.Text = RecCat.Periodi.Trim
            tQuota.Text = RecCat.Quota.Trim
            ChAttivoAN.Checked = RecCat.AttivoAN = "S"
            ChNoCODICE.Checked = RecCat.NonCodiceN = "S"
            ButtCancellaCategoria.Visible = True
        End If
        Mostra_Categoria_Scheda()
    End Sub

    Private Sub ComboTipoFornitura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboTipoFornitura.TextChanged
        ' LTipoFornitura is what Passo_Fornitura, Button1 and the recorded movements read.
        LTipoFornitura.Text = If(ComboTipoFornitura.Text.Trim = "", "_", ComboTipoFornitura.Text.Trim)
    End Sub

    Private Sub tPeriodi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tPeriodi.TextChanged
        ' tPeriodi_2 is the number of forms that ButtStampa prints.
        tPeriodi_2.Text = tPeriodi.Text
    End Sub

    ' A start month that passes the check is completed in the combo and dated in dDataPartenza.
    Private Sub ComboInizioFornitura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboInizioFornitura.TextChanged
        If Not ClaU.Controllo_Inizio_Fornitura(ComboInizioFornitura) Then Exit Sub
        ' The month text gets "1 " in front so it parses as a date. A failed check leaves
        ' dDataPartenza and LabelMesePartenza unchanged.
        If IsDate("1 " & ComboInizioFornitura.Text) Then dDataPartenza.Value = CDate("1 " & ComboInizioFornitura.Text)
        LabelMesePartenza.Text = ComboInizioFornitura.Text
    End Sub

    Private Sub tQuota_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tQuota.KeyDown
        ClaU.DigitaValoreNumericoTXT(e, False, tQuota.Text, False)
    End Sub

    Private Sub ButtSalvaCategoria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtSalvaCategoria.Click
        ' The list is reloaded so that a newly saved category appears in Lista_CAT.
        Salva_Categoria()
        Lista_Categorie()
    End Sub

    Private Sub Salva_Categoria()
        If Categoria_Corrente = "" Or RecAna.CodiceFiscale = "" Then Exit Sub
        ' An empty start month is accepted; a non-empty one must pass Controllo_Inizio_Fornitura.
        If ComboInizioFornitura.Text.Trim <> "" And Not ClaU.Controllo_Inizio_Fornitura(ComboInizioFornitura) Then
            MsgBox("INIZIO FORNITURA ERRATO!", MsgBoxStyle.Exclamation, "Info")
            Exit Sub
        End If
        RecCat.CodiceFiscale_Categoria = RecAna.CodiceFiscale & Categoria_Corrente
        RecCat.TipoFornitura = ComboTipoFornitura.Text
        RecCat.MesePartenza = ComboInizioFornitura.Text
        RecCat.Periodi = tPeriodi.Text
        RecCat.Quota = tQuota.Text
        RecCat.AttivoAN = If(ChAttivoAN.Checked, "S", "N")
        RecCat.NonCodiceN = If(ChNoCODICE.Checked, "S", "N")
        ' Update or insert follows Se_Cat_Trovata. Afterwards, delete shows only if the flag is
        ' True after the call.
        If USR.Se_Cat_Trovata Then
            claIO.Update_Categorie(RecCat, USR, "7", "CATEGORIA")
        Else
            claIO.Insert_Categoria(RecCat, USR, "7", "CATEGORIA")
        End If
        ButtCancellaCategoria.Visible = USR.Se_Cat_Trovata
    End Sub

    Private Sub ButtCancellaCategoria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtCancellaCategoria.Click
        ' The key is the code plus the category. Only a True answer resets the category, the card
        ' and the list.
        If claIO.Cancello(RecAna.CodiceFiscale & Categoria_Corrente, "CATEGORIA " & Categoria_Corrente, "Cat", USR, "7", "", "") Then
            Azzera_Categoria("")
            Mostra_Categoria_Scheda()
            Lista_Categorie()
        End If
    End Sub

    ' Salva Tutto: the patient (new or read) and the category on screen.
    Private Sub ButtSalvaAnagrafica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtSalvaAnagrafica.Click
        If RecAna.CodiceFiscale = "" Then Exit Sub
        RecAna.nAutorizzazione = tNAutorizzazione.Text
        ' CambiaApostrofo runs on the free-text fields only. Phone, authorization number and sex
        ' go in as typed.
        RecAna.Nominativo = ClaU.CambiaApostrofo(tNominativo.Text)
        RecAna.Sesso = ComboSesso.Text
        RecAna.NatoIL = Format(dNatoIL.Value, "dd/MM/yyyy")
        RecAna.NatoA = ClaU.CambiaApostrofo(tNatoA.Text)
        RecAna.IndirizzoN = ClaU.CambiaApostrofo(tIndirizzo.Text)
        RecAna.ResidenteIN = ClaU.CambiaApostrofo(tResidenteIN.Text)
        RecAna.Nota = ClaU.CambiaApostrofo(tNota.Text)
        ' The layout is the date, a space, then the note, which Carica_Anagrafica reads back as
        ' characters 1 to 10 and from 11 on.
        RecAna.Nota2 = Format(dScadenza.Value, "dd/MM/yyyy") & " " & ClaU.CambiaApostrofo(txt_Scadenza.Text)
        RecAna.Telefono = tTelefono.Text
        ' Boolean.ToString gives "True" or "False", the texts compared in Carica_Anagrafica and
        ' ButtCalcolaUtenti.
        RecAna.Scomparso = ChScomparso.Checked.ToString
        RecAna.DataScomparso = If(ChScomparso.Checked, Format(dDataScomparso.Value, "dd/MM/yyyy"), "")
        RecAna.AltroNomeDestinazione = ClaU.CambiaApostrofo(tAltroDestinatario.Text)
        RecAna.IndirizzoLocalita = ClaU.CambiaApostrofo(tIndirizzoDestinatario.Text)
        RecAna.NotaConsegna = ClaU.CambiaApostrofo(tNotaDestinatario.Text)
        RecAna.TelConsegna = tTelConsegna.Text
        ' Only the set of fields for the category on screen is written; the other set keeps what
        ' was read.
        If Panel_INC.Visible Then
            Dim xD() As String = {ldPrimaFornitura.Text, LdVariazioneAusili.Text, LdVariazioneIndirizzo.Text, LdValiditaSospensione.Text, LdRiattivazione.Text}
            If Se_Fater() Then
                RecAna.nFater = tnFater_Sesat.Text
                RecAna.DataPrimaFornitura = xD(0) : RecAna.DataVariaFornitura = xD(1) : RecAna.DataVariaIndirizzo = xD(2) : RecAna.DataValiditaSospensione = xD(3) : RecAna.DataRiattivaFornitura = xD(4)
            Else
                RecAna.nSesat = tnFater_Sesat.Text
                RecAna.DataPrimaFornitura_sesat = xD(0) : RecAna.DataVariaFornitura_sesat = xD(1) : RecAna.DataVariaIndirizzo_sesat = xD(2) : RecAna.DataValiditaSospensione_sesat = xD(3) : RecAna.DataRiattivaFornitura_sesat = xD(4)
            End If
        End If
        ' Update or insert follows Se_Ana_Trovata from the last read.
        If USR.Se_Ana_Trovata Then
            claIO.Update_Anagrafica(RecAna, USR, "7")
        Else
            claIO.Insert_Anagrafica(RecAna, USR, "7")
        End If
        ' The library moves the date it is handed (ByRef) to the next month: it gets a copy.
        Dim xScomparso As Date = dDataScomparso.Value
        If ChScomparso.Checked Then claIO.Cancella_Movimenti_Scomparso(xScomparso, RecAna.CodiceFiscale, USR, List_Mov_Scomparso, False, "7")
        ' Salva_Categoria returns without a message when no category is on screen.
        Salva_Categoria()
        Lista_Categorie()
        ButtCancellaAnagrafica.Visible = USR.Se_Ana_Trovata
    End Sub

    Private Sub ButtCancellaAnagrafica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtCancellaAnagrafica.Click
        ' Categories are removed only when the patient's deletion returns True. The screen then
        ' resets, including the code.
        If Not claIO.Cancello(RecAna.CodiceFiscale, "ANAGRAFICA " & tNominativo.Text, "Ana", USR, "7", "", "") Then Exit Sub
        claIO.Cancello(RecAna.CodiceFiscale, "CATEGORIE " & tNominativo.Text, "Cat_Per_Utente", USR, "7", "", "")
        AzzeraTxt_Anagrafica(True, True)
    End Sub

    ' A death date lists the movements after its month, which saving deletes.
    Private Sub ChScomparso_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChScomparso.CheckedChanged, dDataScomparso.ValueChanged
        ' Both the tick and the date run this handler, and the list is rebuilt each time.
        ' xScomparso is a copy for the same ByRef reason as in ButtSalvaAnagrafica.
        dDataScomparso.Visible = ChScomparso.Checked
        List_Mov_Scomparso.Items.Clear()
        List_Mov_Scomparso.Visible = False
        Dim xScomparso As Date = dDataScomparso.Value
        ' Nothing is listed until a patient code is loaded.
        If ChScomparso.Checked And RecAna.CodiceFiscale <> "" Then claIO.Cancella_Movimenti_Scomparso(xScomparso, RecAna.CodiceFiscale, USR, List_Mov_Scomparso, True, "7")
    End Sub

    Private Sub tNAutorizzazione_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tNAutorizzazione.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        ' Enter proposes the next number unless Ch_Blocco_nAutorizzazione locks it. The date
        ' passed is 90 days after today.
        If Not Ch_Blocco_nAutorizzazione.Checked Then tNAutorizzazione.Text = claIO.Dammi_nAutorizzazione_Succ(USR, "7", Format(Date.Today.AddDays(90), "dd/MM/yyyy"))
    End Sub

    ' Each LB… label dates its Ld… label with dDataOGGI.
    Private Sub LB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBPrimaFornitura.Click, LBVariazioneAusili.Click, LBVariazioneIndirizzo.Click, LBValiditaSospensione.Click, LBRiattivazione.Click
        ' Only the five LB labels are wired to this handler, so the final fallback can only be
        ' LBRiattivazione.
        Dim xL As Label = If(sender Is LBPrimaFornitura, ldPrimaFornitura, If(sender Is LBVariazioneAusili, LdVariazioneAusili, If(sender Is LBVariazioneIndirizzo, LdVariazioneIndirizzo, If(sender Is LBValiditaSospensione, LdValiditaSospensione, LdRiattivazione))))
        ' The date stays on the label until Salva Tutto writes it, and it is written only while
        ' Panel_INC is shown.
        xL.Text = Format(dDataOGGI.Value, "dd/MM/yyyy")
    End Sub

    Private Sub Label_Indir_Comune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_Indir_Comune.Click
        ' "_" means no comune was offered, so the address is left as typed.
        If Label_Indir_Comune.Text <> "_" Then tIndirizzo.Text = Label_Indir_Comune.Text
    End Sub

    Private Sub Label_Residente_Comune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_Residente_Comune.Click
        If Label_Residente_Comune.Text <> "_" Then tResidenteIN.Text = Label_Residente_Comune.Text
    End Sub

End Class
