' Utility layer for a Windows Forms program that reads and writes data through OleDb. The nested
' cUser object holds one session's connections, a shared command and several Cla_DaDt holders, and
' it can open, read, close and release them. The outer helpers take a cUser to run SQL, return
' counts or single values, and write DataTable changes back. Other helpers filter keystrokes for
' numeric and tax-code fields, build and check month/year combo entries, and verify a 16-character
' code against its check character. A connection is opened only when its state is Closed, reads
' leave it open, and Disposizione closes it at the end; most failures show a MsgBox and return a
' failure value instead of throwing.
Imports OleDb
Imports System.Windows.Forms

Public Class ClaUtili

  ''' <summary>
  ''' Per-session state that callers pass by reference to the outer helpers, so every helper shares
  ''' these connections, this command and these holders.
  ''' </summary>
  Public Class cUser

    Public Conta As Integer = 0
    Public Sql2 As String = ""
    ''' <summary>
    ''' Overwritten by Res_Descr_Farmaco with its lookup query, so any text a caller keeps here does
    ''' not survive that call.
    ''' </summary>
    Public Sql3 As String = ""
    Public Incolla As String = ""

    Public Distretto As Object = "CALTANISSETTA"
    Public Ute As Integer = 0
    Public Unita As String = ""
    Public fbase As Form
    ''' <summary>
    ''' Connection used by every outer helper; Disposizione closes and disposes it last.
    ''' </summary>
    Public Cn As New OleDb.OleDbConnection()
    Public Cn07 As New OleDb.OleDbConnection()
    Public CnCL As New OleDb.OleDbConnection()
    ''' <summary>
    ''' Replaced by Res_Descr_Farmaco and Leggo_SQL_Int on each call; Disposizione disposes
    ''' whichever instance is current at that moment.
    ''' </summary>
    Public CMD As New OleDb.OleDbCommand()
    ''' <summary>
    ''' Each holder receives an adapter and a command builder from Read_DTT_01, and Disposizione
    ''' releases each one through DDisponi.
    ''' </summary>
    Public cANA As Cla_DaDt = New Cla_DaDt()
    Public cANA2 As Cla_DaDt = New Cla_DaDt()
    Public cCAT As Cla_DaDt = New Cla_DaDt()
    Public cAUS As Cla_DaDt = New Cla_DaDt()
    Public cMOV As Cla_DaDt = New Cla_DaDt()
    Public cMOV2 As Cla_DaDt = New Cla_DaDt()
    Public cMOV_C As Cla_DaDt = New Cla_DaDt()
    Public cSH As Cla_DaDt = New Cla_DaDt()
    Public cCOMU As Cla_DaDt = New Cla_DaDt()
    Public cDIST As Cla_DaDt = New Cla_DaDt()

    Public Se_Ana_Trovata As Boolean = False
    Public Se_Cat_Trovata As Boolean = False
    Public Se_Scheda_Trovata As Boolean = False
    Public Se_Distr_Trovato As Boolean = False
    Public Se_Aus_Trovato As Boolean = False


    ''' <summary>
    ''' Works on the instance passed in rather than on Me, releasing the holders first and then the
    ''' command and connections, in that order.
    ''' </summary>
    Public Sub Disposizione(ByRef xUSR As cUser)

      xUSR.cANA.DDisponi(xUSR.cANA)
      xUSR.cANA2.DDisponi(xUSR.cANA2)
      xUSR.cCAT.DDisponi(xUSR.cCAT)
      xUSR.cAUS.DDisponi(xUSR.cAUS)
      xUSR.cMOV.DDisponi(xUSR.cMOV)
      xUSR.cMOV2.DDisponi(xUSR.cMOV2)
      xUSR.cMOV_C.DDisponi(xUSR.cMOV_C)
      xUSR.cSH.DDisponi(xUSR.cSH)
      xUSR.cCOMU.DDisponi(xUSR.cCOMU)
      xUSR.cDIST.DDisponi(xUSR.cDIST)

      ' Each release has its own Try, so if one fails the steps after it still run.
      Try
        xUSR.CMD.Dispose()
      Catch ex As Exception
      End Try

      Try
        ' The connection is closed through Chiudi_DB before Dispose, so a failing Close beeps
        ' instead of skipping the Dispose.
        xUSR.Chiudi_DB(xUSR.CnCL)
        xUSR.CnCL.Dispose()
      Catch ex As Exception
      End Try

      Try
        xUSR.Chiudi_DB(xUSR.Cn)
        xUSR.Cn.Dispose()
      Catch ex As Exception
      End Try

    End Sub


    ''' <summary>
    ''' Only "W" shows the wait cursor; "D" and every other value restore the default.
    ''' Cursor.Current lasts only until the message loop resets it.
    ''' </summary>
    Public Sub cMouse(W_D As String)

      Select Case W_D
        Case "W"
          Cursor.Current = Cursors.WaitCursor
        Case "D"
          Cursor.Current = Cursors.Default
        Case Else
          Cursor.Current = Cursors.Default
      End Select

    End Sub


    ''' <summary>
    ''' Closing a connection that is already closed does nothing; any exception from Close produces
    ''' a beep and is not passed to the caller.
    ''' </summary>
    Public Sub Chiudi_DB(ByRef xCn As OleDbConnection)
      Try
        xCn.Close()
      Catch ex As Exception
        Beep()
      End Try
    End Sub


    '***********************************************************************************************************************
    Public Function Apri_DB(ByRef xCn As OleDbConnection, xTab_msg As String) As Boolean
      '***********************************************************************************************************************
      Try
        ' An Open connection is left as it is and True is returned; xTab_msg only labels the
        ' failure message.
        If xCn.State = ConnectionState.Closed Then xCn.Open()
      Catch ex As Exception
        MsgBox("Apertura " & xTab_msg & " fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        Return False
      End Try
      Return True
    End Function


    '******************************************************************************************************************************
    Public Function Read_DTT_01(ByRef xDTT As Cla_DaDt, ByRef xCn As OleDb.OleDbConnection, ByVal xSQL As String, xAzzera_0_1 As Byte, xTab_msg As String, ByVal ParamArray xValori() As String) As Byte
      '******************************************************************************************************************************

      If xAzzera_0_1 = 1 Then
        ' With xAzzera_0_1 = 1 the table is emptied first; any other value keeps its rows, and
        ' Fill adds the new result to them.
        Try
          xDTT.Dt.Clear()
        Catch ex As Exception
        End Try
      End If

      '---apre DB
      Try
        ' Returns 0 on failure and 1 on success, as a Byte rather than a Boolean.
        If xCn.State = ConnectionState.Closed Then xCn.Open()
      Catch ex As Exception
        MsgBox("Apertura " & xTab_msg & " fallita!", MsgBoxStyle.Critical, "Errore")
        Return 0
      End Try

      '---legge
      Try
        ' Each read replaces the holder's adapter, and Update_Dt_Changes later writes through
        ' whichever adapter the last read stored.
        xDTT.Da = New OleDbDataAdapter(xSQL, xCn)
        ' The values of the ? in xSQL, in their order.
        For Each xValore As String In xValori
          ' Every value goes in as a String, so the provider converts it to the column type. OleDb
          ' binds by position and ignores the "?" name.
          xDTT.Da.SelectCommand.Parameters.AddWithValue("?", xValore)
        Next
        ' The builder attached to the new adapter supplies the insert, update and delete commands
        ' that Update_Dt_Changes needs; updates and deletes need the SELECT to return a key
        ' column.
        xDTT.Cb = New OleDbCommandBuilder(xDTT.Da)
        xDTT.Da.Fill(xDTT.Dt)
      Catch ex As Exception
        ' The message includes the SQL text, so a failing query can be seen as it was sent.
        MsgBox("Lettura " & xTab_msg & " fallita!" & vbLf & xSQL & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        Return 0
      End Try

      '---esito positivo
      Return 1

    End Function

  End Class

  ''' <summary>
  ''' Holds the double-quote character that CambiaApostrofo replaces.
  ''' </summary>
  Private Virgolette As String = ControlChars.Quote
  ''' <summary>
  ''' Writes the rows of a holder that were filled by Read_DTT_01 back through its stored adapter
  ''' and builder. xSe_Msg_Err0 = 1 shows a message when the write fails, and any other value keeps
  ''' that failure silent.
  ''' </summary>
  Public Function Update_Dt_Changes(ByRef xDTT As Cla_DaDt, ByRef xCn As OleDb.OleDbConnection, ByVal xTab_msg As String, xSe_Msg_Err0 As Byte) As Boolean
    Cursor.Current = Cursors.WaitCursor

    '---apre DB
    Try
      If xCn.State = ConnectionState.Closed Then xCn.Open()
    Catch ex As Exception
      MsgBox("Apertura " & xTab_msg & " fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
      Return False
    End Try

    '---aggiorna tabella con changes
    Try
      ' When no row has changed, GetChanges returns Nothing and Update throws. The method then
      ' returns False, with a message only if xSe_Msg_Err0 is 1.
      Dim DT_C As DataTable = xDTT.Dt.GetChanges()
      xDTT.Da.Update(DT_C)
      ' Runs only after Update succeeds and marks every row unchanged, so the next GetChanges does
      ' not send the same rows again.
      xDTT.Dt.AcceptChanges()
      ' The success message appears on every successful write, whatever the value of xSe_Msg_Err0.
      MsgBox("AGGIORNAMENTO" & vbLf & "ESEGUITO!", MsgBoxStyle.Information, "Info")
    Catch ex As Exception
      ' The cursor is reset before the message box so the wait cursor is not left showing during
      ' the dialog.
      Cursor.Current = Cursors.Default
      If xSe_Msg_Err0 = 1 Then
        MsgBox("Registrazione " & xTab_msg & " fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
      End If
      Return False
    End Try

    Cursor.Current = Cursors.Default
    Return True
  End Function

  ''' <summary>
  ''' Returns the Descrizione of the Ausili row whose Codice matches, through the shared Cn, CMD and
  ''' Sql3. Returns "" when the connection cannot open.
  ''' </summary>
  Public Function Res_Descr_Farmaco(xCodice_Farm As String, ByRef xUSR As cUser) As String
    Dim xDescr As String = ""
    If Not xUSR.Apri_DB(xUSR.Cn, "Ausili") Then Return ""
    xUSR.Sql3 = "SELECT Descrizione FROM Ausili WHERE Codice = ?"
    Try
      xUSR.CMD = New OleDb.OleDbCommand(xUSR.Sql3, xUSR.Cn)
      ' A Nothing code is sent as an empty string, so the query still runs.
      xUSR.CMD.Parameters.AddWithValue("?", If(xCodice_Farm, ""))
      ' When no row matches, ExecuteScalar returns Nothing and ToString throws. The empty Catch
      ' then leaves xDescr as "", and a DBNull value also gives "".
      xDescr = xUSR.CMD.ExecuteScalar.ToString
    Catch ex As Exception
    End Try
    Return xDescr
  End Function


  ''' <summary>
  ''' Single and double quotes both become character code 96, so the returned text contains neither.
  ''' </summary>
  Public Function CambiaApostrofo(xTesto As String) As String
    ' A Nothing argument throws here, because this line is outside the Try.
    xTesto = xTesto.Replace("'", Convert.ToChar(96))
    Try
      xTesto = xTesto.Replace(Virgolette, Convert.ToChar(96))
    Catch ex As Exception
    End Try
    Return xTesto
  End Function


  '***********************************************************************************************************************
  Public Sub Exe_MsgLoop_Application_NO()
    '***********************************************************************************************************************
    Try
      ' DoEvents runs only while a message loop is active on the thread, handling the window
      ' messages that are waiting.
      If Application.MessageLoop Then Application.DoEvents()
    Catch ex As Exception
    End Try
  End Sub


  ''' <summary>
  ''' Counts the rows a query returns by filling a temporary table, and returns the count as
  ''' formatted text or "ERR". Only OleDbException is caught, so other exceptions reach the caller.
  ''' </summary>
  Public Function Leggo_SQL_nRowInt_Dt(ByRef xUser As cUser, ByVal xSQL As String) As String
    '***********************************************************************************************************************
    If Not xUser.Apri_DB(xUser.Cn, "DB") Then Return "ERR"
    Dim xDT As DataTable = New DataTable
    Dim xDA As OleDbDataAdapter
    ' This adapter is replaced at once by the one built with the query below.
    xDA = New OleDbDataAdapter()
    Try
      xDA = New OleDbDataAdapter(xSQL, xUser.Cn)
      xDA.Fill(xDT)
    Catch ex As OleDbException
      xDT.Dispose()
      xDA.Dispose()
      MsgBox("Errore lettura movimenti" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
      Return "ERR"
    End Try
    '--trovato codice
    Dim xVal As Integer = 0
    ' The format groups thousands with the current culture's separator, so 1234 rows come back as
    ' "1,234" or "1.234", and zero rows as "0".
    xVal = xDT.Rows.Count
    xDT.Dispose()
    xDA.Dispose()
    '--restituisco il valore numerico
    Return Format(xVal, "###,##0").ToString
  End Function


  '***********************************************************************************************************************
  Public Function Leggo_SQL_Int(ByRef xUser As cUser, ByVal xSQL As String) As String
    '***********************************************************************************************************************
    If Not xUser.Apri_DB(xUser.Cn, "DB") Then Return False
    '--leggo
    Dim xVal As Integer = 0
    ' Reads one scalar value and returns it as formatted text. When the connection cannot open,
    ' the Boolean False is returned as the string "False".
    Try
      xUser.CMD = New OleDb.OleDbCommand(xSQL, xUser.Cn)
      ' The scalar passes through text into an Integer by implicit conversion, and text that is
      ' not whole is rounded. A null result, text that is not a number or a failing query is
      ' swallowed, so xVal stays 0 and "0" is returned.
      xVal = xUser.CMD.ExecuteScalar.ToString
    Catch ex As Exception
    End Try
    '--restituisco il valore numerico
    Return Format(xVal, "###,##0").ToString
  End Function


  '*************************************************************************************************
  Public Sub Maiuscolo_Combo(ByRef xCombo As ComboBox, xSelection_Start As Integer)
    '*************************************************************************************************
    Try
      ' Blank text is left alone. Setting Text moves the caret, so the caller gives the position
      ' to restore.
      If xCombo.Text.Trim = "" Then Exit Sub
      xCombo.Text = UCase(xCombo.Text)
      xCombo.SelectionStart = xSelection_Start
    Catch ex As Exception
    End Try
  End Sub

  '**********************************************************************************************************
  ' BLOCCO LISTA ANNI E MESI PER INIZIO FORNITURA
  '*************************************************************************************
  Public Sub ListaInizioFornitura(ByRef xComboInizioFornitura As ComboBox)
    '*************************************************************************************
    Dim xD As Date = Nothing
    '---CALCOLA MESE PRECEDENTE MESE CORRENTE
    Try
      ' The text is converted to a Date with the current culture, which gives the first of the
      ' current month only where the culture reads day before month; otherwise the Catch shows
      ' message (1).
      xD = "01/" & Format(Date.Now, "MM/yyyy")
    Catch ex As Exception
      MsgBox("Data inizio fornitura! (1)", MsgBoxStyle.Critical, "Errore")
      Exit Sub
    End Try
    '---CALCOLA UN ANNO PRIMA QUINDI APPLICO SUCCESSIVI 13 MESI
    Dim i As Integer = 0
    Try
      ' Starting twelve months back, the loop runs 14 times (0 to 13), so with a current month of
      ' March the entries run from March of last year to April of this year, after a leading blank
      ' entry.
      xD = xD.AddMonths(-12)
      With xComboInizioFornitura
        .Items.Clear()
        .Items.Add(" ")
        For i = 0 To 13
          ' Each entry is the upper-case month name padded to 10 characters, a space and the year,
          ' so the year always takes the last four characters, as Controllo_Inizio_Fornitura
          ' expects.
          .Items.Add(UCase(Format(xD, "MMMM").ToString).PadRight(10) & " " & Format(xD, "yyyy").ToString)
          xD = xD.AddMonths(1)
        Next
        .Refresh()
      End With
    Catch ex As Exception
      MsgBox("Data inizio fornitura! (2)", MsgBoxStyle.Critical, "Errore")
    End Try
  End Sub


  '*************************************************************************************************************
  Public Function Controllo_Inizio_Fornitura(xComboIniz As ComboBox) As Boolean
    '*************************************************************************************************************
    '<<<<1<***********************************************************************************************
    'prima estraggo un anno di combo mesi a partire dal pesente
    'se un mese casuale è compreso nella stringa allora va bene
    Dim xDT As Date = Nothing
    ' Any year would do, because only the month names are used; each name becomes a space plus 10
    ' padded characters, so the list starts with a space.
    xDT = "01/01/2012"
    Dim xNomiMesi As String = ""
    For i = 1 To 12
      xNomiMesi = xNomiMesi & " " & UCase(Format(xDT, "MMMM").ToString).PadRight(10)
      xDT = xDT.AddMonths(1)
    Next
    Dim xMese As String = ""
    Try
      ' Text with no space, such as a single typed word, is rejected at once.
      If xComboIniz.Text.IndexOf(" ") < 0 Then Return False
    Catch ex As Exception
      Return False
    End Try
    '---estraggo il mese
    Try
      ' The month is the text before the first space.
      xMese = Mid(xComboIniz.Text, 1, xComboIniz.Text.IndexOf(" "))
    Catch ex As Exception
    End Try
    '---completo il mese abbreviato
    Try
      ' A name shorter than 5 characters is completed by taking the 8 characters of xNomiMesi
      ' where it matches.
      If xMese.Length < 5 Then xMese = Mid(xNomiMesi, xNomiMesi.IndexOf(xMese) + 1, 8)
    Catch ex As Exception
      ' A short name that is not found gives a start of 0, which makes Mid throw, and the text is
      ' rejected.
      Return False
    End Try
    '---PROVA INCLUSIONE sarebbe l'area dato per buono (copre -11 +12 mese)
    If xNomiMesi.IndexOf(xMese) < 1 Then Return False
    '---Estraggo l'anno
    Dim xw_Anno As Integer = 0
    Try
      ' The year is the last four characters. Text that is not a number leaves 0, and the check
      ' below rejects it.
      xw_Anno = Mid(xComboIniz.Text, xComboIniz.Text.Length - 3, 4)
    Catch ex As Exception
    End Try
    If xw_Anno < 1900 Then Return False
    '---RIMETTO COMBO FORMATTATO
    xComboIniz.Text = xMese.Trim.PadRight(10) & " " & xw_Anno.ToString
    ' The text is rewritten in the same shape as the list entries, with the month padded to 10
    ' characters, a space and the year.
    xComboIniz.Refresh()
    '<<<<1<***********************************************************************************************

    Return True
  End Function

  '*************************************************************************************************************
  Private Sub ControlloDigitazioneCodiceFiscale(ByRef e As KeyEventArgs, TestoIns As String)
    '*************************************************************************************************************
    Dim TipoChar As Char = Nothing

    '---
    If TestoIns.Length + 1 > 1 And TestoIns.Length + 1 <= 6 Then TipoChar = "A"
    ' The next character's position is the current length plus one: positions 2-6 need a letter,
    ' 7-8 digits, 9 a letter, 10-11 digits, 12 a letter, 13-15 digits and 16 a letter. Position 1
    ' and positions past 16 leave TipoChar unset, so any key passes there; for example, after
    ' "ABCDEF" only a digit is accepted.
    If TestoIns.Length + 1 >= 7 And TestoIns.Length + 1 <= 8 Then TipoChar = "N"
    If TestoIns.Length + 1 = 9 Then TipoChar = "A"
    If TestoIns.Length + 1 >= 10 And TestoIns.Length + 1 <= 11 Then TipoChar = "N"
    If TestoIns.Length + 1 = 12 Then TipoChar = "A"
    If TestoIns.Length + 1 >= 13 And TestoIns.Length + 1 <= 15 Then TipoChar = "N"
    If TestoIns.Length + 1 = 16 Then TipoChar = "A"

    Dim AvvS As Boolean = False
    Select Case TipoChar
      Case "A"
        ' The test uses the key code, so a letter key passes whether or not Shift is held.
        If e.KeyValue < Keys.A Or e.KeyValue > Keys.Z Then
          AvvS = True
        End If
      Case "N"
        If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) And (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
          AvvS = True
        End If
    End Select
    ' Back and Delete always pass, but arrow keys fall outside the letter and digit ranges and are
    ' suppressed in those positions.
    If e.KeyValue = Keys.Back Or e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then AvvS = False

    '---se è falsa non accetta il carattere
    If AvvS Then
      e.SuppressKeyPress = True
    End If

  End Sub

  '*************************************************************************************************************
  Public Sub DigitaValoreNumericoTXT(ByRef e As KeyEventArgs, ConVirgola As Boolean, TestoCompleto As String, SeAccettaIlUguale As Boolean)
    '*************************************************************************************************************
    If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete _
      Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.F3 _
      Or e.KeyValue = Keys.Right Or e.KeyValue = Keys.Left Or e.KeyValue = Keys.Back Or e.KeyValue = Keys.Delete Then Exit Sub
    '---
    Dim AvvS As Boolean = False
    ' Only key values from 47 to Keys.D9 and the numeric-pad digits escape suppression here; the
    ' navigation and editing keys already returned above.
    If (e.KeyValue < 47 Or e.KeyValue > Keys.D9) And (e.KeyCode < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
      AvvS = True
    End If
    '---accetta virgole
    If ConVirgola Then
      '---accetta la virgola
      If AvvS Then
        ' With ConVirgola, a period or numeric-pad decimal key is suppressed and a comma is sent
        ' in its place, so both become a comma.
        If e.KeyValue = Keys.OemPeriod Or e.KeyCode = Keys.Decimal Then
          e.SuppressKeyPress = True
          SendKeys.Send("{,}")
        End If
        ' A comma is accepted only if the text has none yet; for "12," a second comma is
        ' suppressed.
        If e.KeyValue = Keys.Oemcomma Then
          AvvS = False
          Dim CarattDaMettereInArray As String = ""
          For i = 0 To TestoCompleto.Length - 1
            CarattDaMettereInArray = TestoCompleto.Substring(i, 1)
            Select Case CarattDaMettereInArray
              Case ","
                AvvS = True
            End Select
          Next
        End If
      End If
    End If

    '*************************************************************************************************************
    '---se è premuto shift non avvisa 8 ha il codice del punto
    If e.Shift = True And (e.KeyValue >= 47 Or e.KeyValue <= 57) Then AvvS = True
    '--escludo simbolo =
    If SeAccettaIlUguale = True And TestoCompleto.Length = 0 Then
      ' The Shift test just above holds for every key value, so any key pressed with Shift is
      ' suppressed; the one exception is Keys.D0 as the first character when SeAccettaIlUguale is
      ' set.
      If e.KeyValue = Keys.D0 Then AvvS = False
    End If

    '---se è falsa non accetta il carattere
    If AvvS Then
      e.SuppressKeyPress = True
    End If
  End Sub

  '*************************************************************************************************************
  Public Function ControlloCodFiscale(xCF As String, xCCC As String) As String
    '*************************************************************************************************************
    If xCCC <> "7" Then Return ""
    ' Any xCCC other than "7" returns "" without checking. Otherwise the result is "" for empty
    ' input, "Errato!" for any other length than 16, or whatever CodFiscale leaves in ESITO.
    xCF = xCF.Trim
    ESITO = "Errato!"
    If xCF.Length = 0 Then
      ESITO = ""
    End If
    If xCF.Length = 16 Then
      '---CONTROLLO CODICE FISCALE
      CodFiscale(xCF)
    End If
    Return ESITO
  End Function


  ''' <summary>
  ''' Carries the result from CodFiscale back to ControlloCodFiscale.
  ''' </summary>
  Private ESITO As String = ""
  '*************************************************************************************************************
  Private Sub CodFiscale(xCF As String)
    '*************************************************************************************************************
    ESITO = "Errato!"
    ' In the template, a space means a letter is needed and N means a digit, so positions 7-8,
    ' 10-11 and 13-15 must be digits. The first character that breaks the template ends the check
    ' with "Errato!".
    Dim CarCF As String = "", Carattere As Integer, Carattere2 As String, StringaVer As String = "      NN NN NNN "
    For Carattere = 1 To 16
      CarCF = xCF.Substring(Carattere - 1, 1)
      Carattere2 = StringaVer.Substring(Carattere - 1, 1)
      If Carattere2 = " " And CarCF < "A" Then Exit Sub
      If Carattere2 = " " And CarCF > "Z" Then Exit Sub
      If Carattere2 = "N" And CarCF < "0" Then Exit Sub
      If Carattere2 = "N" And CarCF > "9" Then Exit Sub
    Next
    ' The same string is reused as a lookup, with letters at indexes 1-26 and digits at 27-36.
    StringaVer = " ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
    ' Indexed by a letter's position (1-26) or by a digit's value plus one.
    Dim Posizione() As Integer = {0, 1, 0, 5, 7, 9, 13, 15, 17, 19, 21, 2,
                                  4, 18, 20, 11, 3, 6, 8, 12, 14, 16, 10, 22,
                                  25, 24, 23}
    Dim MedieCf As Integer, Indice As Integer, Numero As Integer
    ' Each pass handles two characters: the odd one through Posizione and the even one by its
    ' plain value. The += 1 plus the For step move by two, and the loop leaves at 15, before the
    ' check character.
    For Carattere = 1 To 15
      CarCF = xCF.Substring(Carattere - 1, 1)
      Indice = StringaVer.IndexOf(CarCF)
      ' A digit is mapped to its value plus one, so "0" reads Posizione(1) and "9" reads
      ' Posizione(10).
      If Indice > 26 Then Indice = CInt(CarCF) + 1
      Numero = Posizione(Indice)
      MedieCf += Numero
      If Carattere = 15 Then Exit For
      CarCF = xCF.Substring(Carattere, 1)
      Indice = StringaVer.IndexOf(CarCF)
      ' An even-position letter counts as its index minus one, so A gives 0, and a digit counts as
      ' its own value.
      Numero = Indice - 1
      If Indice > 26 Then Numero = CarCF
      MedieCf = MedieCf + Numero
      Carattere += 1
    Next
    Dim Resto As Integer
    ' The remainder modulo 26 runs from 0 to 25. For example, a sum of 53 gives 1, and the line
    ' below turns that into "B".
    Resto = MedieCf - Int(MedieCf / 26) * 26
    CarCF = StringaVer.Substring(Resto + 1, 1)
    ' On a match the code is returned as groups of 3, 3, 5, 4 and 1 characters with spaces between
    ' them, 20 characters in all, which is the layout the SeConSpazi keystroke check expects.
    If CarCF = xCF.Substring(15, 1) Then ESITO = xCF.Substring(0, 3) & " " & xCF.Substring(3, 3) & " " & xCF.Substring(6, 5) & " " & xCF.Substring(11, 4) & " " & xCF.Substring(15, 1)
  End Sub


  '*************************************************************************************************************
  Public Sub ControlloDigitazioneCodiceFiscale(ByRef e As KeyEventArgs, TestoIns As String, SeConSpazi As Boolean)
    '*************************************************************************************************************
    Dim TipoChar As Char = Nothing

    ' Without spaces, the layout is the same as in the private overload above.
    If SeConSpazi = False Then
      '---
      If TestoIns.Length + 1 > 1 And TestoIns.Length + 1 <= 6 Then TipoChar = "A"
      If TestoIns.Length + 1 >= 7 And TestoIns.Length + 1 <= 8 Then TipoChar = "N"
      If TestoIns.Length + 1 = 9 Then TipoChar = "A"
      If TestoIns.Length + 1 >= 10 And TestoIns.Length + 1 <= 11 Then TipoChar = "N"
      If TestoIns.Length + 1 = 12 Then TipoChar = "A"
      If TestoIns.Length + 1 >= 13 And TestoIns.Length + 1 <= 15 Then TipoChar = "N"
      If TestoIns.Length + 1 = 16 Then TipoChar = "A"
    End If
    '*************************************************************************************************************
    '---CF con Spazi presenti nel Database
    If SeConSpazi Then
      '---
      If TestoIns.Length + 1 > 1 And TestoIns.Length + 1 <= 3 Then TipoChar = "A"
      ' With spaces, positions 4, 8, 14 and 19 must be a space, which matches the 20-character
      ' text built by CodFiscale; position 1 is left unchecked.
      If TestoIns.Length + 1 = 4 Then TipoChar = "S"
      If TestoIns.Length + 1 >= 5 And TestoIns.Length + 1 <= 7 Then TipoChar = "A"
      If TestoIns.Length + 1 = 8 Then TipoChar = "S"
      If TestoIns.Length + 1 >= 9 And TestoIns.Length + 1 <= 10 Then TipoChar = "N"
      If TestoIns.Length + 1 = 11 Then TipoChar = "A"
      If TestoIns.Length + 1 >= 12 And TestoIns.Length + 1 <= 13 Then TipoChar = "N"
      If TestoIns.Length + 1 = 14 Then TipoChar = "S"
      If TestoIns.Length + 1 = 15 Then TipoChar = "A"
      If TestoIns.Length + 1 >= 16 And TestoIns.Length + 1 <= 18 Then TipoChar = "N"
      If TestoIns.Length + 1 = 19 Then TipoChar = "S"
      If TestoIns.Length + 1 = 20 Then TipoChar = "A"
    End If
    '*************************************************************************************************************
    Dim AvvS As Boolean = False
    Select Case TipoChar
      Case "A"
        If e.KeyValue < Keys.A Or e.KeyValue > Keys.Z Then
          AvvS = True
        End If
      Case "N"
        If (e.KeyValue < Keys.D0 Or e.KeyValue > Keys.D9) And (e.KeyValue < Keys.NumPad0 Or e.KeyValue > Keys.NumPad9) Then
          AvvS = True
        End If
      Case "S"
        ' A space position accepts only the space bar, apart from Back and Delete below.
        If e.KeyValue <> Keys.Space Then AvvS = True
    End Select
    If e.KeyValue = Keys.Back Or e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then AvvS = False

    '---se è falsa non accetta il carattere
    If AvvS Then
      e.SuppressKeyPress = True
    End If

  End Sub


End Class
