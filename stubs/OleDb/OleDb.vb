' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not have.
' It keeps the members the program calls and hands the work on to SQLite (Mono.Data.Sqlite):
' the Data Source of the connection string names the SQLite file, and the Jet SQL that the
' program writes (CDATE, VAL, LEFT, & joining text, ? bound by position) is run as SQLite.
Imports System.Data.Common
Imports System.Text.RegularExpressions

Namespace OleDb

    Public Class OleDbException
        Inherits DbException
        Public Sub New(ByVal xMessage As String, ByVal xInner As Exception)
            MyBase.New(xMessage, xInner)
        End Sub
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String = ""
        Friend Inner As SqliteConnection

        Public ReadOnly Property State As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        ' The file is the Data Source of the OLE DB string, with its quotes taken off; a missing file is an error, as with Jet.
        Public Sub Open()
            Dim xFile As Match = Regex.Match(ConnectionString, "Data Source\s*=\s*'?([^';]*)'?", RegexOptions.IgnoreCase)
            If Not xFile.Success OrElse xFile.Groups(1).Value.Trim = "" Then Throw New OleDbException("Data Source mancante nella stringa di connessione.", Nothing)
            JetSql.Registra()
            Close()
            Inner = New SqliteConnection("Data Source=" & xFile.Groups(1).Value & ";FailIfMissing=True")
            Try
                Inner.Open()
            Catch ex As Exception
                Inner = Nothing
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Values As New List(Of Object)

        ' OLE DB binds by position: the name is not used.
        Public Function AddWithValue(ByVal xName As String, ByVal xValue As Object) As Object
            Values.Add(xValue)
            Return xValue
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal xSql As String, ByVal xConnection As OleDbConnection)
            CommandText = xSql
            Connection = xConnection
        End Sub

        Friend Function Crea() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("La connessione non è aperta.")
            End If
            Dim xCmd As New SqliteCommand(JetSql.Traduci(CommandText), Connection.Inner)
            For Each xValue As Object In Parameters.Values
                xCmd.Parameters.Add(New SqliteParameter With {.Value = If(xValue, DBNull.Value)})
            Next
            Return xCmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return JetSql.Esegui(Function() Crea().ExecuteNonQuery())
        End Function

        Public Function ExecuteScalar() As Object
            Return JetSql.Esegui(Function() Crea().ExecuteScalar())
        End Function

        Public Function ExecuteReader(ByVal xBehavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(JetSql.Esegui(Function() Crea().ExecuteReader(xBehavior)))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private Inner As SqliteDataReader

        Friend Sub New(ByVal xReader As SqliteDataReader)
            Inner = xReader
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand
        Friend Builder As OleDbCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(ByVal xSql As String, ByVal xConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(xSql, xConnection)
        End Sub

        Friend Function Crea() As SqliteDataAdapter
            Return New SqliteDataAdapter(SelectCommand.Crea())
        End Function

        Public Function Fill(ByVal xTable As DataTable) As Integer
            Return Aperto(Function() Crea().Fill(xTable))
        End Function

        Public Function Fill(ByVal xSet As DataSet, ByVal xTableName As String) As Integer
            Return Aperto(Function() Crea().Fill(xSet, xTableName))
        End Function

        Public Function Update(ByVal xTable As DataTable) As Integer
            Return Aperto(Function() Aggiornatore().Update(xTable))
        End Function

        Public Function Update(ByVal xSet As DataSet, ByVal xTableName As String) As Integer
            Return Aperto(Function() Aggiornatore().Update(xSet, xTableName))
        End Function

        Private Function Aperto(ByVal xLavoro As Func(Of Integer)) As Integer
            Return JetSql.Aperta(SelectCommand.Connection, xLavoro)
        End Function

        ' Without a command builder or commands of its own the adapter cannot save, as with Jet; the
        ' builder's commands are the ones SQLite's own builder derives from the SELECT that holds the key.
        Private Function Aggiornatore() As SqliteDataAdapter
            If Builder Is Nothing AndAlso UpdateCommand Is Nothing AndAlso DeleteCommand Is Nothing Then
                Throw New InvalidOperationException("Update richiede un OleDbCommandBuilder.")
            End If
            Dim xDa As SqliteDataAdapter = Crea()
            Dim xCb As New SqliteCommandBuilder(xDa)
            xDa.InsertCommand = xCb.GetInsertCommand()
            xDa.UpdateCommand = xCb.GetUpdateCommand()
            xDa.DeleteCommand = xCb.GetDeleteCommand()
            Return xDa
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Implements IDisposable

        Private Adapter As OleDbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal xAdapter As OleDbDataAdapter)
            Adapter = xAdapter
            xAdapter.Builder = Me
        End Sub

        Public Function GetUpdateCommand() As OleDbCommand
            Return Comando(Function(xCb) xCb.GetUpdateCommand())
        End Function

        Public Function GetDeleteCommand() As OleDbCommand
            Return Comando(Function(xCb) xCb.GetDeleteCommand())
        End Function

        Private Function Comando(ByVal xGet As Func(Of SqliteCommandBuilder, SqliteCommand)) As OleDbCommand
            Dim xCn As OleDbConnection = Adapter.SelectCommand.Connection
            Return JetSql.Aperta(xCn, Function() New OleDbCommand(xGet(New SqliteCommandBuilder(Adapter.Crea())).CommandText, xCn))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' Jet's SQL as SQLite runs it.
    Friend Module JetSql
        Private Registrate As Boolean = False

        Friend Sub Registra()
            If Registrate Then Return
            SqliteFunction.RegisterFunction(GetType(JetCDate))
            SqliteFunction.RegisterFunction(GetType(JetVal))
            SqliteFunction.RegisterFunction(GetType(JetLeft))
            SqliteFunction.RegisterFunction(GetType(JetNoCase))
            Registrate = True
        End Sub

        ' Outside the quoted text: & joins text (||) and LEFT( is the function JETLEFT, since LEFT is a keyword in SQLite.
        Friend Function Traduci(ByVal xSql As String) As String
            Dim xParti() As String = Regex.Split(xSql, "('(?:[^']|'')*')")
            For i As Integer = 0 To xParti.Length - 1 Step 2
                xParti(i) = Regex.Replace(xParti(i).Replace("&", "||"), "\bLEFT\s*\(", "JETLEFT(", RegexOptions.IgnoreCase)
            Next
            Return String.Join("", xParti)
        End Function

        ' As ADO.NET's adapter and command builder do, a closed connection is opened for the work and closed after it.
        Friend Function Aperta(Of T)(ByVal xCn As OleDbConnection, ByVal xLavoro As Func(Of T)) As T
            Dim xChiusa As Boolean = xCn IsNot Nothing AndAlso xCn.State = ConnectionState.Closed
            If xChiusa Then xCn.Open()
            Try
                Return Esegui(xLavoro)
            Finally
                If xChiusa Then xCn.Close()
            End Try
        End Function

        Friend Function Esegui(Of T)(ByVal xLavoro As Func(Of T)) As T
            Try
                Return xLavoro()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
    End Module

    ' CDATE: a date written in the current culture, as text that compares and sorts; text that is no date is an error.
    <SqliteFunction(Name:="CDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetCDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            ' An exception handed back is raised by SQLite as the statement's error.
            If Not IsDate(args(0)) Then Return New InvalidCastException("Tipo di dati non corrispondente: '" & args(0).ToString & "' non è una data.")
            Return CDate(args(0)).ToString("yyyy-MM-dd HH:mm:ss")
        End Function
    End Class

    ' VAL: the leading number of a text, 0 where there is none.
    <SqliteFunction(Name:="VAL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetVal
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0.0
            Return Val(args(0).ToString)
        End Function
    End Class

    <SqliteFunction(Name:="JETLEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetLeft
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            Return Left(args(0).ToString, CInt(args(1)))
        End Function
    End Class

    ' Text columns (COLLATE NOCASE) compare as Jet compares them: regardless of case and of trailing spaces.
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Public Class JetNoCase
        Inherits SqliteFunction
        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), True)
        End Function
    End Class

End Namespace
