' Computes the counts shown on the statistics form and writes each result into its label. Most
' counts run a query through ClaU against the connection held by User. Pre_Calcola_Per_Categorie
' first counts the distinct people-and-category pairs in the chosen date range, then does the same
' for each category while advancing the progress bar. The Categorie queries match a category as
' the trailing part of CodiceFiscaleCategoria, and the join treats its first 20 characters as the
' CodiceFiscale.
Imports System.IO

Partial Public Class Statistica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the count as text, so the caller can put it straight into a label. If the database
    ''' cannot be opened, or the query fails after the error message, the result is "0".
    ''' </summary>
    Private Function Utenti_Mese_Partenza(ByVal xCategoria As String, ByVal xMeseAnno As String) As String
        'La funzione conta se, per la categoria e per il mese-anno passato, ci sono utenti che partivano
        'Li legge in categorie
        Dim Sel As String = ""
        Sel = "SELECT COUNT(CodiceFiscaleCategoria) as Res FROM Categorie WHERE CodiceFiscaleCategoria LIKE ? AND MesePartenza LIKE ?;"
        Dim Conto As Integer = 0
        If User.Apri_DB(User.Cn, "Categorie") = False Then Return Conto.ToString
        Try
            CMD = New OleDb.OleDbCommand(Sel, User.Cn)
            ' The leading wildcard makes this a suffix match on the category part of the combined
            ' key.
            CMD.Parameters.AddWithValue("@Categoria", "%" & xCategoria)
            ' A Nothing month becomes an empty pattern instead of a null parameter.
            CMD.Parameters.AddWithValue("@MeseAnno", If(xMeseAnno, ""))
            Conto = CMD.ExecuteScalar
        Catch ex As Exception
            MsgBox("Lettura fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
        Return Conto.ToString
    End Function

    ''' <summary>
    ''' Makes non-zero counts stand out and fades zeros. For example, "12" turns black, while "0"
    ''' turns WhiteSmoke.
    ''' </summary>
    Private Sub Evidenzia_Numeri_Colorando(ByRef xL As Label)
        Dim ris As Integer = 0
        Try
            ' If the text is not numeric, the conversion throws and ris stays 0, so the label is
            ' faded.
            ris = xL.Text
        Catch ex As Exception

        End Try
        If ris > 0 Then
            xL.ForeColor = Color.Black
        Else
            xL.ForeColor = Color.WhiteSmoke
        End If
        xL.Refresh()
    End Sub

    Private Sub Calcola_Tot_Mov()
        'Calcola il totale dei movimenti
        Dim SelStr As String = ""
        SelStr = "SELECT COUNT(Codice) AS Numero FROM Movimenti;"
        Label_Tot_MovV.Text = ClaU.Leggo_SQL_Int(User, SelStr)
        Me.Label_Tot_MovV.Refresh()
    End Sub

    Private Sub Calcolo_Tot_Ut_Cat()
        'Questa procedura conta quanti utenti ci sono ed i deceduti
        Dim SelStr As String = ""
        SelStr = "SELECT COUNT(CodiceFiscale) AS Numero FROM Anagrafiche WHERE Scomparso = 'False';"
        Me.LabelTotaleUtenti.Text = ClaU.Leggo_SQL_Int(User, SelStr)
        SelStr = "SELECT COUNT(CodiceFiscale) AS Numero FROM Anagrafiche WHERE Scomparso = 'True';"
        Me.Label_Utenti_Deceduti.Text = ClaU.Leggo_SQL_Int(User, SelStr)
        SelStr = "SELECT COUNT(CodiceFiscaleCategoria) AS Numero FROM Categorie;"
        Me.Label_Tot_Categorie.Text = ClaU.Leggo_SQL_Int(User, SelStr)
    End Sub


    ''' <summary>
    ''' Counts people flagged Scomparso = 'True' whose category row ends with xCategoria. The first
    ''' 20 characters of CodiceFiscaleCategoria are joined to Anagrafiche.CodiceFiscale.
    ''' </summary>
    Private Sub Calcolo_Scomparso_Per_Categoria(ByVal xCategoria As String, ByRef xLabel As Label)
        'Questa procedura calcola quanti utenti è comparso per categoria
        Dim xSel As String = ""
        xSel = "SELECT COUNT(Anagrafiche.Scomparso) AS RIS " &
            "FROM (Anagrafiche INNER JOIN Categorie ON Anagrafiche.CodiceFiscale = LEFT(Categorie.CodiceFiscaleCategoria, 20))" &
            "WHERE (Anagrafiche.Scomparso = 'True') AND (Categorie.CodiceFiscaleCategoria LIKE '%" & Replace(xCategoria, "'", "''") & "');"
        xLabel.Text = ClaU.Leggo_SQL_Int(User, xSel)

    End Sub

    Private Sub Pre_Elenco_Scomparsi()
        'controlla se esiste la cartella,, se no la crea.. poi crea il file di testo
        If Directory.Exists(User.Unita & "FileDiTesto") = False Then Directory.CreateDirectory(User.Unita & "FileDiTesto")
        Dim Cm As New IXVOVEX.Elencos
        Cm.Crea_Elenco_Scomparsi_Txt("ELENCO SCOMPARSI ", User.Unita & "FileDiTesto\Elenco Scomparsi.txt", User, "7")
    End Sub

    Private Sub Button_Elenco_Scomparsi_Click(sender As System.Object, e As System.EventArgs) Handles Button_Elenco_Scomparsi.Click
        ' The button is disabled while the list is written and re-enabled afterwards.
        Button_Elenco_Scomparsi.Enabled = False
        Pre_Elenco_Scomparsi()
        Button_Elenco_Scomparsi.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Pre_Calcola_Per_Categorie()
    End Sub

    ''' <summary>
    ''' Runs synchronously, so the form calls Refresh on each control to repaint before the next
    ''' query. The progress values are fixed milestones, not measured work.
    ''' </summary>
    Private Sub Pre_Calcola_Per_Categorie()
        'Altra ipotesi di procedura
        'Cerca il numero totale degli utenti che nerl periodo sono transitati in ogni singolo ufficio

        AvanzaProgBar(ProgBar1, 5)
        Calcola_utenti_periodo()

        AvanzaProgBar(ProgBar1, 10)
        Calcola_Utenti_in_Uff_Cat(R_Diabetici.Text, Label_Diabetici_uff)

        AvanzaProgBar(ProgBar1, 20)
        Calcola_Utenti_in_Uff_Cat(R_MaterialeDiMedicazione.Text, Label_MeterialeMedicazione_uff)

        AvanzaProgBar(ProgBar1, 30)
        Calcola_Utenti_in_Uff_Cat(R_IRC_Non_Dializzati.Text, Label_IRC_NO_uff)

        AvanzaProgBar(ProgBar1, 35)
        Calcola_Utenti_in_Uff_Cat(R_IRC_Dializzati.Text, Label_IRC_Dializ_uff)

        AvanzaProgBar(ProgBar1, 45)
        Calcola_Utenti_in_Uff_Cat(R_MorboCeliaco.Text, Label_Morbo_uff)

        AvanzaProgBar(ProgBar1, 55)
        Calcola_Utenti_in_Uff_Cat(R_Talassemici.Text, Label_Talassemici_uff)

        AvanzaProgBar(ProgBar1, 60)
        Calcola_Utenti_in_Uff_Cat(R_MalattiaMetabolica.Text, Label_Metabolica_uff)

        AvanzaProgBar(ProgBar1, 70)
        Calcola_Utenti_in_Uff_Cat(R_Incontinenti.Text, Label_Incontinenti_uff)

        AvanzaProgBar(ProgBar1, 85)
        Calcola_Utenti_in_Uff_Cat(R_Cateteri_Stomie.Text, Label_Cateteri_uff)

        AvanzaProgBar(ProgBar1, 100)
    End Sub

    Private Sub AvanzaProgBar(ByRef xProgBar As ProgressBar, ByVal xvalore As Integer)
        xProgBar.Value = xvalore
        xProgBar.Refresh()
    End Sub

    Private Sub Calcola_utenti_periodo()
        User.cMouse("W")
        Dim Sel As String = ""
        ' DISTINCT on the concatenation of fiscal code and category counts one person once per
        ' category, however many movements they have. Rows with an empty or "-" code or category
        ' are excluded.
        Sel = "SELECT DISTINCT (CodiceFiscale & TipoCategoria) AS RES FROM Movimenti " & _
              "WHERE ( " & _
              "CDATE(Data) >= CDATE('" & Mid(dDataDa.Value.ToString, 1, 10) & "') AND CDATE(Data) <= CDATE('" & Mid(dDataA.Value.ToString, 1, 10) & "') " & _
              ") " & _
              "AND (CodiceFiscale <> '' AND CodiceFiscale <> '-' " & _
              "AND TipoCategoria <> '' AND TipoCategoria <> '-');"
        Label_Ut_Rinnovo.Text = ClaU.Leggo_SQL_nRowInt_Dt(User, Sel)
        Label_Ut_Rinnovo.Refresh()
        User.cMouse("D")
    End Sub

    Private Sub Calcola_Utenti_in_Uff_Cat(ByVal xCat As String, ByRef xLCat As Label)
        'Calcola gli utenti transitati in ogni ufficio
        User.cMouse("W")
        ' The full category labels are cut to prefixes that the LIKE pattern below completes with
        ' "%". For example, "I.R.C. DIALIZZATI" becomes "I.R.C. DIA%". Names not listed here are
        ' used unchanged as the prefix.
        If xCat = "DIABETICI" Then xCat = "DIABETIC"
        If xCat = "I.R.C. NON DIALIZZATI" Then xCat = "I.R.C. NON DIA"
        If xCat = "I.R.C. DIALIZZATI" Then xCat = "I.R.C. DIA"
        If xCat = "INCONTINENTI" Then xCat = "INCONTINENT"
        If xCat = "TALASSEMICI" Then xCat = "TALASSEMIC"
        If xCat = "CATETERI E STOMIE" Then xCat = "CATETERI"
        Dim Sel As String = ""
        ' Unlike the period total, this query has no filter for empty or "-" codes. Only the
        ' TipoCategoria prefix and the date range restrict it.
        Sel = "SELECT DISTINCT(CodiceFiscale & TipoCategoria) AS RES FROM Movimenti " & _
              "WHERE (CDATE(Data) >= CDATE('" & Mid(dDataDa.Value.ToString, 1, 10) & "')) AND (CDATE(Data) <= CDATE('" & Mid(dDataA.Value.ToString, 1, 10) & "')) " & _
              "AND (TipoCategoria LIKE '" & Replace(xCat, "'", "''") & "%');"
        xLCat.Text = ClaU.Leggo_SQL_nRowInt_Dt(User, Sel)
        xLCat.Refresh()
        User.cMouse("D")
    End Sub

End Class
