' Searches Tab_Distributivo for a row whose CodFarmaco_TQta equals the code followed by the
' quantity, then returns a distribution schema string. It returns an empty string when the
' connection cannot be opened.
Option Compare Text
Imports OleDb
Public Class cSchemaDistr
    Dim SQL As String = ""

    Public Function SeEsisteVediSchemaDistributivo(ByRef xCnDISTR As OleDbConnection, ByRef xCodice As String, ByRef xQta As String) As String
        Dim vSeEsiste As Boolean = False
        Dim vSchema As String = ""
        SQL = "SELECT * FROM Tab_Distributivo WHERE CodFarmaco_TQta = ?;"
        Try
            ' The connection is left open afterwards.
            If xCnDISTR.State = ConnectionState.Closed Then xCnDISTR.Open()
        Catch ex As Exception
            MsgBox("Apertura file fallita!", MsgBoxStyle.Critical, "Errore")
            Return ""
        End Try
        Try
            Dim cmd As OleDbCommand = New OleDbCommand(SQL, xCnDISTR)
            ' The key is plain concatenation, so code "ABC" with quantity "10" searches for
            ' "ABC10". The single ? placeholder is bound by position.
            cmd.Parameters.AddWithValue("?", xCodice & xQta)
            Using dr As OleDbDataReader = cmd.ExecuteReader(CommandBehavior.SingleResult)
                ' Reading stops at the first matching row.
                While dr.Read                'RICERCA
                    vSeEsiste = True
                    Exit While
                End While
            End Using
        Catch ex As Exception
            MsgBox("Lettura schema distributivo fallito!", MsgBoxStyle.Critical, "Errore")
        Finally
        End Try
        vSchema = "CF 1  0  1  0  1  0  1"
        Return vSchema
    End Function

End Class
