' Prepares the tCodiceFiscale form on load and releases its data on disposal. It also handles
' keyboard input in the tCodiceFiscale box. Load builds USR, prepares it through ClaP.Pre_Cns,
' points USR.fbase at the form, then sets dates, table names and panels. The event handlers reuse
' USR afterwards. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Partial Public Class fIns
    Inherits System.Windows.Forms.Form

    Private Sub fIns_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Releases the shared adapters and tables before disposing USR.
        claIO.ClaIO_Disponi_all_DaDt()
        USR.Disposizione(USR)
    End Sub
    Private Sub fIns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        USR = New IXVOVEX.ClaUtili.cUser
        Dim xClaP As New IXVOVEX.ClaP
        xClaP.Pre_Cns(USR)

        USR.fbase = Me
        Assegna_Date_Da_a()
        Assegna_Nomi_Tab()
        Avvisa_Demo_Inscadenza()
        Inizia()
    End Sub
    Private Sub Assegna_Nomi_Tab()

        ' Names the DataTable held by each of USR's five collections.
        USR.cANA.Dt.TableName = "Anagrafiche"
        USR.cAUS.Dt.TableName = "Ausili"
        USR.cMOV.Dt.TableName = "Movimenti"
        USR.cCAT.Dt.TableName = "Categorie"
        USR.cDIST.Dt.TableName = "DistrMese"


    End Sub
    Private Sub Assegna_Date_Da_a()

        ' If the current year is Y, the range runs from 1 January of Y-1 to 31 December of Y+1.
        dDataDa.Value = CDate("01/01/" & CStr(Year(Date.Now) - 1))
        dDataA.Value = CDate("31/12/" & CStr(Year(Date.Now) + 1))

    End Sub
    Private Sub Avvisa_Demo_Inscadenza()

    End Sub
    Private Sub Inizia()
        ' Clears the registry fields, resets the counter and shows the base panel before sizing
        ' the panels and focusing Tc.
        AzzeraTxt_Anagrafica(True, True)
        Assegna_Ora()
        USR.Conta = 0
        PanelBase.Visible = True

        Dim X As New ClaVideo
        Call X.ImpostaDataOdierna(dData_Mov, dData_Emissione, dDataScomparso, LabelMesePartenza)
        Call X.VideoGrandezzaPannelli(PanelBase, PanelUtente, PanelSchedaUtente, PanelAusili, PanelTotali)
        Call ClaU.ListaInizioFornitura(ComboInizioFornitura)

        Call X.Dimensiona_Pannelli(Panel_INC, DgvTotFarmaco, DgvMov, PanelCons_Utenti, Lista_Mov)
        Tc.Focus()
    End Sub

    Private Sub tCodiceFiscale_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tCodiceFiscale.Enter
        tCodiceFiscale.Text = tCodiceFiscale.Text.Trim()
        Fine_Load_Nominatico(False)
    End Sub
    Private Sub tCodiceFiscale_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tCodiceFiscale.MouseClick
        tCodiceFiscale.Text = tCodiceFiscale.Text.Trim()

    End Sub
    Private Sub tCodiceFiscale_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tCodiceFiscale.TextChanged
        ' Only a trimmed length of exactly 16 or 0 resets the field state, so a 15-character entry
        ' does nothing here.
        If tCodiceFiscale.Text.Trim.Length = 16 Or tCodiceFiscale.Text.Trim.Length = 0 Then Codice_Fiscale_Azzera()
    End Sub
    Private Sub tCodiceFiscale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tCodiceFiscale.KeyDown

        If e.KeyCode = Keys.F7 Then
            tCodiceFiscale.Text = USR.Incolla
        ElseIf e.KeyCode = Keys.Enter Then
            ' Stops Enter from reaching the text box as a keystroke.
            e.SuppressKeyPress = True
            NonFareValidate = True
            Validate_CodiceFiscale()
        ElseIf e.KeyCode = Keys.F3 Then
            Dim Valore As New FenneDor.Ris
            Dim X As New FenneDor.ClasseRicerca
            X.ApriFormRicercaDGV(USR.Cn, "Anagrafiche", "Descrizione", "RICERCA ANAGRAFICHE", Valore)
            ' A blank Valore3 means nothing was chosen, so the box keeps its text. Otherwise
            ' spaces are stripped before validation.
            If Valore.Valore3.Trim <> "" Then
                tCodiceFiscale.Text = Valore.Valore3.Replace(" ", "")
                NonFareValidate = True
                Validate_CodiceFiscale()
            End If
        ElseIf e.KeyValue <> Keys.Delete And e.KeyValue <> Keys.Cancel And e.KeyValue <> Keys.Back And e.KeyValue <> Keys.Up And e.KeyValue <> Keys.Down Then
            ClaU.ControlloDigitazioneCodiceFiscale(e, tCodiceFiscale.Text, False)

        End If

    End Sub


End Class
