' The start and the home screen of fIns.
<TestFixture>
Public Class ProgrammaTests

    <Test>
    Public Sub Start_OpensDatabases_LoginUnlocks_AndEachButtonShowsItsPanel()
        ' ApriProgramma returns the main form. Nothing showed a box at start, and the 15 start
        ' months are the blank plus fourteen of ListaInizioFornitura.
        Dim xF As DAusili.fIns = ApriProgramma()
        Try
            Assert.IsEmpty(Titoli)
            Assert.AreEqual(15, Trova(Of ComboBox)(xF, "ComboInizioFornitura").Items.Count)
            ' ButtUtente stays disabled until Enter in Tc logs in and shows Butt_Menu.
            Assert.IsFalse(Trova(Of Button)(xF, "ButtUtente").Enabled)
            Tasto(Trova(Of TextBox)(xF, "Tc"), Keys.Enter)
            Assert.IsTrue(Trova(Of Button)(xF, "Butt_Menu").Visible, "Butt_Menu")
            For Each xCoppia As String() In {({"ButtUtente", "PanelUtente"}), ({"ButtScheda", "PanelSchedaUtente"}), ({"ButtAusili", "PanelAusili"}), ({"ButtTotali", "PanelTotali"}), ({"ButtHome", "PanelBase"})}
                Clic(xF, xCoppia(0))
                ' Each button must leave exactly its own panel visible among the five.
                For Each xP As String In {"PanelBase", "PanelUtente", "PanelSchedaUtente", "PanelAusili", "PanelTotali"}
                    Assert.AreEqual(xP = xCoppia(1), Trova(Of Panel)(xF, xP).Visible, xCoppia(0) & " " & xP)
                Next
            Next
            Clic(xF, "Butt_Menu")
            Assert.IsTrue(Trova(Of Panel)(xF, "Panel_Menu").Visible, "Panel_Menu")
            Clic(xF, "ButtExit")
            ' ButtExit disposes the form, so the second Dispose in Finally does nothing more.
            Assert.IsTrue(xF.IsDisposed, "Exit")
        Finally
            xF.Dispose()
        End Try
    End Sub

End Class
