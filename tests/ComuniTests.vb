Imports System.Data.SqlClient

' ClasseRicerca.aRicercaDal_CAP_Localita_Pr against the SQL Server stand-in (stubs/SqlServer).
<TestFixture>
Public Class ComuniTests

    <Test>
    Public Sub Town_ByCapAndByName_FirstRowWins_BlankKeepsThePrevious()
        ' The towns database is built fresh from COMUNI.sql in a new folder and served over TDS.
        ' The connection string uses the port read back from Porta.
        Dim xCartella As String = NuovaCartella()
        Sqlite(xCartella, "COMUNI.db", "COMUNI.sql")
        Dim xServer As New SqlServer.ServerTds(0, "COMUNI.db")
        Try
            Dim xCn As New SqlConnection("Data Source=127.0.0.1," & xServer.Porta & ";User ID=ausili;Password=x;Encrypt=false;Pooling=false;Connect Timeout=5")
            Dim xRis As New FenneDor.Ris
            Dim xRicerca As New FenneDor.ClasseRicerca
            ' ApriFormRicercaDG makes xRis the result the search writes into (Modulo.ClaRisultato).
            xRicerca.ApriFormRicercaDG(New OleDb.OleDbConnection, "COMUNI", "Cap", "COMUNI", xRis)

            ' Each call overwrites Valore1 to Valore3 of xRis. For Cap 93010 several towns match,
            ' and the name kept is that of the first matching row.
            xRicerca.aRicercaDal_CAP_Localita_Pr("Cap", "93012", xCn, xRis)
            Assert.AreEqual("93012|GELA|CL", xRis.Valore1 & "|" & xRis.Valore2.Trim & "|" & xRis.Valore3)
            xRicerca.aRicercaDal_CAP_Localita_Pr("Localita", "SAN CATALDO", xCn, xRis)
            Assert.AreEqual("93017|SAN CATALDO|CL", xRis.Valore1 & "|" & xRis.Valore2.Trim & "|" & xRis.Valore3)
            xRicerca.aRicercaDal_CAP_Localita_Pr("Cap", "93010", xCn, xRis)
            Assert.AreEqual("BOMPENSIERE", xRis.Valore2.Trim)
            ' A blank key leaves the previous result in place, while a Cap with no match empties
            ' Valore2. The empty Titoli shows that neither case put up a message box.
            xRicerca.aRicercaDal_CAP_Localita_Pr("Cap", "  ", xCn, xRis)
            Assert.AreEqual("BOMPENSIERE", xRis.Valore2.Trim)
            xRicerca.aRicercaDal_CAP_Localita_Pr("Cap", "00000", xCn, xRis)
            Assert.AreEqual("", xRis.Valore2)
            Assert.IsEmpty(Titoli)
        Finally
            ' Stopping the server in Finally frees it even when an assertion fails.
            xServer.Ferma()
        End Try
    End Sub

End Class
