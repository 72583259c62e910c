Imports OleDb

''' <summary>
''' Keeps no connection of its own: every database call goes through the cUser argument, so one cIO
''' instance can serve whatever user object is handed to it.
''' </summary>
Public Class cIO
    ''' <summary>
    ''' c_SH holds the sheet rows read by Carica_Scheda_Esistente; c_Distr, filled inside that
    ''' method's row loop by LeggoSeIlFarmacoHaSchemaDistributivo, is a separate holder, so the
    ''' outer loop's rows are never replaced while it is still walking them.
    ''' </summary>
    Private c_SH As New Cla_DaDt
    Private c_Distr As New Cla_DaDt
    ''' <summary>
    ''' Used only by Se_Esiste_LaScheda_RigoUltimo to collect the distinct sheet names that contain
    ''' one code-and-quantity pair.
    ''' </summary>
    Private c_Scheda As New Cla_DaDt
    ''' <summary>
    ''' Used by Se_Esiste_LaScheda_Righi, which reads into it once per grid row and then counts the
    ''' names it holds.
    ''' </summary>
    Private c_Nomi_Schede As New Cla_DaDt
    ''' <summary>
    ''' Used by CaricaSchedaEsiste_Lista, which both Se_Esiste methods call while walking names they
    ''' have already copied out of their own holders.
    ''' </summary>
    Private c_Scheda_Esiste As New Cla_DaDt
    ''' <summary>
    ''' Used by the listing branch of Cancella_Movimenti_Scomparso to read the movements from the
    ''' cutoff date on.
    ''' </summary>
    Private c_Mov As New Cla_DaDt

    ''' <summary>
    ''' Passes each of the six class-level holders to its own DDisponi; the holders on xUSR (cANA,
    ''' cCOMU, cCAT, cAUS, cDIST, cMOV) are not touched here.
    ''' </summary>
    Sub ClaIO_Disponi_all_DaDt()
        c_SH.DDisponi(c_SH)
        c_Distr.DDisponi(c_Distr)
        c_Scheda.DDisponi(c_Scheda)
        c_Nomi_Schede.DDisponi(c_Nomi_Schede)
        c_Scheda_Esiste.DDisponi(c_Scheda_Esiste)
        c_Mov.DDisponi(c_Mov)
    End Sub
    ''' <summary>
    ''' Gate at the top of most methods: any xCCC other than exactly "7", Nothing included, returns
    ''' True and the caller quits with False, "" or no action. Internal calls pass the literal "7",
    ''' so nested helpers pass the gate whenever their caller did.
    ''' </summary>
    Private Function Uscita(ByVal xCCC) As Boolean
        If xCCC <> "7" Then Return True
        Return False
    End Function
    ''' <summary>
    ''' OleDb binds parameters by position, not by name, so the values must arrive in exactly the
    ''' order of the ? markers in the statement; "?" is only a placeholder name. Nothing becomes ""
    ''' so a missing field still fills its slot, and every value is bound as a string, leaving
    ''' conversion to the database.
    ''' </summary>
    Private Sub AggiungiParametri(ByVal xCmd As OleDbCommand, ByVal ParamArray xValori() As String)
        For Each xValore As String In xValori
            xCmd.Parameters.AddWithValue("?", If(xValore Is Nothing, "", xValore))
        Next
    End Sub

    ''' <summary>
    ''' Adds one Anagrafiche row from the record's 29 fields and, on success, sets
    ''' xUSR.Se_Ana_Trovata so later code treats the person as stored. Returns False when gated,
    ''' when the database cannot be opened, or when the insert throws.
    ''' </summary>
    Public Function Insert_Anagrafica(ByRef xRecAna As ClasRec.cRecANA, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim SQLStringa As String = ""
        ' The column order here (NatoA before NatoIL, CodiceFiscale seventh) differs from the
        ' UPDATE in Update_Anagrafica, so each value list follows its own statement's order and
        ' cannot be copied between them.
        SQLStringa = "INSERT INTO Anagrafiche (nAutorizzazione, Scomparso, DataScomparso, Nominativo, NatoA, NatoIL, CodiceFiscale, Sesso, IndirizzoN, ResidenteIN, Nota, Nota2, Telefono, nFater, nSesat, AltroNomeDestinazione, IndirizzoLocalita, NotaConsegna, TelConsegna, DataPrimaFornitura, DataVariaFornitura, DataVariaIndirizzo, DataValiditaSospensione, DataRiattivaFornitura, DataPrimaFornitura_sesat, DataVariaFornitura_sesat, DataVariaIndirizzo_sesat, DataValiditaSospensione_sesat, DataRiattivaFornitura_sesat) " & _
                    "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                            "?, ?, ?, ?, ?, ?, ?, ?, ?);"
        ' Set before Apri_DB so that the Exit Function on a failed open returns False.
        Insert_Anagrafica = False
        If xUSR.Apri_DB(xUSR.Cn, "Anagrafiche") = False Then Exit Function
        Try
            xUSR.CMD = New OleDbCommand(SQLStringa, xUSR.Cn)
            ' PadRight(1) turns an empty field into a single space and leaves longer text alone,
            ' e.g. "" becomes " " and "ROMA" stays "ROMA". DataScomparso, NatoIL and CodiceFiscale
            ' are passed unpadded, so they can reach the table as empty strings. A field that is
            ' Nothing makes PadRight throw inside the Try, and the insert is then reported as
            ' failed.
            AggiungiParametri(xUSR.CMD, _
                xRecAna.nAutorizzazione.PadRight(1), _
                xRecAna.Scomparso.PadRight(1), _
                xRecAna.DataScomparso, _
                xRecAna.Nominativo.PadRight(1), _
                xRecAna.NatoA.PadRight(1), _
                xRecAna.NatoIL, _
                xRecAna.CodiceFiscale, _
                xRecAna.Sesso.PadRight(1), _
                xRecAna.IndirizzoN.PadRight(1), _
                xRecAna.ResidenteIN.PadRight(1), _
                xRecAna.Nota.PadRight(1), _
                xRecAna.Nota2.PadRight(1), _
                xRecAna.Telefono.PadRight(1), _
                xRecAna.nFater.PadRight(1), _
                xRecAna.nSesat.PadRight(1), _
                xRecAna.AltroNomeDestinazione.PadRight(1), _
                xRecAna.IndirizzoLocalita.PadRight(1), _
                xRecAna.NotaConsegna.PadRight(1), _
                xRecAna.TelConsegna.PadRight(1), _
                xRecAna.DataPrimaFornitura.PadRight(1), _
                xRecAna.DataVariaFornitura.PadRight(1), _
                xRecAna.DataVariaIndirizzo.PadRight(1), _
                xRecAna.DataValiditaSospensione.PadRight(1), _
                xRecAna.DataRiattivaFornitura.PadRight(1), _
                xRecAna.DataPrimaFornitura_sesat.PadRight(1), _
                xRecAna.DataVariaFornitura_sesat.PadRight(1), _
                xRecAna.DataVariaIndirizzo_sesat.PadRight(1), _
                xRecAna.DataValiditaSospensione_sesat.PadRight(1), _
                xRecAna.DataRiattivaFornitura_sesat.PadRight(1))
            xUSR.CMD.ExecuteNonQuery()
            xUSR.Se_Ana_Trovata = True
            Insert_Anagrafica = True
            MsgBox("ANAGRAFICA REGISTRATA!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            MsgBox("Registrazione Anagrafica fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Function
    ''' <summary>
    ''' Looks up a person by the record's CodiceFiscale exactly as given, spaces kept, and copies
    ''' the first matching row into xRecAna with each value trimmed. Returns True only when a row
    ''' was found; on any other path xRecAna keeps its previous values.
    ''' </summary>
    Public Function Select_Anagrafica(ByRef xRecAna As ClasRec.cRecANA, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim SqlStringa As String = ""
        SqlStringa = "SELECT nAutorizzazione, Scomparso, DataScomparso, Nominativo, Sesso, NatoIL, NatoA, IndirizzoN, ResidenteIN, Nota, Nota2, Telefono, nFater, nSesat, AltroNomeDestinazione, IndirizzoLocalita, NotaConsegna, TelConsegna, DataPrimaFornitura, DataVariaFornitura, DataVariaIndirizzo, DataValiditaSospensione, DataRiattivaFornitura, DataPrimaFornitura_sesat, DataVariaFornitura_sesat, DataVariaIndirizzo_sesat, DataValiditaSospensione_sesat, DataRiattivaFornitura_sesat FROM Anagrafiche WHERE CodiceFiscale = ?;"
        ' Cleared before the read so that every early exit leaves the flag False rather than
        ' whatever a previous lookup set.
        xUSR.Se_Ana_Trovata = False
        If xUSR.Read_DTT_01(xUSR.cANA, xUSR.Cn, SqlStringa, 1, "Anagrafiche", xRecAna.CodiceFiscale) = 0 Then   ' errore o nessun rigo
            Select_Anagrafica = False
            Exit Function
        End If

        ' Checked apart from the 0 result so that a read returning an empty table also ends as not
        ' found.
        If xUSR.cANA.Dt.Rows.Count < 1 Then
            Select_Anagrafica = False
            Exit Function
        End If
        xUSR.Se_Ana_Trovata = True
        ' Only the first row is used; further rows with the same CodiceFiscale are ignored.
        xUSR.cANA.Dro = xUSR.cANA.Dt.Rows(0)

        ' CodiceFiscale is not among the copied fields, so the key the caller searched with stays
        ' in the record unchanged.
        xRecAna.nAutorizzazione = xUSR.cANA.Dro("nAutorizzazione").ToString.Trim
        xRecAna.Scomparso = xUSR.cANA.Dro("Scomparso").ToString.Trim
        xRecAna.DataScomparso = xUSR.cANA.Dro("DataScomparso").ToString.Trim
        xRecAna.Nominativo = xUSR.cANA.Dro("Nominativo").ToString.Trim
        xRecAna.NatoA = xUSR.cANA.Dro("NatoA").ToString.Trim
        xRecAna.NatoIL = xUSR.cANA.Dro("NatoIL").ToString.Trim
        xRecAna.Sesso = xUSR.cANA.Dro("Sesso").ToString.Trim
        xRecAna.IndirizzoN = xUSR.cANA.Dro("IndirizzoN").ToString.Trim
        xRecAna.ResidenteIN = xUSR.cANA.Dro("ResidenteIN").ToString.Trim
        xRecAna.Nota = xUSR.cANA.Dro("Nota").ToString.Trim
        xRecAna.Nota2 = xUSR.cANA.Dro("Nota2").ToString.Trim
        xRecAna.Telefono = xUSR.cANA.Dro("Telefono").ToString.Trim
        xRecAna.nFater = xUSR.cANA.Dro("nFater").ToString.Trim
        xRecAna.nSesat = xUSR.cANA.Dro("nSesat").ToString.Trim
        xRecAna.AltroNomeDestinazione = xUSR.cANA.Dro("AltroNomeDestinazione").ToString.Trim
        xRecAna.IndirizzoLocalita = xUSR.cANA.Dro("IndirizzoLocalita").ToString.Trim
        xRecAna.NotaConsegna = xUSR.cANA.Dro("NotaConsegna").ToString.Trim
        xRecAna.TelConsegna = xUSR.cANA.Dro("TelConsegna").ToString.Trim
        xRecAna.DataPrimaFornitura = xUSR.cANA.Dro("DataPrimaFornitura").ToString.Trim
        xRecAna.DataVariaFornitura = xUSR.cANA.Dro("DataVariaFornitura").ToString.Trim
        xRecAna.DataVariaIndirizzo = xUSR.cANA.Dro("DataVariaIndirizzo").ToString.Trim
        xRecAna.DataValiditaSospensione = xUSR.cANA.Dro("DataValiditaSospensione").ToString.Trim
        xRecAna.DataRiattivaFornitura = xUSR.cANA.Dro("DataRiattivaFornitura").ToString.Trim
        xRecAna.DataPrimaFornitura_sesat = xUSR.cANA.Dro("DataPrimaFornitura_sesat").ToString.Trim
        xRecAna.DataVariaFornitura_sesat = xUSR.cANA.Dro("DataVariaFornitura_sesat").ToString.Trim
        xRecAna.DataVariaIndirizzo_sesat = xUSR.cANA.Dro("DataVariaIndirizzo_sesat").ToString.Trim
        xRecAna.DataValiditaSospensione_sesat = xUSR.cANA.Dro("DataValiditaSospensione_sesat").ToString.Trim
        xRecAna.DataRiattivaFornitura_sesat = xUSR.cANA.Dro("DataRiattivaFornitura_sesat").ToString.Trim
        ' cANA is passed to DDisponi only on the found path; the not-found exits above skip this
        ' call.
        xUSR.cANA.DDisponi(xUSR.cANA)
        Select_Anagrafica = xUSR.Se_Ana_Trovata
    End Function

    ''' <summary>
    ''' Compares the record with the matching AnagraficheCL row. A differing birth date or
    ''' birthplace is offered to the user one at a time and copied into xRec_Ana only on Yes. A
    ''' differing residence or address is only shown on the two labels and never written to the
    ''' record. Nothing is written to the database here, so accepted changes live only in xRec_Ana
    ''' until a later save such as Update_Anagrafica.
    ''' </summary>
    Public Sub Controllo_Cambio_Dati(ByRef xRec_Ana As ClasRec.cRecANA, ByRef xUSR As ClaUtili.cUser, ByRef xU As ClaUtili, ByVal xCCC As String, ByRef xLabel_Indirizzo_comune As Label, ByRef xLabel_Residenza_Comune As Label)
        ' 19-03-2020

        If Uscita(xCCC) Then Exit Sub

        ' Spaces are stripped before the lookup, e.g. "AB 12 C" becomes "AB12C", so AnagraficheCL
        ' is searched with the compact form even if the record holds spaces.
        Dim xTRV As String = xRec_Ana.CodiceFiscale.Replace(" ", "")
        Dim xSt As String
        Dim xis As Integer

        Dim DatoComune As String
        Dim xCambioIO As Boolean = False


        xUSR.Sql2 = "SELECT Nominativo, Sesso, NatoIL, NatoA, Localita, Indirizzo FROM AnagraficheCL WHERE CodiceFiscale = ?;"

        ' Reads through xUSR.CnCL rather than xUSR.Cn, into the same cCOMU holder that
        ' Select_AnagraficaFileCL uses, and no Apri_DB call is made for it here.
        If xUSR.Read_DTT_01(xUSR.cCOMU, xUSR.CnCL, xUSR.Sql2, 1, "Anagrafiche Comune", xTRV) = 0 Then Exit Sub ' errore o nessun rigo
        If xUSR.cCOMU.Dt.Rows.Count < 1 Then Exit Sub

        xCambioIO = True

        xis = 0

        xUSR.cCOMU.Dro = xUSR.cCOMU.Dt.Rows(0)
        DatoComune = ""

        ' The SELECT names the column NatoIL while this reads "NatoIl"; the lookup still resolves
        ' because DataRow column names fall back to a case-insensitive match when no exact match
        ' exists.
        DatoComune = xUSR.cCOMU.Dro("NatoIl").ToString.Trim
        ' Only the table side is trimmed, so a record value with leading or trailing spaces counts
        ' as different and triggers the question.
        If xRec_Ana.NatoIL <> DatoComune Then
            xSt = "DATA DI NASCITA" & vbCr & vbCr & "COMUNE     " & DatoComune & vbCr & "ANAGRAFICA " & xRec_Ana.NatoIL & vbCr & vbCr & "VUOI RIASSEGNARE?"
            xis = MsgBox(xSt, MsgBoxStyle.YesNo, "Scelta")
            If xis = MsgBoxResult.Yes Then
                xRec_Ana.NatoIL = DatoComune
            End If
        End If

        DatoComune = xUSR.cCOMU.Dro("NatoA").ToString.Trim
        ' Birthplace, residence and address pass through xU.CambiaApostrofo before comparing, so
        ' the record is compared against the converted text; the birth date is compared as read.
        DatoComune = xU.CambiaApostrofo(DatoComune)
        If xRec_Ana.NatoA <> DatoComune Then
            xSt = "NATO A" & vbCr & vbCr & "COMUNE     " & DatoComune & vbCr & "ANAGRAFICA " & xRec_Ana.NatoA & vbCr & vbCr & "VUOI RIASSEGNARE?"
            xis = MsgBox(xSt, MsgBoxStyle.YesNo, "Scelta")
            If xis = MsgBoxResult.Yes Then
                xRec_Ana.NatoA = DatoComune
            End If
        End If

        DatoComune = xUSR.cCOMU.Dro("Localita").ToString.Trim
        DatoComune = xU.CambiaApostrofo(DatoComune)
        If xRec_Ana.ResidenteIN <> DatoComune Then
            ' A match leaves the label's existing text in place; only a difference writes to it.
            xLabel_Residenza_Comune.Text = DatoComune
        End If

        DatoComune = xUSR.cCOMU.Dro("Indirizzo").ToString.Trim
        DatoComune = xU.CambiaApostrofo(DatoComune)
        If xRec_Ana.IndirizzoN <> DatoComune Then
            xLabel_Indirizzo_comune.Text = DatoComune
        End If

    End Sub


    ''' <summary>
    ''' Starts a new record from the AnagraficheCL row. The six fields that table supplies are
    ''' copied untrimmed, every other field is reset to "" except DataScomparso, which becomes the
    ''' text "False". CodiceFiscale keeps the caller's value, spaces included. Returns True once a
    ''' row exists, before the fields are filled.
    ''' </summary>
    Public Function Select_AnagraficaFileCL(ByRef xRecAna As ClasRec.cRecANA, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim xTRV As String = xRecAna.CodiceFiscale.Replace(" ", "")
        Select_AnagraficaFileCL = False

        Dim SQLStringa As String = ""
        SQLStringa = "SELECT Nominativo, Sesso, NatoIL, NatoA, Localita, Indirizzo FROM AnagraficheCL WHERE CodiceFiscale = ?;"

        If xUSR.Read_DTT_01(xUSR.cCOMU, xUSR.CnCL, SQLStringa, 1, "Comune", xTRV) = 0 Then Exit Function ' errore o nessun rigo
        If xUSR.cCOMU.Dt.Rows.Count < 1 Then Exit Function

        Select_AnagraficaFileCL = True

        xUSR.cCOMU.Dro = xUSR.cCOMU.Dt.Rows(0)

        xRecAna.nAutorizzazione = ""
        xRecAna.Scomparso = ""
        xRecAna.DataScomparso = "False"
        xRecAna.Nominativo = xUSR.cCOMU.Dro("Nominativo").ToString
        xRecAna.NatoA = xUSR.cCOMU.Dro("NatoA").ToString
        xRecAna.NatoIL = xUSR.cCOMU.Dro("NatoIl").ToString
        xRecAna.Sesso = xUSR.cCOMU.Dro("Sesso").ToString
        xRecAna.IndirizzoN = xUSR.cCOMU.Dro("Indirizzo").ToString
        xRecAna.ResidenteIN = xUSR.cCOMU.Dro("Localita").ToString
        xRecAna.Nota = ""
        xRecAna.Nota2 = ""
        xRecAna.Telefono = ""
        xRecAna.nFater = ""
        xRecAna.nSesat = ""
        xRecAna.AltroNomeDestinazione = ""
        xRecAna.IndirizzoLocalita = ""
        xRecAna.NotaConsegna = ""
        xRecAna.TelConsegna = ""
        xRecAna.DataPrimaFornitura = ""
        xRecAna.DataVariaFornitura = ""
        xRecAna.DataVariaIndirizzo = ""
        xRecAna.DataValiditaSospensione = ""
        xRecAna.DataRiattivaFornitura = ""
        xRecAna.DataPrimaFornitura_sesat = ""
        xRecAna.DataVariaFornitura_sesat = ""
        xRecAna.DataVariaIndirizzo_sesat = ""
        xRecAna.DataValiditaSospensione_sesat = ""
        xRecAna.DataRiattivaFornitura_sesat = ""
    End Function
    ''' <summary>
    ''' Rewrites all 28 non-key columns of the Anagrafiche row whose CodiceFiscale matches the
    ''' record; the key is the 29th and last value, matching the WHERE placeholder. The success
    ''' message appears whenever the statement runs, whether or not a row matched.
    ''' </summary>
    Public Sub Update_Anagrafica(ByRef xRecAna As ClasRec.cRecANA, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub
        Dim SQLStringa As String = ""
        SQLStringa = "UPDATE Anagrafiche " & _
                     "SET nAutorizzazione = ?" & _
                         ", Scomparso = ?" & _
                         ", DataScomparso = ?" & _
                         ", Nominativo = ?" & _
                         ", Sesso = ?" & _
                         ", NatoIL = ?" & _
                         ", NatoA = ?" & _
                         ", IndirizzoN = ?" & _
                         ", ResidenteIN = ?" & _
                         ", Nota = ?" & _
                         ", Nota2 = ?" & _
                         ", Telefono = ?" & _
                         ", nFater = ?" & _
                         ", nSesat = ?" & _
                         ", AltroNomeDestinazione = ?" & _
                         ", IndirizzoLocalita = ?" & _
                         ", NotaConsegna = ?" & _
                         ", TelConsegna = ?" & _
                         ", DataPrimaFornitura = ?" & _
                         ", DataVariaFornitura = ?" & _
                         ", DataVariaIndirizzo = ?" & _
                         ", DataValiditaSospensione = ?" & _
                         ", DataRiattivaFornitura = ?" & _
                         ", DataPrimaFornitura_sesat = ?" & _
                         ", DataVariaFornitura_sesat = ?" & _
                         ", DataVariaIndirizzo_sesat = ?" & _
                         ", DataValiditaSospensione_sesat = ?" & _
                         ", DataRiattivaFornitura_sesat = ?" & _
                         " " & _
                     "WHERE CodiceFiscale = ?;"
        If xUSR.Apri_DB(xUSR.Cn, "Anagrafiche") = False Then Exit Sub
        Try
            xUSR.CMD = New OleDbCommand(SQLStringa, xUSR.Cn)
            ' Unlike in the insert, every value here is padded, the key included, so an empty
            ' CodiceFiscale is sent as a single space.
            AggiungiParametri(xUSR.CMD, _
                xRecAna.nAutorizzazione.PadRight(1), _
                xRecAna.Scomparso.PadRight(1), _
                xRecAna.DataScomparso.PadRight(1), _
                xRecAna.Nominativo.PadRight(1), _
                xRecAna.Sesso.PadRight(1), _
                xRecAna.NatoIL.PadRight(1), _
                xRecAna.NatoA.PadRight(1), _
                xRecAna.IndirizzoN.PadRight(1), _
                xRecAna.ResidenteIN.PadRight(1), _
                xRecAna.Nota.PadRight(1), _
                xRecAna.Nota2.PadRight(1), _
                xRecAna.Telefono.PadRight(1), _
                xRecAna.nFater.PadRight(1), _
                xRecAna.nSesat.PadRight(1), _
                xRecAna.AltroNomeDestinazione.PadRight(1), _
                xRecAna.IndirizzoLocalita.PadRight(1), _
                xRecAna.NotaConsegna.PadRight(1), _
                xRecAna.TelConsegna.PadRight(1), _
                xRecAna.DataPrimaFornitura.PadRight(1), _
                xRecAna.DataVariaFornitura.PadRight(1), _
                xRecAna.DataVariaIndirizzo.PadRight(1), _
                xRecAna.DataValiditaSospensione.PadRight(1), _
                xRecAna.DataRiattivaFornitura.PadRight(1), _
                xRecAna.DataPrimaFornitura_sesat.PadRight(1), _
                xRecAna.DataVariaFornitura_sesat.PadRight(1), _
                xRecAna.DataVariaIndirizzo_sesat.PadRight(1), _
                xRecAna.DataValiditaSospensione_sesat.PadRight(1), _
                xRecAna.DataRiattivaFornitura_sesat.PadRight(1), _
                xRecAna.CodiceFiscale.PadRight(1))
            xUSR.CMD.ExecuteNonQuery()
            MsgBox("ANAGRAFICA REGISTRATA!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            MsgBox("Registrazione Anagrafica fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub

    ''' <summary>
    ''' Adds one Categorie row with the eight values unpadded and sets Se_Cat_Trovata on success.
    ''' xMsg names the item in both messages, e.g. xMsg "CATEGORIA" shows "CATEGORIA REGISTRATA!" or
    ''' "Registrazione CATEGORIA fallita!".
    ''' </summary>
    Public Function Insert_Categoria(ByRef xRecCat As ClasRec.cRecCategorie, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String, ByVal xMsg As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim SQLStringa As String = ""
        SQLStringa = "INSERT INTO Categorie (CodiceFiscaleCategoria, TipoFornitura, MesePartenza, Periodi, AttivoAN, NonCodiceN, Quota, NomeScheda) " & _
                    "VALUES (?, ?, ?, ?, ?, ?, ?, ?);"
        Insert_Categoria = False
        If xUSR.Apri_DB(xUSR.Cn, "Categorie") = False Then Exit Function
        Try
            xUSR.CMD = New OleDbCommand(SQLStringa, xUSR.Cn)
            AggiungiParametri(xUSR.CMD, _
                xRecCat.CodiceFiscale_Categoria, _
                xRecCat.TipoFornitura, _
                xRecCat.MesePartenza, _
                xRecCat.Periodi, _
                xRecCat.AttivoAN, _
                xRecCat.NonCodiceN, _
                xRecCat.Quota, _
                xRecCat.NomeScheda)
            xUSR.CMD.ExecuteNonQuery()
            xUSR.Se_Cat_Trovata = True
            Insert_Categoria = True
            MsgBox(xMsg & " REGISTRATA!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            MsgBox("Registrazione " & xMsg & " fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Function
    ''' <summary>
    ''' Fills xUSR.cCAT.Dt with its own adapter rather than through Read_DTT_01 and copies the first
    ''' row's seven fields, untrimmed, into xRecCat. The result is False on every failure or no-row
    ''' path and True only when a row was read, matching Se_Cat_Trovata.
    ''' </summary>
    Public Function Select_Categoria(ByRef xRecCat As ClasRec.cRecCategorie, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim SqlStringa As String = ""
        SqlStringa = "SELECT TipoFornitura, MesePartenza, Periodi, AttivoAN, NonCodiceN, Quota, NomeScheda FROM Categorie WHERE CodiceFiscaleCategoria = ?;"


        xUSR.Se_Cat_Trovata = False
        Try
            ' Cleared first so that Fill does not append to rows left by an earlier lookup, which
            ' would make the count and Rows(0) below refer to the old category; any error from the
            ' clear is ignored.
            xUSR.cCAT.Dt.Clear()
        Catch ex As Exception
        End Try

        If xUSR.Apri_DB(xUSR.Cn, "Categorie") = False Then Exit Function

        Try
            ' The adapter's SelectCommand gets the key through the same positional binding, and
            ' storing the adapter in cCAT.Da keeps it with the table it filled.
            Dim xDaCat As New OleDb.OleDbDataAdapter(SqlStringa, xUSR.Cn)
            AggiungiParametri(xDaCat.SelectCommand, xRecCat.CodiceFiscale_Categoria)
            xUSR.cCAT.Da = xDaCat
            xUSR.cCAT.Da.Fill(xUSR.cCAT.Dt)

        Catch ex As Exception
            MsgBox("Lettura Categorie fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
            Select_Categoria = xUSR.Se_Cat_Trovata
            Exit Function
        End Try

        If xUSR.cCAT.Dt.Rows.Count < 1 Then Return xUSR.Se_Cat_Trovata

        xUSR.Se_Cat_Trovata = True

        xUSR.cCAT.Dro = xUSR.cCAT.Dt.Rows(0)

        xRecCat.TipoFornitura = xUSR.cCAT.Dro("TipoFornitura").ToString
        xRecCat.MesePartenza = xUSR.cCAT.Dro("MesePartenza").ToString
        xRecCat.Periodi = xUSR.cCAT.Dro("Periodi").ToString
        xRecCat.AttivoAN = xUSR.cCAT.Dro("AttivoAN").ToString
        xRecCat.NonCodiceN = xUSR.cCAT.Dro("NonCodiceN").ToString
        xRecCat.Quota = xUSR.cCAT.Dro("Quota").ToString
        xRecCat.NomeScheda = xUSR.cCAT.Dro("NomeScheda").ToString
        Return xUSR.Se_Cat_Trovata
    End Function
    ''' <summary>
    ''' Updates the seven data columns of the category whose CodiceFiscaleCategoria matches; the
    ''' data values are padded with PadRight(1) while the key is bound last and unpadded.
    ''' </summary>
    Public Sub Update_Categorie(ByRef xRecCat As ClasRec.cRecCategorie, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String, ByVal xMsg As String)
        If Uscita(xCCC) Then Exit Sub
        Dim SQLStringa As String = ""
        SQLStringa = "UPDATE Categorie " & _
                     "SET TipoFornitura = ?" & _
                         ", MesePartenza = ?" & _
                         ", Periodi = ?" & _
                         ", AttivoAN = ?" & _
                         ", NonCodiceN = ?" & _
                         ", Quota = ?" & _
                         ", NomeScheda = ?" & _
                     " WHERE CodiceFiscaleCategoria = ?;"
        If xUSR.Apri_DB(xUSR.Cn, "Categorie") = False Then Exit Sub
        Try
            xUSR.CMD = New OleDbCommand(SQLStringa, xUSR.Cn)
            AggiungiParametri(xUSR.CMD, _
                xRecCat.TipoFornitura.PadRight(1), _
                xRecCat.MesePartenza.PadRight(1), _
                xRecCat.Periodi.PadRight(1), _
                xRecCat.AttivoAN.PadRight(1), _
                xRecCat.NonCodiceN.PadRight(1), _
                xRecCat.Quota.PadRight(1), _
                xRecCat.NomeScheda.PadRight(1), _
                xRecCat.CodiceFiscale_Categoria)
            xUSR.CMD.ExecuteNonQuery()
            MsgBox(xMsg & " REGISTRATA!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            MsgBox("Registrazione " & xMsg & " fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub
    ''' <summary>
    ''' Adds one Ausili row and returns Ok, which only the catch sets to False; a failed Apri_DB
    ''' returns False before anything runs. Codice is the only value left unpadded.
    ''' </summary>
    Public Function Insert_Ausilio(ByRef xRecAus As ClasRec.cRecAusili, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim Ok As Boolean = True
        Dim SQLStringa As String = ""

        SQLStringa = "INSERT INTO Ausili (Codice, Descrizione, UM, PzConfezione, Valore, V1 ) " & _
                    "VALUES (?, ?, ?, ?, ?, ?);"
        If xUSR.Apri_DB(xUSR.Cn, "Ausili") = False Then Return False
        Try
            xUSR.CMD = New OleDbCommand(SQLStringa, xUSR.Cn)
            AggiungiParametri(xUSR.CMD, _
                xRecAus.Codice, _
                xRecAus.Descrizione.PadRight(1), _
                xRecAus.UM.PadRight(1), _
                xRecAus.PzConfezione.PadRight(1), _
                xRecAus.Valore.PadRight(1), _
                xRecAus.V1.PadRight(1))
            xUSR.CMD.ExecuteNonQuery()
            MsgBox("AUSILIO REGISTRATO!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            Ok = False
            MsgBox("Registrazione Ausilio fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
        Return Ok
    End Function

    ''' <summary>
    ''' Reads the aid whose Codice equals xRecAus.Codice and copies its five fields untrimmed.
    ''' Se_Aus_Trovato is cleared first and set only when a row exists, and the function returns
    ''' that flag.
    ''' </summary>
    Public Function Select_Farmaco(ByRef xRecAus As ClasRec.cRecAusili, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim SqlStringa As String = ""
        SqlStringa = "SELECT Descrizione, UM, PzConfezione, Valore, V1 FROM Ausili WHERE Codice = ?;"
        xUSR.Se_Aus_Trovato = False
        If xUSR.Read_DTT_01(xUSR.cAUS, xUSR.Cn, SqlStringa, 1, "Ausili", xRecAus.Codice) = 0 Then   ' errore o nessun rigo
            Select_Farmaco = False
            Exit Function
        End If

        If xUSR.cAUS.Dt.Rows.Count < 1 Then
            Select_Farmaco = False
            Exit Function
        End If
        xUSR.Se_Aus_Trovato = True
        xUSR.cAUS.Dro = xUSR.cAUS.Dt.Rows(0)
        xRecAus.Descrizione = xUSR.cAUS.Dro("Descrizione").ToString
        xRecAus.UM = xUSR.cAUS.Dro("UM").ToString
        xRecAus.PzConfezione = xUSR.cAUS.Dro("PzConfezione").ToString
        xRecAus.Valore = xUSR.cAUS.Dro("Valore").ToString
        xRecAus.V1 = xUSR.cAUS.Dro("V1").ToString
        Select_Farmaco = xUSR.Se_Aus_Trovato
    End Function
    ''' <summary>
    ''' Updates Descrizione, UM, PzConfezione and Valore for the given Codice. V1 is not in this
    ''' SET, so it keeps its stored value. No value is padded here, so empty fields are sent as
    ''' empty strings.
    ''' </summary>
    Public Sub Update_Ausilio(ByRef xRecAus As ClasRec.cRecAusili, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub
        Dim SQLStringa As String = ""
        SQLStringa = "UPDATE Ausili " & _
                     "SET Descrizione = ?" & _
                          ", UM = ?, PzConfezione = ?, Valore = ?" & _
                     " WHERE Codice = ?;"
        If xUSR.Apri_DB(xUSR.Cn, "Ausili") = False Then Exit Sub
        Try
            xUSR.CMD = New OleDbCommand(SQLStringa, xUSR.Cn)
            AggiungiParametri(xUSR.CMD, xRecAus.Descrizione, xRecAus.UM, xRecAus.PzConfezione, xRecAus.Valore, xRecAus.Codice)
            xUSR.CMD.ExecuteNonQuery()
            MsgBox("AUSILIO REGISTRATO!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            MsgBox("Registrazione Ausilio fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the rows chosen by the type key xAna_Aus_Cat_Distr_Scheda_Mov after the user
    ''' confirms. A blank xCodice stops it before anything else. The confirmation comes before the
    ''' database is opened, so answering No does no I/O.
    ''' </summary>
    Public Function Cancello(ByVal xCodice As String, ByVal xDescrCancello As String, ByVal xAna_Aus_Cat_Distr_Scheda_Mov As String, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String, ByVal xData As String, ByVal xTipoCategoria As String) As Boolean
        If Uscita(xCCC) Then Return False
        If xCodice.Trim = "" Then MsgBox("CODICE FISCALE INESISTENTE!" & vbLf & vbLf & "OPERAZIONE INTERROTTA!", MsgBoxStyle.Exclamation, "Info") : Return False
        Dim x As Boolean
        Dim xRisp As Integer
        Dim SqlString As String = ""
        ' A single parameter is the default; the two prefix cases and the Mov case replace it with
        ' their own list.
        Dim xValori() As String = {xCodice}

        ' A key matching no Case leaves SqlString empty; the user is still asked to confirm, and
        ' executing the empty text then fails inside the Try and is reported as a failed delete.
        Select Case xAna_Aus_Cat_Distr_Scheda_Mov
            Case "Ana"
                SqlString = "DELETE FROM Anagrafiche " & _
                            "WHERE CodiceFiscale = ?;"
            Case "Aus"
                SqlString = "DELETE FROM Ausili " & _
                            "WHERE Codice = ?;"
            Case "Cat"
                SqlString = "DELETE FROM Categorie " & _
                            "WHERE CodiceFiscaleCategoria = ?;"
            Case "Cat_Per_Utente"
                '  le categorie di uno stesso utente cominciano con lo stesso codice fiscale in più al secondo piano numero
                SqlString = "DELETE FROM Categorie " & _
                            "WHERE CodiceFiscaleCategoria LIKE ?;"
                ' Prefix match: code "ABC" becomes "ABC%", so every category whose key starts with
                ' that code is deleted at once.
                xValori = New String() {xCodice & "%"}

            Case "Distr"
                SqlString = "DELETE FROM DistrMese " & _
                            "WHERE CodFarmaco_TQta = ?;"
            Case "Distr_Per_Ausilio"
                '  le distribuzioni cominciano con il codice Ausilio che è unico
                SqlString = "DELETE FROM DistrMese " & _
                            "WHERE CodFarmaco_TQta LIKE ?;"
                ' Same prefix rule on CodFarmaco_TQta, which begins with the aid code, so all
                ' distribution rows of that aid go.
                xValori = New String() {xCodice & "%"}
            Case "Scheda"
                SqlString = "DELETE FROM Schede " & _
                            "WHERE Schede.NomeScheda = ?;"
            Case "Mov"
                ' MeseAnno is appended to CodiceFiscale inside the query, so xCodice must hold
                ' both joined with no separator, e.g. code "X1" and month-year "M1" match xCodice
                ' "X1M1"; Data and TipoCategoria must then match exactly.
                SqlString = "DELETE FROM Movimenti " & _
                            "WHERE CodiceFiscale & MeseAnno = ? AND Data = ? AND TipoCategoria = ?;"
                xValori = New String() {xCodice, xData, xTipoCategoria}
        End Select

        xRisp = MsgBox("CONFERMI DI CANCELLARE? " & vbCr & vbCr & xDescrCancello, MsgBoxStyle.YesNo, "Scelta")
        If xRisp <> MsgBoxResult.Yes Then Return False

        ' The label passed to Apri_DB is "Movimenti" whichever table the statement targets.
        If xUSR.Apri_DB(xUSR.Cn, "Movimenti") = False Then Exit Function
        Try
            xUSR.CMD = New OleDbCommand(SqlString, xUSR.Cn)
            AggiungiParametri(xUSR.CMD, xValori)
            xUSR.CMD.ExecuteNonQuery()
            MsgBox(xDescrCancello & " CANCELLATO!", MsgBoxStyle.Information, "Info")
            x = True

        Catch ex As Exception
            MsgBox("Cancellazione fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
            x = False
        End Try
        Return x
    End Function
    ''' <summary>
    ''' Creates a sheet numbered one above the highest numeric NomeScheda and inserts one Schede row
    ''' per grid row. Returns the new number, "0" when the first open fails, and "" when a later
    ''' open or any insert fails.
    ''' </summary>
    Public Function Insert_NuovaScheda(ByRef xUSR As ClaUtili.cUser, ByRef xDgvScheda As DataGridView, ByVal xNomeCategoria As String, ByVal xCCC As String) As String
        If Uscita(xCCC) Then Return False
        Dim xSqlString As String = ""
        Dim nRecord As Integer = 0
        Dim xNumScheda As String = "1"
        Dim x As Integer

        ' VAL makes the comparison numeric, so "10" ranks above "9", which a text MAX would not
        ' do.
        xSqlString = "SELECT MAX(VAL(NomeScheda)) AS RES FROM Schede;"     'Scheda come numerico

        If xUSR.Apri_DB(xUSR.Cn, "Schede") = False Then Return "0"
        Try
            xUSR.CMD = New OleDbCommand(xSqlString, xUSR.Cn)
            ' On an empty table MAX gives null, whose ToString is "". CInt then throws, nRecord
            ' stays 0 and the first sheet becomes "1". With sheets 1 to 12 present the new one is
            ' "13".
            xNumScheda = xUSR.CMD.ExecuteScalar.ToString
        Catch ex As Exception
        End Try

        Try
            nRecord = CInt(xNumScheda)
        Catch ex As Exception
        End Try

        nRecord += 1
        xNumScheda = nRecord.ToString

        For x = 0 To xDgvScheda.Rows.Count - 1
            xSqlString = "INSERT INTO Schede (NomeScheda_nRiga, NomeScheda, Categoria, Codice, Descrizione, UM, Qta) " & _
                    "VALUES (?, ?, ?, ?, ?, ?, ?);"
            If xUSR.Apri_DB(xUSR.Cn, "Schede") = False Then Return ""
            Try
                xUSR.CMD = New OleDbCommand(xSqlString, xUSR.Cn)
                ' Row key example: sheet "13", third grid row gives "13" padded to 15 characters
                ' followed by "  3", 18 characters in all, so ordering by NomeScheda_nRiga returns
                ' rows in grid order. An empty cell (Value Nothing) makes ToString throw, which
                ' ends the loop through the catch.
                AggiungiParametri(xUSR.CMD, _
                    xNumScheda.PadRight(15) & (x + 1).ToString.PadLeft(3), _
                    xNumScheda, _
                    xNomeCategoria, _
                    xDgvScheda.Item("Codice", x).Value.ToString, _
                    xDgvScheda.Item("Descriz", x).Value.ToString, _
                    xDgvScheda.Item("UM", x).Value.ToString, _
                    xDgvScheda.Item("Qta", x).Value.ToString)
                xUSR.CMD.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Registrazione Nuova Scheda Interrotta!" & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
                ' Rows inserted before the failing one stay in Schede; the empty return is the
                ' only sign of the failure given to the caller.
                xNumScheda = ""
                Exit For
            End Try
        Next
        Return xNumScheda
    End Function
    ''' <summary>
    ''' Shows one sheet's rows, in order, in xLista as fixed-width text. When SeCaricoDgv is True it
    ''' also rebuilds xDgvScheda with those rows plus unit price and line total, and appends each
    ''' aid's distribution scheme to xDgvDistr. The two grids are emptied only in that case, while
    ''' the list is cleared on every call that passes the gate.
    ''' </summary>
    Public Sub Carica_Scheda_Esistente(ByVal xNomeScheda As String, ByRef xUSR As ClaUtili.cUser, ByVal SeCaricoDgv As Boolean, ByRef xDgvScheda As DataGridView, ByRef xLista As ListBox, ByRef xDgvDistr As DataGridView, ByVal SeLeggoSchedaDistr As Boolean, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub
        Dim xSqlString As String = ""
        Dim x As Integer

        Dim xCampoScheda As String = ""  ' NomeScheda
        Dim xCampoCodice As String = ""   ' Codice 
        Dim xCampoDescrizione As String = ""  ' Descrizione
        Dim xCampoUM As String = ""  ' UM
        Dim xCampoQta As String = ""  ' Qta
        Dim xQtaCampoQta As Decimal
        Dim xPU As Decimal

        xSqlString = "SELECT NomeScheda, Codice, Descrizione, UM, Qta FROM Schede WHERE NomeScheda = ? ORDER BY NomeScheda_nRiga;"

        If SeCaricoDgv = True Then
            ' Removing index 0 once per existing row empties the grid whatever its size; the loop
            ' variable only counts the removals.
            For x = xDgvScheda.Rows.Count - 1 To 0 Step -1    ' X = intero , From - to , passo ( meno1 al contrario)
                xDgvScheda.Rows.RemoveAt(0)
            Next
            For x = xDgvDistr.Rows.Count - 1 To 0 Step -1    ' X = intero , From - to , passo ( meno1 al contrario)
                xDgvDistr.Rows.RemoveAt(0)
            Next
        End If

        xLista.Items.Clear()

        If xUSR.Apri_DB(xUSR.Cn, "Schede") = False Then Exit Sub

        If xUSR.Read_DTT_01(c_SH, xUSR.Cn, xSqlString, 1, "Schede", xNomeScheda) = 0 Then Exit Sub ' errore o nessun rigo
        If c_SH.Dt.Rows.Count < 1 Then Exit Sub

        xCampoScheda = ""  ' NomeScheda
        xCampoCodice = ""   ' Codice 
        xCampoDescrizione = ""  ' Descrizione
        xCampoUM = ""  ' UM
        xCampoQta = ""  ' Qta
        xQtaCampoQta = 0
        xPU = 0

        For x = 0 To c_SH.Dt.Rows.Count - 1

            c_SH.Dro = c_SH.Dt.Rows(x)

            ' Fixed widths: NomeScheda at least 5, Codice at least 15, Descrizione exactly 55
            ' (padded, then cut by Mid), UM right-aligned in 2, Qta right-aligned in 8, joined by
            ' single spaces. Longer codes or quantities are not cut and push the later columns
            ' right.
            xCampoScheda = c_SH.Dro("NomeScheda").ToString.PadRight(5)      ' NomeScheda
            xCampoCodice = c_SH.Dro("Codice").ToString.PadRight(15)       ' Codice 
            xCampoDescrizione = Mid(c_SH.Dro("Descrizione").ToString.PadRight(55), 1, 55) ' Descrizione
            xCampoUM = c_SH.Dro("UM").ToString.PadLeft(2)         ' UM
            xCampoQta = c_SH.Dro("Qta").ToString.PadLeft(8)            ' Qta

            xLista.Items.Add(xCampoScheda & " " & xCampoCodice & " " & xCampoDescrizione & " " & xCampoUM & " " & xCampoQta)

            If SeCaricoDgv = True Then
                ' The new row's index equals x because the grid was emptied above and exactly one
                ' row is added per table row.
                xDgvScheda.Rows.Add()
                xDgvScheda.Item("Codice", x).Value = xCampoCodice.Trim
                xDgvScheda.Item("Descriz", x).Value = xCampoDescrizione.Trim
                xDgvScheda.Item("UM", x).Value = xCampoUM.Trim
                xDgvScheda.Item("Qta", x).Value = xCampoQta.Trim

                ' LEGGO PREZZO UNITARIO 
                Try                    ' pu_decimale
                    ' For an aid with no row LeggoPrezzoUnitario returns "0". When its open fails
                    ' it returns "", which CDec rejects, so the catch sets the price to 0.
                    xPU = CDec(LeggoPrezzoUnitario(xUSR, xCampoCodice.Trim, "7"))
                Catch ex As Exception
                    xPU = 0
                End Try

                Try
                    xQtaCampoQta = CDec(xCampoQta)
                Catch ex As Exception
                    xQtaCampoQta = 0
                End Try

                ' The price cell is written before the cap below, so a capped line still shows its
                ' unit price next to a 0.00 total.
                xDgvScheda.Item("PrezzoU", x).Value = Format(xPU, "#,###,##0.0000")

                ' Lines whose total would exceed 1000 get a zero price, e.g. price 12.5 × quantity
                ' 100 = 1250 gives TotaleRigo 0.00, while a total of exactly 1000 is kept here;
                ' CalcolaTotaleScheda later drops any line of 1000 or more.
                If (xPU * xQtaCampoQta) > 1000 Then xPU = 0

                xDgvScheda.Item("TotaleRigo", x).Value = Format(xPU * xQtaCampoQta, "#,###,##0.00")
                ' Gets the trimmed quantity, so the distribution key is code and quantity joined
                ' without padding spaces.
                LeggoSeIlFarmacoHaSchemaDistributivo(xCampoCodice.Trim, xCampoQta.Trim, xDgvDistr, xUSR, "7")

            End If

        Next
    End Sub
    ''' <summary>
    ''' Looks up the DistrMese row keyed by code and quantity joined, e.g. code "A12" with quantity
    ''' "60" gives "A1260". When one exists it appends a grid row with MM_Part "1", the code, the
    ''' quantity and the 24 values Mese1 to Mese24 in MM_01 to MM_24. No row means nothing is added.
    ''' </summary>
    Private Sub LeggoSeIlFarmacoHaSchemaDistributivo(ByVal xCodice As String, ByRef xQta As String, ByRef xDgvDistr As DataGridView, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub
        Dim xSqlString As String = ""
        Dim rq As Integer
        xSqlString = "SELECT Codice, TQta, Mese1, Mese2, Mese3, Mese4, Mese5, Mese6, Mese7, Mese8, Mese9, Mese10, Mese11, Mese12, Mese13, Mese14, Mese15, Mese16, Mese17, Mese18, Mese19, Mese20, Mese21, Mese22, Mese23, Mese24 FROM DistrMese WHERE CodFarmaco_TQta = ?;"
        If xUSR.Read_DTT_01(c_Distr, xUSR.Cn, xSqlString, 1, "Distribuzione", xCodice & xQta) = 0 Then Exit Sub ' errore o nessun rigo
        If c_Distr.Dt.Rows.Count < 1 Then Exit Sub
        ' Rows.Count read before Add is the index the new row receives, so the writes below land
        ' on that row.
        rq = xDgvDistr.Rows.Count
        xDgvDistr.Rows.Add()
        c_Distr.Dro = c_Distr.Dt.Rows(0)
        xDgvDistr.Item("MM_Part", rq).Value = "1"
        xDgvDistr.Item("CodiceAusilio", rq).Value = xCodice
        xDgvDistr.Item("QtaAnnua", rq).Value = xQta
        xDgvDistr.Item("MM_01", rq).Value = c_Distr.Dro("Mese1").ToString
        xDgvDistr.Item("MM_02", rq).Value = c_Distr.Dro("Mese2").ToString
        xDgvDistr.Item("MM_03", rq).Value = c_Distr.Dro("Mese3").ToString
        xDgvDistr.Item("MM_04", rq).Value = c_Distr.Dro("Mese4").ToString
        xDgvDistr.Item("MM_05", rq).Value = c_Distr.Dro("Mese5").ToString
        xDgvDistr.Item("MM_06", rq).Value = c_Distr.Dro("Mese6").ToString
        xDgvDistr.Item("MM_07", rq).Value = c_Distr.Dro("Mese7").ToString
        xDgvDistr.Item("MM_08", rq).Value = c_Distr.Dro("Mese8").ToString
        xDgvDistr.Item("MM_09", rq).Value = c_Distr.Dro("Mese9").ToString
        xDgvDistr.Item("MM_10", rq).Value = c_Distr.Dro("Mese10").ToString
        xDgvDistr.Item("MM_11", rq).Value = c_Distr.Dro("Mese11").ToString
        xDgvDistr.Item("MM_12", rq).Value = c_Distr.Dro("Mese12").ToString
        xDgvDistr.Item("MM_13", rq).Value = c_Distr.Dro("Mese13").ToString
        xDgvDistr.Item("MM_14", rq).Value = c_Distr.Dro("Mese14").ToString
        xDgvDistr.Item("MM_15", rq).Value = c_Distr.Dro("Mese15").ToString
        xDgvDistr.Item("MM_16", rq).Value = c_Distr.Dro("Mese16").ToString
        xDgvDistr.Item("MM_17", rq).Value = c_Distr.Dro("Mese17").ToString
        xDgvDistr.Item("MM_18", rq).Value = c_Distr.Dro("Mese18").ToString
        xDgvDistr.Item("MM_19", rq).Value = c_Distr.Dro("Mese19").ToString
        xDgvDistr.Item("MM_20", rq).Value = c_Distr.Dro("Mese20").ToString
        xDgvDistr.Item("MM_21", rq).Value = c_Distr.Dro("Mese21").ToString
        xDgvDistr.Item("MM_22", rq).Value = c_Distr.Dro("Mese22").ToString
        xDgvDistr.Item("MM_23", rq).Value = c_Distr.Dro("Mese23").ToString
        xDgvDistr.Item("MM_24", rq).Value = c_Distr.Dro("Mese24").ToString
    End Sub
    ''' <summary>
    ''' Returns Valore for the code as text. When no row exists ExecuteScalar yields Nothing,
    ''' ToString throws into the empty catch, and the result stays "0". A null Valore gives ""
    ''' through DBNull's ToString. It also returns "" when gated or when the database cannot be
    ''' opened.
    ''' </summary>
    Private Function LeggoPrezzoUnitario(ByRef xUSR As ClaUtili.cUser, ByVal xCodiceFarmaco As String, ByVal xCCC As String) As String
        If Uscita(xCCC) Then Return ""
        Dim xResp As String = "0"
        Dim xSqlString As String = ""

        xSqlString = "SELECT Valore FROM Ausili WHERE Codice = ?;"
        If xUSR.Apri_DB(xUSR.Cn, "Ausili") = False Then Return "" ' esce male
        Try
            xUSR.CMD = New OleDbCommand(xSqlString, xUSR.Cn)
            AggiungiParametri(xUSR.CMD, xCodiceFarmaco)
            xResp = xUSR.CMD.ExecuteScalar.ToString
        Catch ex As Exception

        End Try
        Return xResp
    End Function
    ''' <summary>
    ''' Sums the TotaleRigo cells below 1000 and formats the result with two decimals, e.g. cells
    ''' 12.50, 999.99 and 1000.00 give 1012.49. Each cell holds the formatted text written by
    ''' Carica_Scheda_Esistente, turned into a Decimal by the implicit assignment under the current
    ''' culture.
    ''' </summary>
    Public Function CalcolaTotaleScheda(ByRef xDgv As DataGridView, ByVal xCCC As String) As String
        If Uscita(xCCC) Then Return ""
        Dim xResp As String = "0,00"
        Dim xIs As Integer
        Dim xPrezzoTotaleRigo As Decimal = 0
        Dim xTotalone As Decimal = 0

        For xIs = 0 To xDgv.Rows.Count - 1
            xPrezzoTotaleRigo = xDgv.Item("TotaleRigo", xIs).Value
            If xPrezzoTotaleRigo < 1000 Then xTotalone += xPrezzoTotaleRigo
        Next

        xResp = Format(xTotalone, "#,###,##0.00")

        Return xResp
    End Function
    ''' <summary>
    ''' Lists every sheet that contains the given code with the given quantity. The distinct sheet
    ''' names are collected first, then the list box is cleared and each sheet's rows are appended
    ''' through CaricaSchedaEsiste_Lista, each followed by a blank separator line. When no sheet
    ''' matches, the method leaves before the clear and the list keeps its previous content.
    ''' </summary>
    Public Sub Se_Esiste_LaScheda_RigoUltimo(ByRef xUSR As ClaUtili.cUser, ByVal xCodiceFarmaco As String, ByVal xQtaFarmaco As String, ByRef xListaSchede As ListBox, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub
        Dim xSqlString As String = ""
        Dim x As Integer
        Dim xr As Integer

        Dim xArray_0 As New ArrayList

        xSqlString = "SELECT DISTINCT NomeScheda FROM Schede WHERE Codice = ? AND Qta = ?;"
        ' The two values bind in order to Codice and Qta, so quantity text must match the stored
        ' Qta exactly.
        If xUSR.Read_DTT_01(c_Scheda, xUSR.Cn, xSqlString, 1, "Schede", xCodiceFarmaco, xQtaFarmaco) = 0 Then Exit Sub ' errore o nessun rigo
        If c_Scheda.Dt.Rows.Count < 1 Then Exit Sub ' nessun rigo
        For x = 0 To c_Scheda.Dt.Rows.Count - 1
            c_Scheda.Dro = c_Scheda.Dt.Rows(x)
            xArray_0.Add(c_Scheda.Dro("NomeScheda").ToString)
        Next

        xListaSchede.Items.Clear()

        For xr = 0 To xArray_0.Count - 1
            CaricaSchedaEsiste_Lista(xArray_0(xr), xListaSchede, xUSR, "7")
            xListaSchede.Items.Add("  ")
        Next
        xListaSchede.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Finds the sheets that contain every code-and-quantity pair of the grid xDg and lists them.
    ''' Each grid row's matching sheet names are gathered, each name is counted, and only names
    ''' found as many times as the grid has rows are loaded into the list box, each followed by a
    ''' blank line.
    ''' </summary>
    Public Sub Se_Esiste_LaScheda_Righi(ByRef xUSR As ClaUtili.cUser, ByRef xListaSchede As ListBox, ByRef xDg As DataGridView, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub
        Dim xSqlString As String = ""
        Dim x As Integer
        Dim xr As Integer
        Dim xCod() As String
        Dim xQta() As String
        Dim xArray_0 As New ArrayList

        Try
            ' Cleared once before the loop, and the loop passes 0 as Read_DTT_01's fourth argument
            ' where single reads pass 1; the counting below treats c_Nomi_Schede.Dt as holding the
            ' names from all grid rows together.
            c_Nomi_Schede.Dt.Clear()
        Catch ex As Exception
        End Try
        ReDim xCod(0 To xDg.Rows.Count)
        ReDim xQta(0 To xDg.Rows.Count)

        For x = 0 To xDg.Rows.Count - 1
            xCod(x) = xDg.Item("Codice", x).Value.ToString
            xQta(x) = xDg.Item("Qta", x).Value.ToString
            xSqlString = ""
            xSqlString = "SELECT DISTINCT NomeScheda FROM Schede WHERE Codice = ? AND Qta = ?;"
            ' A 0 result ends the method at once, before the list box is cleared.
            If xUSR.Read_DTT_01(c_Nomi_Schede, xUSR.Cn, xSqlString, 0, "Schede", xCod(x), xQta(x)) = 0 Then Exit Sub ' errore
        Next

        If c_Nomi_Schede.Dt.Rows.Count < 1 Then Exit Sub ' nessun rigo

        For x = 0 To c_Nomi_Schede.Dt.Rows.Count - 1
            c_Nomi_Schede.Dro = c_Nomi_Schede.Dt.Rows(x)
            xArray_0.Add(c_Nomi_Schede.Dro("NomeScheda").ToString)
        Next

        xListaSchede.Items.Clear()

        If xArray_0.Count < 1 Then Exit Sub ' nessun rigo

        Dim xSeTrovatoTanti As Integer
        Dim xNomeSchedaTrovata As String = ""
        xSeTrovatoTanti = 1

        ' Example with a 2-row grid whose rows match sheets ["5","7"] and ["5"]: the array is
        ' ["5","7","5"]. "5" counts 2 and its repeat is blanked, and 2 equals the row count, so it
        ' stays. "7" counts 1 and is blanked. The result ["5","",""] loads only sheet 5.
        For x = 0 To xArray_0.Count - 1
            xSeTrovatoTanti = 1
            xNomeSchedaTrovata = xArray_0(x)
            For xr = x + 1 To xArray_0.Count - 1
                If xNomeSchedaTrovata = xArray_0(xr) Then
                    xSeTrovatoTanti += 1
                    xArray_0(xr) = ""

                End If
            Next

            If xSeTrovatoTanti <> xDg.Rows.Count Then
                xArray_0(x) = ""  ' non lo estraggo più
            End If
        Next


        ' Blanked entries are skipped, so each surviving name is loaded once, in the order first
        ' found.
        For xr = 0 To xArray_0.Count - 1
            If xArray_0(xr) <> "" Then
                CaricaSchedaEsiste_Lista(xArray_0(xr), xListaSchede, xUSR, "7")
                xListaSchede.Items.Add("  ")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends one fixed-width line per sheet row to xLista without clearing it, so callers clear
    ''' first and can stack several sheets. Widths differ from Carica_Scheda_Esistente: Codice is
    ''' padded to 10 and Descrizione cut to exactly 60.
    ''' </summary>
    Public Sub CaricaSchedaEsiste_Lista(ByVal xNomeScheda As String, ByRef xLista As ListBox, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub
        Dim xSqlString As String = ""
        xSqlString = "SELECT NomeScheda, Codice, Descrizione, UM, Qta FROM Schede WHERE NomeScheda = ? ORDER BY NomeScheda_nRiga;"

        If xUSR.Read_DTT_01(c_Scheda_Esiste, xUSR.Cn, xSqlString, 1, "Schede", xNomeScheda) = 0 Then Exit Sub ' errore o nessun rigo
        If c_Scheda_Esiste.Dt.Rows.Count < 1 Then Exit Sub ' nessun rigo

        Dim xCampoScheda As String = ""  ' NomeScheda
        Dim xCampoCodice As String = ""   ' Codice 
        Dim xCampoDescrizione As String = ""  ' Descrizione
        Dim xCampoUM As String = ""  ' UM
        Dim xCampoQta As String = ""  ' Qta
        Dim x As Integer

        xCampoScheda = ""  ' NomeScheda
        xCampoCodice = ""   ' Codice 
        xCampoDescrizione = ""  ' Descrizione
        xCampoUM = ""  ' UM
        xCampoQta = ""  ' Qta

        For x = 0 To c_Scheda_Esiste.Dt.Rows.Count - 1

            c_Scheda_Esiste.Dro = c_Scheda_Esiste.Dt.Rows(x)

            xCampoScheda = c_Scheda_Esiste.Dro("NomeScheda").ToString.PadRight(5)      ' NomeScheda
            xCampoCodice = c_Scheda_Esiste.Dro("Codice").ToString.PadRight(10)       ' Codice 
            xCampoDescrizione = Mid(c_Scheda_Esiste.Dro("Descrizione").ToString.PadRight(60), 1, 60) ' Descrizione
            xCampoUM = c_Scheda_Esiste.Dro("UM").ToString.PadLeft(2)         ' UM
            xCampoQta = c_Scheda_Esiste.Dro("Qta").ToString.PadLeft(8)            ' Qta

            xLista.Items.Add(xCampoScheda & " " & xCampoCodice & " " & xCampoDescrizione & " " & xCampoUM & " " & xCampoQta)
        Next
    End Sub
    ''' <summary>
    ''' Binds xDgvDistr directly to xUSR.cDIST.Dt after reading every DistrMese row for the code,
    ''' one per stored quantity. The Read_DTT_01 result is not checked, and the binding happens
    ''' either way.
    ''' </summary>
    Public Sub LeggoSchemaDistributivoDGV(ByVal xCodice As String, ByRef xUSR As ClaUtili.cUser, ByRef xDgvDistr As DataGridView, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub
        Dim xSqlString As String = ""
        xSqlString = "SELECT CodFarmaco_TQta, Codice, TQta, Mese1, Mese2, Mese3, Mese4, Mese5, Mese6, Mese7, Mese8, Mese9, Mese10, Mese11, Mese12, Mese13, Mese14, Mese15, Mese16, Mese17, Mese18, Mese19, Mese20, Mese21, Mese22, Mese23, Mese24 FROM DistrMese WHERE Codice = ?;"
        xUSR.Read_DTT_01(xUSR.cDIST, xUSR.Cn, xSqlString, 1, "Distribuzione Mese", xCodice)
        Try
            xDgvDistr.DataSource = xUSR.cDIST.Dt
        Catch ex As Exception
            MsgBox("Errore Qtà distributiva", MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the person already has at least one movement for the month and year of
    ''' xData_Mov in a category starting with xTipoCategoria. Any error leaves the count at 0 and
    ''' the result False.
    ''' </summary>
    Public Function Se_Mov_Esistente(ByVal xData_Mov As Date, ByRef xUSR As ClaUtili.cUser, ByVal xCF As String, ByVal xTipoCategoria As String, ByVal xCCC As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim xAnnoMese As String = ""
        ' Uses the month name of the current culture in upper case, e.g. 10/05/2021 under Italian
        ' settings gives "MAGGIO%2021", which matches MeseAnno values that start with the month
        ' and end with the year.
        xAnnoMese = UCase(Format(xData_Mov, "MMMM").ToString) & "%" & Format(xData_Mov, "yyyy").ToString
        Dim xSt As String = ""
        Dim xis As Integer
        Dim xSeMovEsiste As Boolean
        xSt = "SELECT COUNT(MeseAnno) AS RES FROM Movimenti WHERE MeseAnno LIKE ? AND CodiceFiscale = ? AND TipoCategoria LIKE ?;"

        If xUSR.Apri_DB(xUSR.Cn, "Movimenti") = False Then Return False
        xis = 0
        xSeMovEsiste = False
        Try
            xUSR.CMD = New OleDbCommand(xSt, xUSR.Cn)
            AggiungiParametri(xUSR.CMD, xAnnoMese, xCF, xTipoCategoria & "%")
            xis = xUSR.CMD.ExecuteScalar
        Catch ex As Exception
        End Try
        If xis > 0 Then xSeMovEsiste = True
        Return xSeMovEsiste
    End Function
    ''' <summary>
    ''' Deletes one person's movements for the month and year of xData_Mov and category prefix. It
    ''' counts first and stops at zero, then reads the CodiceMov_Rigo keys and deletes them one at a
    ''' time, calling Apri_DB again before each delete. A failed delete is reported and the loop
    ''' goes on with the next key.
    ''' </summary>
    Public Sub Cancella_MeseAnno(ByRef xData_Mov As Date, ByVal xCF As String, ByVal xTipoCategoria As String, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String)

        '   xCF (CODICE FISCALE )

        If Uscita(xCCC) Then Exit Sub
        Dim xAnnoMese As String = ""
        xAnnoMese = UCase(Format(xData_Mov, "MMMM").ToString) & "%" & Format(xData_Mov, "yyyy").ToString
        Dim xSt As String = ""
        Dim xis As Integer
        Dim xConta As Integer = 0

        xSt = "SELECT COUNT (CodiceFiscale) AS RES FROM Movimenti WHERE (CodiceFiscale = ?) AND (TipoCategoria LIKE ?) AND (MeseAnno LIKE ?);"

        If xUSR.Apri_DB(xUSR.Cn, "Movimenti") = False Then Exit Sub

        Try
            xUSR.CMD = New OleDbCommand(xSt, xUSR.Cn)
            ' The month pattern is wrapped in % on both sides here, e.g. "%MAGGIO%2021%", so text
            ' before the month name also matches, unlike in Se_Mov_Esistente.
            AggiungiParametri(xUSR.CMD, xCF, xTipoCategoria & "%", "%" & xAnnoMese & "%")
            xConta = xUSR.CMD.ExecuteScalar
        Catch ex As Exception
        End Try

        If xConta < 1 Then Exit Sub
        ' A local holder keeps the shared ones untouched, and every exit after this line passes it
        ' to DDisponi.
        Dim c_M As New Cla_DaDt
        xSt = "SELECT CodiceMov_Rigo, CodiceFiscale FROM Movimenti WHERE CodiceFiscale = ? AND TipoCategoria LIKE ? AND MeseAnno LIKE ?"
        If xUSR.Read_DTT_01(c_M, xUSR.Cn, xSt, 0, "Movimenti", xCF, xTipoCategoria & "%", "%" & xAnnoMese & "%") = 0 Then
            ' errore o nessun rigo
            c_M.DDisponi(c_M)
            Exit Sub
        End If

        For xis = 0 To c_M.Dt.Rows.Count - 1
            c_M.Dro = c_M.Dt.Rows(xis)
            xSt = "DELETE FROM Movimenti WHERE CodiceMov_Rigo = ?"
            If xUSR.Apri_DB(xUSR.Cn, "Movimenti") = False Then
                c_M.DDisponi(c_M)
                Exit Sub
            End If
            Try
                xUSR.CMD = New OleDbCommand(xSt, xUSR.Cn)
                AggiungiParametri(xUSR.CMD, c_M.Dro("CodiceMov_Rigo").ToString)
                xUSR.CMD.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Cancellazione Movimento fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
            End Try
        Next
        c_M.DDisponi(c_M)

    End Sub
    ''' <summary>
    ''' Works from the first day of the month after xData_Scomparso. With Se_Lista_Cancello True it
    ''' only lists, grouped by category then month, the movements from that day on; otherwise it
    ''' deletes them. xData_Scomparso is ByRef and is overwritten with that first day, so the
    ''' caller's variable changes too.
    ''' </summary>
    Public Sub Cancella_Movimenti_Scomparso(ByRef xData_Scomparso As Date, ByVal xCF As String, ByRef xUSR As ClaUtili.cUser, ByRef xLista As ListBox, ByVal Se_Lista_Cancello As Boolean, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub

        ' momento in cui il sistema salva ed il SSR cancella

        xData_Scomparso = xData_Scomparso.AddMonths(1)
        ' E.g. 17/05/2021 becomes 17/06/2021, then "01/06/2021". The date is rebuilt as text and
        ' parsed by CDate, so the result depends on the current culture reading the day first.
        xData_Scomparso = CDate("01/" & Format(xData_Scomparso, "MM/yyyy").ToString)
        Dim MM_AA_Inizio As String
        MM_AA_Inizio = ""

        MM_AA_Inizio = Format(xData_Scomparso, "dd/MM/yyyy")


        Dim xSt As String
        Dim xx As String
        Dim xis As Integer
        Dim xConta As Integer
        If Se_Lista_Cancello = True Then

            xx = ""
            ' Rows are ordered by category and then date so that the loop below prints each
            ' category header once, followed by its months.
            xx = "SELECT DataMeseAnno, TipoCategoria, MeseAnno, Codice FROM Movimenti WHERE CodiceFiscale = ? AND CDATE(DataMeseAnno) >= CDATE(?) ORDER BY TipoCategoria, CDATE(DataMeseAnno);"


            xLista.Items.Clear()
            If xUSR.Read_DTT_01(c_Mov, xUSR.Cn, xx, 1, "Movimenti", xCF, MM_AA_Inizio) = 0 Then Exit Sub ' errore o nessun rigo
            If c_Mov.Dt.Rows.Count < 1 Then Exit Sub ' nessun rigo
            Dim xTipoCat As String = ""
            Dim xAnnoMese As String = ""
            xTipoCat = ""
            xAnnoMese = ""
            xLista.Items.Add("CON SALVA -> CANCELLI")
            xLista.Items.Add("---------------------")

            For xis = 0 To c_Mov.Dt.Rows.Count - 1
                c_Mov.Dro = c_Mov.Dt.Rows(xis)

                If xTipoCat <> c_Mov.Dro("TipoCategoria").ToString.PadRight(30) Then
                    xTipoCat = c_Mov.Dro("TipoCategoria").ToString
                    xLista.Items.Add(xTipoCat)
                End If
                ' A month line is added only when MeseAnno differs from the previous row's.
                ' xAnnoMese is not reset at a category change, so a category whose first month
                ' equals the previous category's last shows no month line for it.
                If xAnnoMese <> c_Mov.Dro("MeseAnno").ToString Then
                    xAnnoMese = c_Mov.Dro("MeseAnno").ToString
                    xLista.Items.Add("       " & xAnnoMese)
                End If
            Next

            xLista.Visible = True

        Else

            ' Uses the same cutoff as the listing branch, so the rows shown there are the ones
            ' removed here; xConta receives the number of deleted rows.
            xSt = "DELETE FROM Movimenti WHERE (CodiceFiscale = ?) AND (CDATE(DataMeseAnno) >= CDATE(?));"
            xConta = 0
            Try
                xUSR.CMD = New OleDbCommand(xSt, xUSR.Cn)
                AggiungiParametri(xUSR.CMD, xCF, MM_AA_Inizio)
                xConta = xUSR.CMD.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Cancellazione Movimento fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Adds one Movimenti row and returns True with no success message. TipoCategoria is padded to
    ''' 30 characters and Data to 10, the others only to at least one. CodiceFiscaleUtente goes to
    ''' CodiceFiscale, Nome_Mese to MeseAnno and Valore to TotaleRigo.
    ''' </summary>
    Public Function Insert_Movimento(ByRef xRecMov As ClasRec.cRecMovimento, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String) As Boolean
        If Uscita(xCCC) Then Return False
        Dim Ok As Boolean = False
        Dim SQLStringa As String = ""
        SQLStringa = "INSERT INTO Movimenti (CodiceMov_Rigo, TipoCategoria, Data, CodiceFiscale, TipoFornitura, Periodo, DataMeseAnno, MeseAnno, Codice, Qta, TotaleRigo ) " & _
                    "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?);"
        If xUSR.Apri_DB(xUSR.Cn, "Movimenti") = False Then Return False
        Try
            xUSR.CMD = New OleDbCommand(SQLStringa, xUSR.Cn)
            AggiungiParametri(xUSR.CMD, _
                xRecMov.CodiceMov_Rigo.PadRight(1), _
                xRecMov.TipoCategoria.PadRight(30), _
                xRecMov.Data.PadRight(10), _
                xRecMov.CodiceFiscaleUtente.PadRight(1), _
                xRecMov.TipoFornitura.PadRight(1), _
                xRecMov.Periodo.PadRight(1), _
                xRecMov.DataMeseAnno.PadRight(1), _
                xRecMov.Nome_Mese.PadRight(1), _
                xRecMov.Codice.PadRight(1), _
                xRecMov.Qta.PadRight(1), _
                xRecMov.Valore.PadRight(1))
            xUSR.CMD.ExecuteNonQuery()
            Ok = True
        Catch ex As Exception
            MsgBox("Registrazione Movimento fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
        Return Ok
    End Function
    ''' <summary>
    ''' Returns the MeseAnno of the person's latest movement in that exact category by taking the
    ''' last row of the set ordered by CDATE(DataMeseAnno). Returns "" when gated, when the database
    ''' cannot be opened, when the read fails, or when no row exists.
    ''' </summary>
    Public Function Ultima_Fornitura_NelMeseAnnoDi(ByVal xCodiceFiscale As String, ByVal xTipoCategoria As String, ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String) As String
        If Uscita(xCCC) Then Return ""
        Dim xSqlstringa As String = ""
        Dim xMeseLetto As String = ""
        Dim xUltimoMeseLetto As String = ""
        Dim xResp As String

        Dim xRig As DataRow

        xSqlstringa = "SELECT MeseAnno FROM Movimenti WHERE CodiceFiscale = ? AND TipoCategoria = ? ORDER BY CDATE(DataMeseAnno);"

        If xUSR.Apri_DB(xUSR.Cn, "Movimenti") = False Then Return ""

        Dim xDt As New DataTable
        Dim xDa As New OleDbDataAdapter
        Try
            xDa = New OleDb.OleDbDataAdapter(xSqlstringa, xUSR.Cn)
            AggiungiParametri(xDa.SelectCommand, xCodiceFiscale, xTipoCategoria)
            xDa.Fill(xDt)
        Catch ex As Exception
            xResp = ""
            Return xResp
        End Try

        If xDt.Rows.Count = 0 Then Return ""

        xRig = xDt.Rows(xDt.Rows.Count - 1)

        xUltimoMeseLetto = xRig(0).ToString
        Return xUltimoMeseLetto

    End Function
    ''' <summary>
    ''' Fills xMOV2 with movements in one of three ways. Se_CodiceFiscale True selects by
    ''' CodiceFiscale and overrides the date choice. Otherwise Se_Data_01 False selects the Data
    ''' range xData_Da to xData_a inclusive, and True selects DataMeseAnno starting with the text of
    ''' xGG_CodiceFiscale. Returns False only when Read_DTT_01 gives 0; an empty result still
    ''' returns True after a message.
    ''' </summary>
    Public Function Select_Movimenti(ByRef xMOV2 As Cla_DaDt, ByRef xUser As ClaUtili.cUser, ByVal xCCC As String, ByVal xData_Da As String, ByVal xData_a As String, ByRef Se_Data_01 As Boolean, ByVal xGG_CodiceFiscale As String, ByVal Se_CodiceFiscale As Boolean) As Boolean
        Const BTTN_SI As Boolean = True
        Const BTTN_NO As Boolean = False
        ' Same test as Uscita, written inline.
        If xCCC <> "7" Then Return False
        Dim xSqlString As String = ""
        Dim xValori() As String = {}

        If Se_CodiceFiscale = False Then
            Select Case Se_Data_01
                Case BTTN_NO    ' Lo legge in base alla parte 02
                    ' CDATE on both sides compares dates rather than text: "10/01/2022" sorts
                    ' before "31/12/2021" as text but is later as a date, so it is correctly left
                    ' out of a 2021 range.
                    xSqlString = "SELECT TipoCategoria, CodiceFiscale, Data, DataMeseAnno, TipoFornitura, Periodo, MeseAnno, Codice, Qta, TotaleRigo, CodiceMov_Rigo FROM Movimenti WHERE CDATE(Movimenti.Data) >= CDATE(?) AND CDATE(Movimenti.Data) <= CDATE(?) ORDER BY TipoCategoria, CodiceFiscale, CDATE(DataMeseAnno), CodiceMov_Rigo;"
                    xValori = New String() {xData_Da, xData_a}

                Case BTTN_SI ' lo legge in base alla parte 03
                    xSqlString = "SELECT TipoCategoria, CodiceFiscale, Data, DataMeseAnno, TipoFornitura, Periodo, MeseAnno, Codice, Qta, TotaleRigo, CodiceMov_Rigo FROM Movimenti WHERE DataMeseAnno LIKE ? ORDER BY TipoCategoria, CodiceFiscale, CDATE(DataMeseAnno), CodiceMov_Rigo;"
                    xValori = New String() {xGG_CodiceFiscale & "%"}

            End Select
        End If

        If Se_CodiceFiscale = True Then
            xSqlString = "SELECT TipoCategoria, CodiceFiscale, Data, DataMeseAnno, TipoFornitura, Periodo, MeseAnno, Codice, Qta, TotaleRigo, CodiceMov_Rigo FROM Movimenti WHERE CodiceFiscale = ? ORDER BY TipoCategoria, CodiceFiscale, CDATE(DataMeseAnno), CodiceMov_Rigo;"
            xValori = New String() {xGG_CodiceFiscale}
        End If

        If xUser.Read_DTT_01(xMOV2, xUser.Cn, xSqlString, 1, "Movimenti", xValori) = 0 Then
            Select_Movimenti = False
            Exit Function
        End If
        Try
            If xMOV2.Dt.Rows.Count < 1 Then MsgBox("NESSUN MOVIMENTO!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Same three modes and return rules as Select_Movimenti, but the date range is applied to
    ''' DataMeseAnno instead of Data, and Se_Data_01 is passed ByVal.
    ''' </summary>
    Public Function Select_Movimenti_Data_Riferimento(ByRef xMOV2 As Cla_DaDt, ByRef xUser As ClaUtili.cUser, ByVal xCCC As String, ByVal xData_Da As String, ByVal xData_a As String, ByVal Se_Data_01 As Boolean, ByVal xGG_CodiceFiscale As String, ByVal Se_CodiceFiscale As Boolean) As Boolean
        '   Per data di riferimento intendo quella in Movimenti.DataMeseAnno
        Const BTTN_SI As Boolean = True
        Const BTTN_NO As Boolean = False

        If xCCC <> "7" Then Return False
        Dim xSqlString As String = ""
        Dim xValori() As String = {}

        If Se_CodiceFiscale = False Then
            Select Case Se_Data_01
                Case BTTN_NO    ' Lo legge in base alla parte 02
                    xSqlString = "SELECT TipoCategoria, CodiceFiscale, Data, DataMeseAnno, TipoFornitura, Periodo, MeseAnno, Codice, Qta, TotaleRigo, CodiceMov_Rigo FROM Movimenti WHERE CDATE(Movimenti.DataMeseAnno) >= CDATE(?) AND CDATE(Movimenti.DataMeseAnno) <= CDATE(?) ORDER BY TipoCategoria, CodiceFiscale, CDATE(DataMeseAnno), CodiceMov_Rigo;"
                    xValori = New String() {xData_Da, xData_a}

                Case BTTN_SI ' lo legge in base alla parte 03
                    xSqlString = "SELECT TipoCategoria, CodiceFiscale, Data, DataMeseAnno, TipoFornitura, Periodo, MeseAnno, Codice, Qta, TotaleRigo, CodiceMov_Rigo FROM Movimenti WHERE DataMeseAnno LIKE ? ORDER BY TipoCategoria, CodiceFiscale, CDATE(DataMeseAnno), CodiceMov_Rigo;"
                    xValori = New String() {xGG_CodiceFiscale & "%"}

            End Select
        End If

        If Se_CodiceFiscale = True Then
            xSqlString = "SELECT TipoCategoria, CodiceFiscale, Data, DataMeseAnno, TipoFornitura, Periodo, MeseAnno, Codice, Qta, TotaleRigo, CodiceMov_Rigo FROM Movimenti WHERE CodiceFiscale = ? ORDER BY TipoCategoria, CodiceFiscale, CDATE(DataMeseAnno), CodiceMov_Rigo;"
            xValori = New String() {xGG_CodiceFiscale}
        End If

        If xUser.Read_DTT_01(xMOV2, xUser.Cn, xSqlString, 1, "Movimenti", xValori) = 0 Then
            Select_Movimenti_Data_Riferimento = False
            Exit Function
        End If
        Try
            If xMOV2.Dt.Rows.Count < 1 Then MsgBox("NESSUN MOVIMENTO!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Deletes every movement whose DataMeseAnno falls in the inclusive range, with no confirmation
    ''' step and no Apri_DB call; the wait cursor is reset on both paths before the message.
    ''' </summary>
    Public Function Cancella_Movimenti(ByRef xMOV2 As Cla_DaDt, ByRef xUser As ClaUtili.cUser, ByVal xCCC As String, ByVal xData_Da As String, ByVal xData_a As String) As Boolean
        If xCCC <> "7" Then Return False
        Dim xSqlString As String = ""

        xSqlString = "DELETE FROM Movimenti WHERE CDATE(Movimenti.DataMeseAnno) >= CDATE(?) AND CDATE(Movimenti.DataMeseAnno) <= CDATE(?);"

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            xUser.CMD = New OleDbCommand(xSqlString, xUser.Cn)
            AggiungiParametri(xUser.CMD, xData_Da, xData_a)
            xUser.CMD.ExecuteNonQuery()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox("MOVIMENTI CANCELLATI!", MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox("ERRORE DI CANCELLAZIONE!", MsgBoxStyle.Information, "Info")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Refills xCombo with each distinct CodiceFiscale in Movimenti, sorted, through xUsr.cMOV. The
    ''' combo is cleared before the open, so a failed open leaves it empty.
    ''' </summary>
    Public Sub Select_CodiciFiscali_Mov(ByRef xUsr As ClaUtili.cUser, ByRef xCombo As ComboBox, ByVal xCCC As String)
        If Uscita(xCCC) Then Exit Sub

        xCombo.Items.Clear()
        If xUsr.Apri_DB(xUsr.Cn, "Movimenti") = False Then Exit Sub
        Dim xSqlstringa As String = ""

        xSqlstringa = "SELECT DISTINCT CodiceFiscale AS RES FROM Movimenti ORDER BY CodiceFiscale;"

        Try
            ' Cleared so that Fill does not append to codes from an earlier call, which would list
            ' them twice.
            xUsr.cMOV.Dt.Clear()
        Catch ex As Exception
        End Try

        Try
            xUsr.cMOV.Da = New OleDb.OleDbDataAdapter(xSqlstringa, xUsr.Cn)
            xUsr.cMOV.Da.Fill(xUsr.cMOV.Dt)
        Catch ex As Exception
            MsgBox("Lettura Ausili fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
            Exit Sub
        End Try
        If xUsr.cMOV.Dt.Rows.Count < 1 Then Exit Sub

        For xx As Integer = 0 To xUsr.cMOV.Dt.Rows.Count - 1
            xUsr.cMOV.Dro = xUsr.cMOV.Dt.Rows(xx)

            Try
                ' Each add has its own Try, so an item that fails is skipped rather than ending
                ' the fill.
                xCombo.Items.Add(xUsr.cMOV.Dro("RES").ToString)
            Catch ex As Exception
            End Try

        Next
    End Sub

    ''' <summary>
    ''' Returns the next number for nFater (category text starting "INCONTIN") or nSesat (any other
    ''' category) within the band of the user's district. The district gives a base number, its
    ''' first three digits become a LIKE prefix, and the highest VAL of matching values plus one is
    ''' returned. Districts with no base return 0 without querying. Unlike most methods here, it has
    ''' no xCCC gate.
    ''' </summary>
    Public Function Max_Valore_Fater_Sesat(ByVal xCAT As String, ByRef xUSR As ClaUtili.cUser) As Integer
        Dim xSql As String = ""
        Dim xRes As Integer
        Dim xnn As Integer

        Select Case Mid(xCAT, 1, 8)
            Case "INCONTIN"
                xSql = "SELECT MAX(VAL(nFater)) AS RES "
            Case Else
                xSql = "SELECT MAX(VAL(nSesat)) AS RES "
        End Select
        xSql = xSql & "FROM Anagrafiche "

        xRes = 0
        Select Case xUSR.Distretto
            Case "CALTANISSETTA"
                xRes = 1610
            Case "SOMMATINO"
                xRes = 1650
            Case "RIESI"
                xRes = 1660
            Case "SANTA CATERINA VILLARMOSA"
                xRes = 1620
            Case "GELA"
                xRes = 0
            Case Else
                xRes = 0
        End Select
        ' A 0 base ends the method before the database is touched, so the caller gets 0 rather
        ' than 1.
        If xRes = 0 Then Return 0
        xnn = 0

        Select Case Mid(xCAT, 1, 8)
            Case "INCONTIN"
                xSql = xSql & "WHERE nFater LIKE ?;"
            Case Else
                xSql = xSql & "WHERE nSesat LIKE ?;"
        End Select
        If xUSR.Apri_DB(xUSR.Cn, "Anagrafiche") = False Then Return 0 ' esce male
        Try
            xUSR.CMD = New OleDb.OleDbCommand(xSql, xUSR.Cn)
            ' E.g. base 1660 gives the prefix "166%", and a highest stored value of 166042 yields
            ' 166043.
            AggiungiParametri(xUSR.CMD, Mid(CStr(xRes), 1, 3) & "%")
            ' With no matching row MAX is null, the conversion to Integer throws into the empty
            ' catch, and xnn stays 0, so the first number returned is 1.
            xnn = xUSR.CMD.ExecuteScalar
        Catch ex As Exception

        End Try
        xnn += 1
        Return xnn
    End Function

    ''' <summary>
    ''' Builds the next authorisation number for the month of xData as two-digit year and month
    ''' followed by a counter. It reads the highest existing number starting with that year-month
    ''' and adds one, or starts at 001 when none is found.
    ''' </summary>
    Public Function Dammi_nAutorizzazione_Succ(ByRef xUSR As ClaUtili.cUser, ByVal xCCC As String, ByVal xData As String) As String
        '   Input xData dopo aver aggiunti 2 mesi come giorni 90 . Es.: mese = 01/01/2020 , in = dd/mm/yyyy
        If Uscita(xCCC) Then Return ""
        Dim xnn As Integer = 0
        Dim xS As String
        Dim xA As Short = 12
        Dim xM As Short = 1
        Dim xDataConversa As Date = Nothing

        Try
            xDataConversa = CDate(xData)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Errore")
            Return ""
        End Try
        ' E.g. 15/03/2021 gives xA 21 and xM 3, so the pattern below becomes '2103%'.
        xA = CInt(Format(xDataConversa, "yy"))
        xM = CInt(Format(xDataConversa, "MM"))
        xS = ""
        ' The prefix is joined into the SQL text rather than bound as a parameter, unlike the
        ' other statements in this class.
        xS = "SELECT MAX(VAL(nAutorizzazione)) AS RES FROM Anagrafiche WHERE LEFT(nAutorizzazione, 4) LIKE '" & Format(xA, "00").ToString & Format(xM, "00").ToString & "%';"

        ' A failed open returns xnn, still 0, converted implicitly to the text "0".
        If xUSR.Apri_DB(xUSR.Cn, "Anagrafiche") = False Then Return xnn ' esce male
        Try
            xUSR.CMD = New OleDb.OleDbCommand(xS, xUSR.Cn)
            ' With no match MAX is null, ToString gives "" and CInt throws into the empty catch,
            ' leaving xnn at 0.
            xnn = CInt(xUSR.CMD.ExecuteScalar.ToString)
        Catch ex As Exception

        End Try
        xA = xA * 100 ' aa00

        ' Any value below 1201001 is treated as no existing number. With xA 2100 and xM 3 the
        ' start is (2100 + 3) × 1000 + 1 = 2103001, while an existing maximum of 2103007 gives
        ' 2103008.
        If xnn < 1201001 Then
            xnn = (xA + xM) * 1000 + 1
        Else
            xnn += 1
        End If
        Return xnn.ToString
    End Function

End Class
