Partial Public Class fIns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RecAus holds the aid last read and is filled again from the fields on save, so reading and
    ''' saving share one record.
    ''' </summary>
    Private RecAus As New IXVOVEX.ClasRec.cRecAusili
    ''' <summary>
    ''' Prossimo moves the focus on from the quantity boxes when Enter is pressed.
    ''' </summary>
    Private Prossimo As New ClaAusili.NextControllo

    Private Sub tCodiceFAR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tCodiceFAR.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is swallowed so the box gets no key of its own, and the code is read at once.
            e.SuppressKeyPress = True
            Leggi_Ausilio()
        ElseIf e.KeyCode = Keys.F3 Then
            Dim Valore As New FenneDor.Ris
            Dim X As New FenneDor.ClasseRicerca
            ' The search over Ausili by Descrizione fills Valore; a blank Valore1 means nothing
            ' was chosen and the form stays as it was.
            X.ApriFormRicercaDGV(USR.Cn, "Ausili", "Descrizione", "RICERCA AUSILI", Valore)
            If Valore.Valore1.Trim <> "" Then
                ' Setting the text fires tCodiceFAR_TextChanged, which empties the fields and
                ' plans before Leggi_Ausilio fills them again.
                tCodiceFAR.Text = Valore.Valore1.Trim
                Leggi_Ausilio()
            End If
        End If
    End Sub

    ' The aid into its fields, its plans into DgvDistr_INS.
    Private Sub Leggi_Ausilio()
        If tCodiceFAR.Text.Trim = "" Then Exit Sub
        RecAus.AzzeroRecordAusili(RecAus)
        RecAus.Codice = tCodiceFAR.Text.Trim
        ' On no match the fields stay empty, as TextChanged left them.
        If claIO.Select_Farmaco(RecAus, USR, "7") Then
            tDescrizioneFAR.Text = RecAus.Descrizione.Trim
            ComboUmFAR.Text = RecAus.UM.Trim
            tPzConfezioneFAR.Text = RecAus.PzConfezione.Trim
            tValoreFAR.Text = RecAus.Valore.Trim
        End If
        ' Se_Aus_Trovato, put to False on each new code, is read after the select, so the delete
        ' button shows only for a code that was found.
        ButtCancellaAusilio.Visible = USR.Se_Aus_Trovato
        ' The plans are loaded whether the aid was found or not.
        claIO.LeggoSchemaDistributivoDGV(RecAus.Codice, USR, DgvDistr_INS, "7")
    End Sub

    ' A new code: what belonged to the previous one goes.
    Private Sub tCodiceFAR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tCodiceFAR.TextChanged
        tDescrizioneFAR.Text = ""
        ComboUmFAR.Text = ""
        tPzConfezioneFAR.Text = ""
        tValoreFAR.Text = ""
        ' With the flag False, the next save inserts rather than updates.
        USR.Se_Aus_Trovato = False
        ButtCancellaAusilio.Visible = False
        USR.cDIST.Dt.Clear()
    End Sub

    Private Sub ButtNuovoAusilio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtNuovoAusilio.Click
        ' The empty code clears the form through TextChanged.
        tCodiceFAR.Text = ""
        tCodiceFAR.Focus()
    End Sub

    Private Sub ButtSalvaAusilio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtSalvaAusilio.Click
        If tCodiceFAR.Text.Trim = "" Then Exit Sub
        RecAus.Codice = tCodiceFAR.Text.Trim
        ' Only the description goes through CambiaApostrofo; the other fields go as typed.
        RecAus.Descrizione = ClaU.CambiaApostrofo(tDescrizioneFAR.Text)
        RecAus.UM = ComboUmFAR.Text
        RecAus.PzConfezione = tPzConfezioneFAR.Text
        RecAus.Valore = tValoreFAR.Text
        ' The flag chooses update or insert; after an insert that succeeds it turns True, so a
        ' second save updates the same code.
        If USR.Se_Aus_Trovato Then
            claIO.Update_Ausilio(RecAus, USR, "7")
        ElseIf claIO.Insert_Ausilio(RecAus, USR, "7") Then
            USR.Se_Aus_Trovato = True
        End If
        ButtCancellaAusilio.Visible = USR.Se_Aus_Trovato
    End Sub

    Private Sub ButtCancellaAusilio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtCancellaAusilio.Click
        Dim xCodice As String = tCodiceFAR.Text.Trim
        ' When the aid is not deleted, its plans are left alone; the result of the plans' deletion
        ' is not checked.
        If Not claIO.Cancello(xCodice, "AUSILIO " & xCodice, "Aus", USR, "7", "", "") Then Exit Sub
        claIO.Cancello(xCodice, "DISTRIBUZIONI " & xCodice, "Distr_Per_Ausilio", USR, "7", "", "")
        tCodiceFAR.Text = ""
    End Sub

    Private Sub tValoreFAR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tValoreFAR.KeyDown
        ClaU.DigitaValoreNumericoTXT(e, True, tValoreFAR.Text, False)
    End Sub

    Private Sub Qta_Seleziona(ByVal sender As Object, ByVal e As System.EventArgs) Handles tQtaTotalePrescritta.Enter, tQtaTotalePrescritta.MouseClick, tQtaPrescrittaAlMese.Enter, tQtaPrescrittaAlMese.MouseClick, txt_CF.Enter, txt_CF.MouseClick
        ' All the text is selected, so a typed value replaces the old one.
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub Qta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tQtaTotalePrescritta.KeyDown, tQtaPrescrittaAlMese.KeyDown
        ClaU.DigitaValoreNumericoTXT(e, False, CType(sender, TextBox).Text, False)
        ' Enter is swallowed and the focus moves on through Prossimo, with ButtNuovaDistr given as
        ' well.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Prossimo.ControlloSuccessivo(e, Me, CType(sender, Control), ButtNuovaDistr)
    End Sub

    ' A plan of this aid for the yearly quantity: the monthly quantity in each month until the year's is reached.
    Private Sub ButtNuovaDistr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtNuovaDistr.Click
        ' Val gives 0 for text that starts with no number, and the exit below stops there; "2.5"
        ' becomes 2.
        Dim xAnno As Integer = CInt(Val(tQtaTotalePrescritta.Text))
        Dim xMese As Integer = CInt(Val(tQtaPrescrittaAlMese.Text))
        If tCodiceFAR.Text.Trim = "" Or xAnno <= 0 Or xMese <= 0 Then Exit Sub
        ' Clear empties only rows, so the columns are missing just when no plan was ever read;
        ' they are read before the new row is made.
        If Not USR.cDIST.Dt.Columns.Contains("CodFarmaco_TQta") Then claIO.LeggoSchemaDistributivoDGV(tCodiceFAR.Text.Trim, USR, DgvDistr_INS, "7")
        Dim xR As DataRow = USR.cDIST.Dt.NewRow
        ' The key is code and yearly quantity side by side: code A1 with 30 gives "A130".
        xR("CodFarmaco_TQta") = tCodiceFAR.Text.Trim & xAnno.ToString
        xR("Codice") = tCodiceFAR.Text.Trim
        xR("TQta") = xAnno.ToString
        Dim xRimasti As Integer = xAnno
        ' With 30 a year and 4 a month: months 1 to 7 get 4, month 8 gets 2, months 9 to 24 get 0;
        ' with 100 and 4 all 24 months get 4 and 4 pieces stay out of the plan.
        For i As Integer = 1 To 24
            xR("Mese" & i) = Math.Min(xMese, xRimasti).ToString
            xRimasti -= Math.Min(xMese, xRimasti)
        Next
        USR.cDIST.Dt.Rows.Add(xR)
        ' CF: pieces a package, so the plan in packages.
        Dim xCF As Integer = CInt(Val(txt_CF.Text))
        ' CF 6 with 30 and 4 gives 5 packages a year and 0.67 a month; a CF of 0 or less leaves
        ' the label as it was.
        If xCF > 0 Then Label_Conf.Text = "CF " & xCF & ": " & xAnno & " pezzi l'anno = " & Format(xAnno / xCF, "0.##") & " confezioni, " & xMese & " pezzi al mese = " & Format(xMese / xCF, "0.##") & " confezioni"
    End Sub

    Private Sub ButtSalvaDistr_INS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtSalvaDistr_INS.Click
        ' Plans added by ButtNuovaDistr reach DistrMese only here.
        ClaU.Update_Dt_Changes(USR.cDIST, USR.Cn, "DistrMese", 1)
    End Sub

    ' Delete: the chosen plan goes, after the question.
    Private Sub DgvDistr_INS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgvDistr_INS.KeyDown
        If e.KeyCode <> Keys.Delete Or DgvDistr_INS.CurrentRow Is Nothing Then Exit Sub
        e.SuppressKeyPress = True
        ' The grid is read again only when the deletion was done.
        If claIO.Cancello(DgvDistr_INS.CurrentRow.Cells("CodFarQta").Value.ToString, "DISTRIBUZIONE", "Distr", USR, "7", "", "") Then claIO.LeggoSchemaDistributivoDGV(tCodiceFAR.Text.Trim, USR, DgvDistr_INS, "7")
    End Sub

End Class
