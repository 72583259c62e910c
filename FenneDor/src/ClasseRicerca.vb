Imports OleDb
Imports System.Data.SqlClient

Public Class ClasseRicerca

    ''' <summary>
    ''' One DataSet reused by every call to aRicercaDal_CAP_Localita_Pr.
    ''' </summary>
    Private DsCap As New DataSet

    Public Sub Disposizione()
        ' *************************
        ' * Metodo: Disposizione
        ' * Ultima modifica: 12/11/2009
        ' *************************
        Try
            DsCap.Dispose()
        Catch ex As Exception
        End Try
        ' **
    End Sub

    ''' <summary>
    ''' The result goes into Modulo.ClaRisultato. Only the first matching row is used, and Valore4
    ''' ends empty.
    ''' </summary>
    Public Sub aRicercaDal_CAP_Localita_Pr(ByVal xRicerca_Cap_Localita As String, ByVal xValoreCampoRicerca As String, ByRef xCnDitte As SqlConnection, ByRef xclaRisultato As Ris)
        '* Metodo:			aRicercaDal_CAP_Localita_Pr
        '* Scopo: 			Genera un'istruzione SQL standard e l'esegue su database standard (DITTE.mdb)
        '*            		Legge il Cap o la Localita' e la Provincia
        '* Ultima modifica: 10/11/2009
        '** Inizia qui
        If xValoreCampoRicerca.Trim = "" Then Exit Sub

        ' Clearing happens after the blank-input check, so a blank search leaves the previous
        ' result in place.
        Modulo.ClaRisultato.Valore1 = ""
        Modulo.ClaRisultato.Valore2 = ""
        Modulo.ClaRisultato.Valore3 = ""
        Modulo.ClaRisultato.Valore4 = ""
        Dim DrCap As DataRow
        Dim DtCap As DataTable
        Dim xCampoRicerca, sStringaSql As String : sStringaSql = ""
        ' 
        ' ****
        ' * Impostazione del valore del campo e della chiave
        ' * per determinare argomento WHERE dell'istruzione SQL
        ' ****
        ' 
        Select Case xRicerca_Cap_Localita
            ' The match is exact and case-sensitive. Any other key leaves the SQL empty, so
            ' execution fails into the Catch.
            Case "Cap"
                xCampoRicerca = xValoreCampoRicerca
                ' * Impostazione della chiave di ricerca municipio
                sStringaSql = "SELECT COMUNI.Cap, COMUNI.Citta, COMUNI.Pr FROM COMUNI " & _
                "WHERE COMUNI.Cap = @Valore;"
            Case "Localita"
                ' "Roma" becomes "Roma" plus 36 spaces. PadRight never shortens, so a longer name
                ' passes unchanged.
                xCampoRicerca = xValoreCampoRicerca.PadRight(40)
                ' * Impostazione della chiave di ricerca municipio
                sStringaSql = "SELECT COMUNI.Cap, COMUNI.Citta, COMUNI.Pr FROM COMUNI " & _
                "WHERE COMUNI.Citta = @Valore;"
        End Select
        Try
            '
            ' * Effettua la lettura e poi disposizione degli oggetti per la connessione a banca dati DITTE.mdb
            '
            If xCnDitte.State = ConnectionState.Closed Then xCnDitte.Open()
            Dim CmdCap As New SqlCommand(sStringaSql, xCnDitte)
            ' If() turns an unset xCampoRicerca (no Case matched) into an empty string.
            CmdCap.Parameters.AddWithValue("@Valore", If(xCampoRicerca, ""))
            Dim DaBanc As New SqlDataAdapter(CmdCap)
            ' Clearing first keeps rows from an earlier search out of this result.
            DsCap.Clear()
            DaBanc.Fill(DsCap, "COMUNI")
            DaBanc.Dispose()
            CmdCap.Dispose()
        Catch ex As Exception
            ' On failure the Valore fields stay empty, as cleared above.
            DsCap.Dispose()
            xCnDitte.Close()
            MsgBox("Lettura Comuni fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
            Exit Sub
        End Try
        ' * Esce se non esistono righe
        If DsCap.Tables("COMUNI").Rows.Count <= 0 Then DsCap.Dispose() : xCnDitte.Close() : Exit Sub
        '
        DtCap = DsCap.Tables("COMUNI")
        ' When one Cap covers several towns, only the first row returned is taken.
        DrCap = DtCap.Rows(0)
        '
        ' * Risultato trovato
        '
        Modulo.ClaRisultato.Valore1 = DrCap("Cap").ToString
        Modulo.ClaRisultato.Valore2 = DrCap("Citta").ToString
        Modulo.ClaRisultato.Valore3 = DrCap("Pr").ToString
        DtCap.Dispose()
        DsCap.Dispose()
        xCnDitte.Close()
        '
        ' 
        ' * Fine del metodo, ritorno a codice chiamante
        ' 
    End Sub
    '****************************************************************
    ' Metodo     : ApriFormRicercaDG
    ' Modulo     : ClasseRicerca
    ' Ultima modifica: 06/11/2009
    '****************************************************************
    Public Sub ApriFormRicercaDG(ByRef cCn As OleDbConnection, ByVal cNomeTabella As String, ByVal cCampoRicerca As String, ByVal cTitoloForm As String, ByRef ClaRisultatoPasso As Ris)
        ' **********
        ' * Codice di inzializzazione per esegire la finestra
        ' * di ricerca a griglia
        ' **********
        Modulo.User.Cn = cCn
        ' Ris is a class, so the clearing below empties the caller's own object too.
        Modulo.ClaRisultato = ClaRisultatoPasso
        '
        '* Determinazione della tabella estratta
        Modulo.NomeTabella = cNomeTabella
        '
        '
        '* Impostazione campo su cui avviene la ricerca
        Modulo.CampoRicerca = cCampoRicerca
        '
        '* Titolo della finestra
        Modulo.TitoloForm = Space(5) & cTitoloForm
        '
        '* Inizializzazione del risultato
        Modulo.ClaRisultato.Valore1 = ""
        Modulo.ClaRisultato.Valore2 = ""
        Modulo.ClaRisultato.Valore3 = ""
        Modulo.ClaRisultato.Valore4 = ""
        Try
            '* Codice eseguito all'apertura della form
            '* Nulla di specifico
        Catch ex As Exception
            MsgBox("Impossibile effettuare la ricerca!", MsgBoxStyle.Critical, "Errore")
        End Try
        ' 
    End Sub


    ''' <summary>
    ''' ShowDialog blocks until the form closes.
    ''' </summary>
    Public Sub Apri_Form_Video_Mov(ByRef xUser_Passo As IXVOVEX.ClaUtili.cUser)
        Modulo.User = xUser_Passo
        '
        Dim xFrmCont As New Mov
        xFrmCont.ShowDialog()
        xFrmCont.Dispose()
    End Sub


    Public Sub ApriFormRicercaDGV(ByRef xCn As OleDbConnection, ByVal xNomeTabella As String, ByVal xCampoRicerca As String, ByVal xTitoloForm As String, ByRef xClaRitorno As Ris)
        Modulo.ClaRisultato = xClaRitorno
        Modulo.User.Cn = xCn
        Modulo.NomeTabella = xNomeTabella
        Modulo.CampoRicerca = xCampoRicerca
        ' Each title is indented by five spaces.
        Modulo.TitoloForm = Space(5) & xTitoloForm

        Dim FrRcVerb As New RicercaConti
        FrRcVerb.ShowDialog()
        FrRcVerb.Dispose()

        ' The caller's object is the same instance, so it keeps the Valore fields the form set.
        ' These three fields come back empty.
        Modulo.ClaRisultato.CodiceContoSelezione = ""
        Modulo.ClaRisultato.TitoloForm = ""
        Modulo.ClaRisultato.Conto_Sottoc = ""
    End Sub


    ''' <summary>
    ''' Any exception while the dialog runs is discarded, and the caller gets no signal of it.
    ''' </summary>
    Public Sub Apri_Form_Controllo_Anagrafiche(ByRef xCn_Dati As OleDbConnection, ByRef xCn_Comune As OleDbConnection)
        Modulo.User.Cn = xCn_Dati
        Modulo.User.CnCL = xCn_Comune
        '
        Dim xFrmCont As New Ana_Comune_Dati
        Try
            xFrmCont.ShowDialog()
        Catch ex As Exception
        End Try
        xFrmCont.Dispose()
    End Sub

    Public Sub Apri_Form_Controllo_Statistica(ByRef xUser_Passo As IXVOVEX.ClaUtili.cUser)
        Modulo.User = xUser_Passo
        '
        Dim xFrmCont As New Statistica
        xFrmCont.ShowDialog()
        xFrmCont.Dispose()
    End Sub

    ''' <summary>
    ''' Same steps as Apri_Form_Video_Mov.
    ''' </summary>
    Public Sub Apri_Form_Controllo_Mov(ByRef xUser_Passo As IXVOVEX.ClaUtili.cUser)
        Modulo.User = xUser_Passo
        '
        Dim xFrmCont As New Mov
        xFrmCont.ShowDialog()
        xFrmCont.Dispose()
    End Sub
End Class
