Partial Public Class fIns
    Inherits System.Windows.Forms.Form

    ' The months of the last print (what Button1 moves the start month past).
    Private Mesi_Stampati As New List(Of Date)

    ' What the SCHEDA panel shows of the patient's category on screen; the supply type comes with ComboTipoFornitura's handler.
    Private Sub Mostra_Categoria_Scheda()
        ' This runs whenever the category on screen changes, including after a reset, so RecCat
        ' may be empty here. "_" marks that no category is set.
        LTipoCategoria.Text = If(Categoria_Corrente = "", "_", Categoria_Corrente)
        tPeriodi_2.Text = RecCat.Periodi.Trim
        tNomeScheda.Text = RecCat.NomeScheda.Trim
        ' An empty scheda number clears the card, so a category without a stored scheda never
        ' shows the previous one.
        If RecCat.NomeScheda.Trim = "" Then Scheda_Vuota() Else Carica_Scheda(RecCat.NomeScheda.Trim)
        ' An empty start month leaves LabelMesePartenza as it was.
        If RecCat.MesePartenza.Trim <> "" Then LabelMesePartenza.Text = RecCat.MesePartenza
        ' A new date shows the movements through dData_Mov's change handler; the same date does it here.
        If IsDate("1 " & RecCat.MesePartenza) AndAlso CDate("1 " & RecCat.MesePartenza) <> dData_Mov.Value Then
            dData_Mov.Value = CDate("1 " & RecCat.MesePartenza)
        Else
            Mostra_Mov_Esistente()
        End If
    End Sub

    Private Sub TCodFarmaco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCodFarmaco.KeyDown
        If e.KeyCode = Keys.F3 Then
            Dim Valore As New FenneDor.Ris
            Dim X As New FenneDor.ClasseRicerca
            X.ApriFormRicercaDGV(USR.Cn, "Ausili", "Descrizione", "RICERCA AUSILI", Valore)
            ' A cancelled search exits before anything is reset, so the previous aid stays on
            ' screen.
            If Valore.Valore1.Trim = "" Then Exit Sub
            TCodFarmaco.Text = Valore.Valore1.Trim
        ElseIf e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        Else
            Exit Sub
        End If
        ' Both F3 and Enter reach this point. RecAus is emptied and read again by code, and focus
        ' moves to the quantity only when the aid was found.
        RecAus.AzzeroRecordAusili(RecAus)
        RecAus.Codice = TCodFarmaco.Text.Trim
        claIO.Select_Farmaco(RecAus, USR, "7")
        TDesFarmaco.Text = RecAus.Descrizione.Trim
        LUM.Text = RecAus.UM.Trim
        LValore.Text = RecAus.Valore.Trim
        LPzCF.Text = RecAus.PzConfezione.Trim
        If USR.Se_Aus_Trovato Then TQtaRichiesta.Focus()
    End Sub

    ' Enter: the aid on the card, the card's total, the stored schede with the same rows.
    Private Sub TQtaRichiesta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TQtaRichiesta.KeyDown
        ' The key filter runs on every key, before Enter is checked.
        ClaU.DigitaValoreNumericoTXT(e, False, TQtaRichiesta.Text, False)
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        ' A missing aid, or a quantity that Val reads as 0 or less, adds nothing. Entering the
        ' same aid twice makes two separate rows.
        If Not USR.Se_Aus_Trovato Or Val(TQtaRichiesta.Text) <= 0 Then Exit Sub
        Dim xPU As Decimal = 0
        ' A price that is not numeric counts as 0. In a comma-decimal culture, price 1,25 with
        ' quantity 4 gives PrezzoU 1,2500 and TotaleRigo 5,00.
        If IsNumeric(LValore.Text) Then xPU = CDec(LValore.Text)
        Dim x As Integer = DgvScheda.Rows.Add()
        DgvScheda.Item("Codice", x).Value = RecAus.Codice
        DgvScheda.Item("Descriz", x).Value = TDesFarmaco.Text
        DgvScheda.Item("UM", x).Value = LUM.Text
        DgvScheda.Item("Qta", x).Value = TQtaRichiesta.Text.Trim
        DgvScheda.Item("PrezzoU", x).Value = Format(xPU, "#,###,##0.0000")
        DgvScheda.Item("TotaleRigo", x).Value = Format(xPU * CDec(TQtaRichiesta.Text), "#,###,##0.00")
        Scheda_Cambiata()
        TCodFarmaco.Text = ""
        TCodFarmaco.Focus()
    End Sub

    Private Sub Scheda_Cambiata()
        ' Every edit of the card comes here. The total is recomputed and ListaSH is rebuilt from
        ' scratch, so it lists only the stored schede that match the current rows.
        LTotaleScheda.Text = claIO.CalcolaTotaleScheda(DgvScheda, "7")
        ListaSH.Items.Clear()
        If DgvScheda.Rows.Count > 0 Then claIO.Se_Esiste_LaScheda_Righi(USR, ListaSH, DgvScheda, "7")
        ' Any edit shows the save button again, even on a card that was loaded from a stored
        ' scheda.
        BSalvaNomeScheda.Visible = DgvScheda.Rows.Count > 0
        ButtSchedaVuota.Visible = DgvScheda.Rows.Count > 0
    End Sub

    Private Sub DgvScheda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgvScheda.KeyDown
        ' Only Delete with a current row removes that row. The total and the matching schede then
        ' follow through Scheda_Cambiata.
        If e.KeyCode <> Keys.Delete Or DgvScheda.CurrentRow Is Nothing Then Exit Sub
        e.SuppressKeyPress = True
        DgvScheda.Rows.Remove(DgvScheda.CurrentRow)
        Scheda_Cambiata()
    End Sub

    Private Sub tNomeScheda_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tNomeScheda.Enter
        tNomeScheda.SelectAll()
    End Sub

    Private Sub tNomeScheda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tNomeScheda.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        Carica_Scheda(tNomeScheda.Text.Trim)
    End Sub

    ' The stored scheda on the card, its plans in DgvDistr.
    Private Sub Carica_Scheda(ByVal xNomeScheda As String)
        ' A loaded card already matches its stored scheda, so the save-as-new button is hidden.
        ' Delete is offered only when rows came back.
        claIO.Carica_Scheda_Esistente(xNomeScheda, USR, True, DgvScheda, ListaSH, DgvDistr, True, "7")
        LTotaleScheda.Text = claIO.CalcolaTotaleScheda(DgvScheda, "7")
        BDelScheda.Visible = DgvScheda.Rows.Count > 0
        ButtSchedaVuota.Visible = DgvScheda.Rows.Count > 0
        BSalvaNomeScheda.Visible = False
    End Sub

    ' Assegna Nuova Scheda: the card's rows stored under the next number.
    Private Sub BSalvaNomeScheda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSalvaNomeScheda.Click
        If DgvScheda.Rows.Count < 1 Then Exit Sub
        Dim xNome As String = claIO.Insert_NuovaScheda(USR, DgvScheda, Categoria_Corrente, "7")
        ' An empty name or "0" means nothing was stored. Otherwise the card is reloaded from the
        ' store under its new number.
        If xNome = "" Or xNome = "0" Then Exit Sub
        tNomeScheda.Text = xNome
        Carica_Scheda(xNome)
    End Sub

    ' The scheda's number into the patient's category.
    Private Sub ButtSalvaScheda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtSalvaScheda.Click
        ' Only a category already read or saved can take the number. An empty tNomeScheda stores
        ' an empty number, and Mostra_Categoria_Scheda then clears the card the next time it runs.
        If Not USR.Se_Cat_Trovata Then MsgBox("NESSUNA CATEGORIA REGISTRATA A VIDEO!", MsgBoxStyle.Exclamation, "Info") : Exit Sub
        RecCat.NomeScheda = tNomeScheda.Text.Trim
        claIO.Update_Categorie(RecCat, USR, "7", "SCHEDA")
    End Sub

    Private Sub BDelScheda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BDelScheda.Click
        If claIO.Cancello(tNomeScheda.Text.Trim, "SCHEDA " & tNomeScheda.Text, "Scheda", USR, "7", "", "") Then Scheda_Vuota()
    End Sub

    Private Sub ButtSchedaVuota_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtSchedaVuota.Click
        Scheda_Vuota()
    End Sub

    Private Sub Scheda_Vuota()
        ' Card, plans, matches and the three buttons are reset together, so none of those buttons
        ' is left showing over an empty card.
        DgvScheda.Rows.Clear()
        DgvDistr.Rows.Clear()
        ListaSH.Items.Clear()
        tNomeScheda.Text = ""
        LTotaleScheda.Text = "0,00"
        BDelScheda.Visible = False
        BSalvaNomeScheda.Visible = False
        ButtSchedaVuota.Visible = False
    End Sub

    Private Sub dData_Mov_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dData_Mov.TextChanged, dData_Mov.ValueChanged
        Mostra_Mov_Esistente()
    End Sub

    ' INSERITO! while the month of dData_Mov is recorded for the patient and category.
    Private Sub Mostra_Mov_Esistente()
        ' USR is Nothing until fIns_Load creates it, and date changes that arrive before then stop
        ' here.
        If USR Is Nothing Then Exit Sub
        ' AndAlso skips the lookup when there is no category, and LabelUltimaFornitura then keeps
        ' its last text.
        Dim xEsiste As Boolean = Categoria_Corrente <> "" AndAlso claIO.Se_Mov_Esistente(dData_Mov.Value, USR, RecAna.CodiceFiscale, Categoria_Corrente, "7")
        Label_Mov_Esiste.Visible = xEsiste
        Label_Mov_Esiste_2.Visible = xEsiste
        If Categoria_Corrente <> "" Then LabelUltimaFornitura.Text = claIO.Ultima_Fornitura_NelMeseAnnoDi(RecAna.CodiceFiscale, Categoria_Corrente, USR, "7")
    End Sub

    ' The months of one period of a supply type, 0 for one that is not known.
    Private Function Mesi_Periodo(ByVal xTipoFornitura As String) As Integer
        ' The match is on the exact combo text, so anything else, including "_", gives 0.
        Select Case xTipoFornitura
            Case "MENSILE" : Return 1
            Case "BIMESTRALE" : Return 2
            Case "TRIMESTRALE" : Return 3
            Case "QUADRIMESTRALE" : Return 4
            Case "SEMESTRALE" : Return 6
            Case "ANNUALE" : Return 12
        End Select
        Return 0
    End Function

    ' The month of each form, as SupplyPrinter counts them from the start date: ANNUALE repeats the start month.
    Private Function Passo_Fornitura() As Integer
        ' ANNUALE steps 0 months, so every form carries the start month. An unknown type also
        ' steps 0, through Mesi_Periodo.
        If LTipoFornitura.Text = "ANNUALE" Then Return 0
        Return Mesi_Periodo(LTipoFornitura.Text)
    End Function

    ' Stampa ed Salva: the monthly forms, then one movement a row for each month issued.
    Private Sub ButtStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtStampa.Click
        If Categoria_Corrente = "" Or DgvScheda.Rows.Count < 1 Then MsgBox("NESSUNA SCHEDA DA STAMPARE!", MsgBoxStyle.Exclamation, "Info") : Exit Sub
        ' tPeriodi_2 is read with Val, so an empty or non-numeric value gives 0 forms, and no
        ' month is built or registered.
        Dim xCopie As Integer = CInt(Val(tPeriodi_2.Text))
        Dim xMesi As New List(Of Date)
        ' The start is the first day of dData_Mov's month, whatever day was picked.
        Dim xPartenza As Date = CDate("01/" & Format(dData_Mov.Value, "MM/yyyy"))
        For k As Integer = 0 To xCopie - 1
            ' Form k gets the start plus k steps. BIMESTRALE with 3 forms from March gives March,
            ' May and July; ANNUALE with 3 forms gives March three times.
            xMesi.Add(xPartenza.AddMonths(k * Passo_Fornitura()))
        Next
        ' Each month once, however many forms carry it; one already recorded is replaced only when the user says so.
        Dim xDaRegistrare As New List(Of Date)
        For Each xMese As Date In xMesi.Distinct
            If claIO.Se_Mov_Esistente(xMese, USR, RecAna.CodiceFiscale, Categoria_Corrente, "7") Then
                ' Answering No skips the month: its old movements stay and none are added, though
                ' the month is still printed.
                If MsgBox(UCase(Format(xMese, "MMMM yyyy")) & " GIA' INSERITO!" & vbLf & vbLf & "SOSTITUISCO?", MsgBoxStyle.YesNo, "Scelta") <> MsgBoxResult.Yes Then Continue For
                claIO.Cancella_MeseAnno(xMese, RecAna.CodiceFiscale, Categoria_Corrente, USR, "7")
            End If
            xDaRegistrare.Add(xMese)
        Next
        Dim xPagina As New ClaAusili.PageListBuilder
        xPagina.ImpostaPagina("D", DgvScheda, ListaSH, Categoria_Corrente)
        RecAna.Numero_Scheda = tNomeScheda.Text.Trim
        RecAna.Data_Emissa_Scheda = Format(dData_Emissione.Value, "dd/MM/yyyy")
        Dim xStampa As New ClaAusili.SupplyPrinter
        xStampa.Stampa_Scheda(xCopie, ListaSH, Categoria_Corrente, RecAna, RecCat, LabelMesePartenza.Text, LTipoFornitura.Text, Format(xPartenza, "yyyy"), LTotaleScheda.Text, ChFornituraNormale.Checked, If(ChStampaAnteprima.Checked, "N", "S"), Format(xPartenza, "dd/MM/yyyy"), "N", DgvDistr, "7", USR.Unita)
        For Each xMese As Date In xDaRegistrare
            ' IndexOf gives the month's first form, which picks the plan column. Under BIMESTRALE,
            ' March is form 0 and takes MM_01, May is form 1 and takes MM_02; under ANNUALE every
            ' form is 0.
            Registra_Mese(xMese, xMesi.IndexOf(xMese))
        Next
        ' Mesi_Stampati keeps every printed month, including the ones the user chose not to
        ' replace, for Button1.
        Mesi_Stampati = xMesi
        Button1.Visible = True
        Mostra_Mov_Esistente()
    End Sub

    ' One movement a card row; an aid with a plan takes that form's month of the plan.
    Private Sub Registra_Mese(ByVal xMese As Date, ByVal xForm As Integer)
        For x As Integer = 0 To DgvScheda.Rows.Count - 1
            Dim xCodice As String = DgvScheda.Item("Codice", x).Value.ToString
            Dim xQta As Decimal = CDec(Val(DgvScheda.Item("Qta", x).Value.ToString))
            For Each xR As DataGridViewRow In DgvDistr.Rows
                ' The card quantity holds unless a DgvDistr row has the same aid; then that form's
                ' MM_ column replaces it, and the last matching row wins. Only forms 0 to 23 have
                ' a column, MM_01 to MM_24.
                If xR.Cells("CodiceAusilio").Value IsNot Nothing AndAlso xR.Cells("CodiceAusilio").Value.ToString = xCodice And xForm < 24 Then xQta = CDec(Val(xR.Cells("MM_" & Format(xForm + 1, "00")).Value))
            Next
            ' A zero quantity, from the card or from the plan, records nothing for that aid in
            ' that month.
            If xQta = 0 Then Continue For
            Dim xMov As New IXVOVEX.ClasRec.cRecMovimento
            ' The key joins the code without spaces, the year and month as yyyyMM, the category
            ' and the 1-based card row. Rows 1 and 2 of the same month therefore get different
            ' keys.
            xMov.CodiceMov_Rigo = RecAna.CodiceFiscale.Replace(" ", "") & " " & Format(xMese, "yyyyMM") & " " & Categoria_Corrente & " " & (x + 1).ToString
            xMov.TipoCategoria = Categoria_Corrente
            xMov.Data = Format(dData_Emissione.Value, "dd/MM/yyyy")
            xMov.CodiceFiscaleUtente = RecAna.CodiceFiscale
            xMov.TipoFornitura = LTipoFornitura.Text
            xMov.Periodo = tPeriodi_2.Text
            ' DataMeseAnno is the first day of the month, the text that CDATE reads in
            ' ButtCalcolaUtenti. Nome_Mese has the same padded month-and-year shape as
            ' MesePartenza.
            xMov.DataMeseAnno = Format(xMese, "dd/MM/yyyy")
            xMov.Nome_Mese = UCase(Format(xMese, "MMMM")).PadRight(10) & " " & Format(xMese, "yyyy")
            xMov.Codice = xCodice
            xMov.Qta = xQta.ToString
            xMov.Valore = Format(xQta * CDec(DgvScheda.Item("PrezzoU", x).Value), "0.00")
            claIO.Insert_Movimento(xMov, USR, "7")
        Next
    End Sub

    ' Assegna Mese Partenza: the category starts again after the months issued.
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This needs a print in this session and a category that was read. The button hides after
        ' one use, although Mesi_Stampati keeps its months.
        If Mesi_Stampati.Count = 0 Or Not USR.Se_Cat_Trovata Then Exit Sub
        ' The next start is the last printed month plus one period, at least one month.
        ' TRIMESTRALE ending in October moves to January; ANNUALE ending in March moves to March a
        ' year later.
        Dim xNuovo As Date = Mesi_Stampati.Last.AddMonths(Math.Max(Mesi_Periodo(LTipoFornitura.Text), 1))
        ' The month is stored as the upper-case month name padded to 10 characters, then the year,
        ' the shape Mostra_Categoria_Scheda parses back after putting "1 " in front.
        RecCat.MesePartenza = UCase(Format(xNuovo, "MMMM")).PadRight(10) & " " & Format(xNuovo, "yyyy")
        claIO.Update_Categorie(RecCat, USR, "7", "MESE DI PARTENZA")
        LabelMesePartenza.Text = RecCat.MesePartenza
        ' Setting the date also refreshes the INSERITO! labels through dData_Mov's handler.
        dData_Mov.Value = xNuovo
        Button1.Visible = False
    End Sub

End Class
