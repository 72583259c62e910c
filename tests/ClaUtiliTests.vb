''' <summary>
''' Exercises the methods of one shared ClaUtili instance without any database: checking a fiscal
''' code, listing the supply start months, completing a typed start month and replacing quotes.
''' Tests that need a ComboBox build their own. Apart from that instance, no state passes between
''' tests.
''' </summary>
<TestFixture>
Public Class ClaUtiliTests

    Private U As New IXVOVEX.ClaUtili

    <Test>
    Public Sub ControlloCodFiscale_SpacesAValidCode_AndRefusesTheRest()
        ' A valid code comes back in groups of 3, 3, 5, 4 and 1 characters. A changed last
        ' character, or a letter among the digits, gives Errato!. An empty code, or 1 as the
        ' second argument, gives an empty string.
        Assert.AreEqual("RSS MRA 80A01 H501 U", U.ControlloCodFiscale("RSSMRA80A01H501U", "7"))
        Assert.AreEqual("Errato!", U.ControlloCodFiscale("RSSMRA80A01H501A", "7"))
        Assert.AreEqual("Errato!", U.ControlloCodFiscale("RSSMRA8XA01H501U", "7"))
        Assert.AreEqual("", U.ControlloCodFiscale("", "7"))
        Assert.AreEqual("", U.ControlloCodFiscale("RSSMRA80A01H501U", "1"))
    End Sub

    <Test>
    Public Sub ListaInizioFornitura_ListsFourteenItalianMonthsAfterABlank()
        Dim xCombo As New ComboBox
        U.ListaInizioFornitura(xCombo)
        Assert.AreEqual(15, xCombo.Items.Count)
        Assert.AreEqual(" ", xCombo.Items(0))
        ' Item 1 is the month twelve before the current one: its upper-case name padded to 10, a
        ' space, then the year. Item 14 is thirteen months after it, one month past the current
        ' month.
        Dim xD As Date = New Date(Date.Now.Year, Date.Now.Month, 1).AddMonths(-12)
        Dim xAtteso As String = UCase(Format(xD, "MMMM")).PadRight(10) & " " & xD.Year.ToString
        Assert.AreEqual(xAtteso, xCombo.Items(1))
        Assert.AreEqual(Format(xD.AddMonths(13), "yyyy"), Right(xCombo.Items(14).ToString, 4))
        ' Format uses the current culture, so this match on Italian month names holds only under
        ' an Italian culture.
        StringAssert.IsMatch("^(GENNAIO|FEBBRAIO|MARZO|APRILE|MAGGIO|GIUGNO|LUGLIO|AGOSTO|SETTEMBRE|OTTOBRE|NOVEMBRE|DICEMBRE) +\d{4}$", xCombo.Items(1).ToString)
    End Sub

    <Test>
    Public Sub Controllo_Inizio_Fornitura_CompletesAnAbbreviatedMonth_AndRefusesAnOldYear()
        Dim xCombo As New ComboBox
        xCombo.Text = "GEN 2024"
        Assert.IsTrue(U.Controllo_Inizio_Fornitura(xCombo))
        ' GEN is completed to GENNAIO and padded to 10 characters, which leaves four spaces before
        ' the year. An old year, an unknown month or a missing year all return False.
        Assert.AreEqual("GENNAIO    2024", xCombo.Text)
        xCombo.Text = "MARZO 1899"
        Assert.IsFalse(U.Controllo_Inizio_Fornitura(xCombo))
        xCombo.Text = "PIPPO 2024"
        Assert.IsFalse(U.Controllo_Inizio_Fornitura(xCombo))
        xCombo.Text = "GENNAIO"
        Assert.IsFalse(U.Controllo_Inizio_Fornitura(xCombo))
    End Sub

    <Test>
    Public Sub CambiaApostrofo_TurnsQuotesIntoBackticks()
        Assert.AreEqual("L`AQUILA `X`", U.CambiaApostrofo("L'AQUILA ""X"""))
    End Sub

End Class
