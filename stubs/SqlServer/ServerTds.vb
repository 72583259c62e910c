' Stand-in for a SQL Server: listens on 127.0.0.1 and speaks only as much TDS (7.4) as the managed
' SqlClient needs to log in and to run a query with parameters through sp_executesql; the query runs
' on a SQLite file and its rows go back as NVARCHAR columns. No TLS, no credential check.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Accetta gives each accepted client its own background thread, where Servi reads whole TDS
''' messages and answers PRELOGIN, LOGIN7, RPC and transaction-manager requests with one reply
''' message each; any other message type gets no reply here, while SQL Server answers every request.
''' </summary>
Public Class ServerTds

    Private Ascolto As TcpListener
    Private ReadOnly Database As String

    ' The port and the SQLite file come from App.config (Porta, Database).
    Public Shared Sub Main()
        Dim xServer As New ServerTds(CInt(System.Configuration.ConfigurationManager.AppSettings("Porta")), System.Configuration.ConfigurationManager.AppSettings("Database"))
        Console.WriteLine("TDS su 127.0.0.1:" & xServer.Porta & " - " & xServer.Database)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub New(ByVal xPorta As Integer, ByVal xDatabase As String)
        Database = Path.GetFullPath(xDatabase)
        Ascolto = New TcpListener(IPAddress.Loopback, xPorta)
        Ascolto.Start()
        Dim xT As New Thread(AddressOf Accetta) With {.IsBackground = True}
        xT.Start()
    End Sub

    Public ReadOnly Property Porta As Integer
        Get
            Return CType(Ascolto.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Ferma()
        Ascolto.Stop()
    End Sub

    Private Sub Accetta()
        Try
            Do
                Dim xClient As TcpClient = Ascolto.AcceptTcpClient()
                Dim xT As New Thread(Sub() Servi(xClient)) With {.IsBackground = True}
                xT.Start()
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Servi(ByVal xClient As TcpClient)
        Using xClient
            Dim xS As NetworkStream = xClient.GetStream()
            Try
                Do
                    Dim xTipo As Byte
                    Dim xDati() As Byte = Leggi_Messaggio(xS, xTipo)
                    If xDati Is Nothing Then Exit Do
                    Select Case xTipo
                        Case &H12 : Scrivi(xS, &H4, Prelogin())
                        Case &H10 : Scrivi(xS, &H4, Login_Ack())
                        Case &H3 : Scrivi(xS, &H4, Rpc(xDati))
                        Case &HE : Scrivi(xS, &H4, Fatto(&HFD, 0, 0, 0))
                    End Select
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ' A message: packets (8-byte header, big-endian length) up to the one whose status says end of message.
    Private Function Leggi_Messaggio(ByVal xS As Stream, ByRef xTipo As Byte) As Byte()
        Dim xMsg As New MemoryStream
        Do
            Dim xTesta() As Byte = Leggi(xS, 8)
            If xTesta Is Nothing Then Return Nothing
            xTipo = xTesta(0)
            Dim xCorpo() As Byte = Leggi(xS, (CInt(xTesta(2)) << 8 Or xTesta(3)) - 8)
            If xCorpo Is Nothing Then Return Nothing
            xMsg.Write(xCorpo, 0, xCorpo.Length)
            If (xTesta(1) And 1) = 1 Then Return xMsg.ToArray
        Loop
    End Function

    Private Function Leggi(ByVal xS As Stream, ByVal xN As Integer) As Byte()
        Dim xB(xN - 1) As Byte
        Dim xLetti As Integer = 0
        While xLetti < xN
            Dim n As Integer = xS.Read(xB, xLetti, xN - xLetti)
            If n = 0 Then Return Nothing
            xLetti += n
        End While
        Return xB
    End Function

    Private Sub Scrivi(ByVal xS As Stream, ByVal xTipo As Byte, ByVal xDati() As Byte)
        Dim xPos As Integer = 0
        Dim xId As Byte = 1
        Do
            Dim xN As Integer = Math.Min(4088, xDati.Length - xPos)
            Dim xUltimo As Boolean = xPos + xN >= xDati.Length
            Dim xTesta() As Byte = {xTipo, CByte(If(xUltimo, 1, 0)), CByte((xN + 8) >> 8), CByte((xN + 8) And &HFF), 0, 0, xId, 0}
            xS.Write(xTesta, 0, 8)
            xS.Write(xDati, xPos, xN)
            xPos += xN
            xId = CByte((xId + 1) And &HFF)
            If xUltimo Then Exit Do
        Loop
    End Sub

    ' PRELOGIN answer: a version, no encryption, the default instance, no MARS.
    Private Function Prelogin() As Byte()
        Dim xOpzioni()() As Byte = {New Byte() {0, 16, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim xCodici() As Byte = {0, 1, 2, 4}
        Dim xB As New List(Of Byte)
        Dim xPos As Integer = xCodici.Length * 5 + 1
        For i As Integer = 0 To xCodici.Length - 1
            xB.AddRange({xCodici(i), CByte(xPos >> 8), CByte(xPos And &HFF), 0, CByte(xOpzioni(i).Length)})
            xPos += xOpzioni(i).Length
        Next
        xB.Add(&HFF)
        For Each xO As Byte() In xOpzioni
            xB.AddRange(xO)
        Next
        Return xB.ToArray
    End Function

    Private Shared ReadOnly Collazione() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    ' LOGIN7 answer: database, collation and packet size, LOGINACK for TDS 7.4, DONE.
    Private Function Login_Ack() As Byte()
        Dim xB As New List(Of Byte)
        Token_Var(xB, &HE3, Join({New Byte() {1}, BVarchar("COMUNI"), BVarchar("master")}))
        Token_Var(xB, &HE3, Join({New Byte() {7, 5}, Collazione, New Byte() {0}}))
        Token_Var(xB, &HE3, Join({New Byte() {4}, BVarchar("4096"), BVarchar("4096")}))
        Token_Var(xB, &HAD, Join({New Byte() {1, &H74, 0, 0, &H4}, BVarchar("SqlServer"), New Byte() {1, 0, 0, 0}}))
        xB.AddRange(Fatto(&HFD, 0, 0, 0))
        Return xB.ToArray
    End Function

    ' sp_executesql: the statement, its parameter list, then the parameters by name.
    Private Function Rpc(ByVal xD() As Byte) As Byte()
        ' The procedure name or ID at the start of the RPC is skipped unread, so every RPC is run
        ' as sp_executesql, unlike SQL Server, which calls the named procedure.
        Dim p As Integer = CInt(BitConverter.ToUInt32(xD, 0))
        If BitConverter.ToUInt16(xD, p) = &HFFFF Then
            p += 4
        Else
            p += 2 + 2 * BitConverter.ToUInt16(xD, p)
        End If
        p += 2
        Dim xValori As New List(Of KeyValuePair(Of String, String))
        While p < xD.Length
            Dim xNome As String = Encoding.Unicode.GetString(xD, p + 1, 2 * xD(p))
            p += 1 + 2 * xD(p) + 1
            Dim xTipo As Byte = xD(p)
            ' Parameters of any type but the two text types checked here give an error, while SQL
            ' Server also takes integer, date and other typed parameters.
            If xTipo <> &HE7 And xTipo <> &HEF Then Return Errore("Tipo di parametro non gestito: " & xTipo)
            Dim xMax As Integer = BitConverter.ToUInt16(xD, p + 1)
            p += 3 + 5
            Dim xValore As String = Nothing
            If xMax = &HFFFF Then
                Dim xTesto As New MemoryStream
                p += 8
                Do
                    Dim xPezzo As Integer = CInt(BitConverter.ToUInt32(xD, p))
                    p += 4
                    If xPezzo = 0 Then Exit Do
                    xTesto.Write(xD, p, xPezzo)
                    p += xPezzo
                Loop
                xValore = Encoding.Unicode.GetString(xTesto.ToArray)
            Else
                Dim xLen As Integer = BitConverter.ToUInt16(xD, p)
                p += 2
                If xLen <> &HFFFF Then xValore = If(xTipo = &HE7, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(xD, p, xLen) : p += xLen
            End If
            xValori.Add(New KeyValuePair(Of String, String)(xNome, xValore))
        End While
        If xValori.Count = 0 Then Return Errore("Nessuna istruzione.")
        Return Esegui(xValori(0).Value, xValori.Skip(2).ToList)
    End Function

    ' The statement on SQLite; its rows as COLMETADATA and ROW tokens.
    Private Function Esegui(ByVal xSql As String, ByVal xParametri As List(Of KeyValuePair(Of String, String))) As Byte()
        Dim xB As New List(Of Byte)
        Try
            Using xCn As New SqliteConnection("Data Source=" & Database & ";FailIfMissing=True")
                xCn.Open()
                ' The statement text goes to SQLite as written, so T-SQL that SQLite lacks, such
                ' as TOP, fails here though SQL Server runs it.
                Using xCmd As New SqliteCommand(xSql, xCn)
                    For Each xP As KeyValuePair(Of String, String) In xParametri
                        xCmd.Parameters.AddWithValue(xP.Key, xP.Value)
                    Next
                    Using xR As SqliteDataReader = xCmd.ExecuteReader()
                        Dim xColonne As New List(Of Byte) From {&H81, CByte(xR.FieldCount And &HFF), CByte(xR.FieldCount >> 8)}
                        For i As Integer = 0 To xR.FieldCount - 1
                            xColonne.AddRange(Join({New Byte() {0, 0, 0, 0, 1, 0, &HE7, &H40, &H1F}, Collazione, BVarchar(xR.GetName(i))}))
                        Next
                        xB.AddRange(xColonne)
                        Dim xRighe As Integer = 0
                        While xR.Read()
                            xB.Add(&HD1)
                            For i As Integer = 0 To xR.FieldCount - 1
                                If xR.IsDBNull(i) Then
                                    xB.AddRange({&HFF, &HFF})
                                Else
                                    Dim xV() As Byte = Encoding.Unicode.GetBytes(xR.GetValue(i).ToString)
                                    xB.AddRange(BitConverter.GetBytes(CUShort(xV.Length)))
                                    xB.AddRange(xV)
                                End If
                            Next
                            xRighe += 1
                        End While
                        xB.AddRange(Fatto(&HFF, &H10, &HC1, xRighe))
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Return Errore(ex.Message)
        End Try
        xB.AddRange({&H79, 0, 0, 0, 0})
        xB.AddRange(Fatto(&HFE, 0, &HE0, 0))
        Return xB.ToArray
    End Function

    ' An ERROR token (class 16) and the DONEPROC that carries its error flag.
    Private Function Errore(ByVal xMessaggio As String) As Byte()
        Dim xM() As Byte = Encoding.Unicode.GetBytes(xMessaggio)
        Dim xB As New List(Of Byte)
        Token_Var(xB, &HAA, Join({BitConverter.GetBytes(50000), New Byte() {1, 16}, BitConverter.GetBytes(CUShort(xMessaggio.Length)), xM, BVarchar("SqlServer"), BVarchar(""), BitConverter.GetBytes(1)}))
        xB.AddRange(Fatto(&HFE, 2, 0, 0))
        Return xB.ToArray
    End Function

    Private Shared Function Fatto(ByVal xToken As Byte, ByVal xStato As Integer, ByVal xComando As Integer, ByVal xRighe As Long) As Byte()
        Return Join({New Byte() {xToken}, BitConverter.GetBytes(CUShort(xStato)), BitConverter.GetBytes(CUShort(xComando)), BitConverter.GetBytes(xRighe)})
    End Function

    Private Shared Sub Token_Var(ByVal xB As List(Of Byte), ByVal xToken As Byte, ByVal xDati() As Byte)
        xB.Add(xToken)
        xB.AddRange(BitConverter.GetBytes(CUShort(xDati.Length)))
        xB.AddRange(xDati)
    End Sub

    Private Shared Function BVarchar(ByVal xTesto As String) As Byte()
        Return Join({New Byte() {CByte(xTesto.Length)}, Encoding.Unicode.GetBytes(xTesto)})
    End Function

    Private Shared Function Join(ByVal xParti()() As Byte) As Byte()
        Return xParti.SelectMany(Function(x) x).ToArray
    End Function

End Class
