Imports System.IO

' Test helpers: a fresh data folder made as the README makes it, and answers to the program's message boxes.
Public Module Ambiente
    Public Risposta As DialogResult = DialogResult.OK
    Public Titoli As New List(Of String)
    Private WithEvents Orologio As System.Windows.Forms.Timer

    ' Makes ASL.dll and CL.dll from data/*.sql with sqlite3 in a new folder, copies the rest of data/ and makes it the working directory.
    Public Function NuovaCartella() As String
        Dim xDati As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "data"))
        Dim xCartella As String = Path.Combine(Path.GetTempPath(), "ausili-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(xCartella)
        For Each xFile As String In Directory.GetFiles(xDati)
            If Not xFile.EndsWith(".dll") And Not xFile.EndsWith(".db") Then File.Copy(xFile, Path.Combine(xCartella, Path.GetFileName(xFile)))
        Next
        Sqlite(xCartella, "ASL.dll", "ASL.sql")
        Sqlite(xCartella, "CL.dll", "CL.sql")
        Environment.CurrentDirectory = xCartella
        Titoli.Clear()
        Risposta = DialogResult.OK
        AvviaRisponditore()
        Return xCartella
    End Function

    Public Sub Sqlite(ByVal xCartella As String, ByVal xDb As String, ByVal xSql As String)
        Dim xInfo As New ProcessStartInfo("sqlite3", """" & xDb & """ "".read " & xSql & """") With {.WorkingDirectory = xCartella, .UseShellExecute = False}
        Using xP As Process = Process.Start(xInfo)
            xP.WaitForExit()
            Assert.AreEqual(0, xP.ExitCode, "sqlite3 " & xSql)
        End Using
    End Sub

    ' A new user whose connections ClaP.Pre_Cns has set from connessione.txt.
    Public Function NuovoUtente() As IXVOVEX.ClaUtili.cUser
        Dim xUSR As New IXVOVEX.ClaUtili.cUser
        Dim xClaP As New IXVOVEX.ClaP
        xClaP.Pre_Cns(xUSR)
        Return xUSR
    End Function

    Public Sub Sql(ByVal xUSR As IXVOVEX.ClaUtili.cUser, ByVal xSql As String)
        xUSR.Apri_DB(xUSR.Cn, "test")
        Dim xCmd As New OleDb.OleDbCommand(xSql, xUSR.Cn)
        xCmd.ExecuteNonQuery()
    End Sub

    Public Function Scalare(ByVal xUSR As IXVOVEX.ClaUtili.cUser, ByVal xSql As String) As String
        xUSR.Apri_DB(xUSR.Cn, "test")
        Return New OleDb.OleDbCommand(xSql, xUSR.Cn).ExecuteScalar().ToString
    End Function

    ' The program's main form, shown and loaded in a fresh data folder.
    Public Function ApriProgramma() As DAusili.fIns
        NuovaCartella()
        Dim xF As New DAusili.fIns
        xF.Show()
        Application.DoEvents()
        Return xF
    End Function

    Public Function Trova(Of T As Control)(ByVal xForm As Form, ByVal xNome As String) As T
        Return CType(xForm.Controls.Find(xNome, True)(0), T)
    End Function

    ' A key pressed in a control, as the keyboard raises it.
    Public Function Tasto(ByVal xControl As Control, ByVal xKey As Keys) As KeyEventArgs
        Dim xE As New KeyEventArgs(xKey)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(xControl, {xE})
        Application.DoEvents()
        Return xE
    End Function

    Public Sub Clic(ByVal xForm As Form, ByVal xNome As String)
        Dim xC As Control = Trova(Of Control)(xForm, xNome)
        If TypeOf xC Is Button Then
            Assert.IsTrue(xC.CanSelect, xNome & " non cliccabile")
            CType(xC, Button).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(xC, {EventArgs.Empty})
        End If
        Application.DoEvents()
    End Sub

    Public Errore As Exception

    ' Runs xAzione on the form named xNome once it is open (a modal dialog), on the test's thread, then closes it.
    Public Sub AlApririsi(ByVal xNome As String, ByVal xAzione As Action(Of Form))
        Errore = Nothing
        Dim xT As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler xT.Tick, Sub()
                                Dim xF As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = xNome)
                                If xF Is Nothing Then Return
                                xT.Stop()
                                Try
                                    xAzione(xF)
                                Catch ex As Exception
                                    Errore = ex
                                End Try
                                If Not xF.IsDisposed Then xF.Close()
                            End Sub
        xT.Start()
    End Sub

    Private Function CartellaPdf() As String
        Return IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
    End Function

    ' The PDFs that the CUPS-PDF printer has written into $HOME/PDF so far.
    Public Function PdfPresenti() As String()
        If Not IO.Directory.Exists(CartellaPdf) Then Return New String() {}
        Return IO.Directory.GetFiles(CartellaPdf, "*.pdf")
    End Function

    ' The text of the PDF that the printer writes next, after xPresenti.
    Public Function PdfDopo(ByVal xPresenti As String()) As String
        For i As Integer = 1 To 100
            Dim xNuovi As String() = PdfPresenti().Except(xPresenti).ToArray
            If xNuovi.Length > 0 Then
                Threading.Thread.Sleep(500)
                Dim xP As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & xNuovi(0) & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Return xP.StandardOutput.ReadToEnd
            End If
            Threading.Thread.Sleep(200)
        Next
        Return ""
    End Function

    ' A message box shown on the test's thread gets Risposta; its caption is kept in Titoli.
    Private Sub AvviaRisponditore()
        If Orologio Is Nothing Then Orologio = New System.Windows.Forms.Timer With {.Interval = 30}
        Orologio.Start()
    End Sub

    Private Sub Orologio_Tick(sender As Object, e As EventArgs) Handles Orologio.Tick
        For Each xForm As Form In Application.OpenForms.Cast(Of Form).ToList
            If xForm.GetType.Name.Contains("MessageBox") AndAlso xForm.Visible Then
                Titoli.Add(xForm.Text)
                xForm.DialogResult = Risposta
            End If
        Next
    End Sub
End Module

' A test fixture on the running program: fIns open in a fresh data folder, DB a connection of the test's own.
Public MustInherit Class ConProgramma
    Protected F As DAusili.fIns
    Protected DB As IXVOVEX.ClaUtili.cUser

    Protected Sub Apri_Programma()
        F = ApriProgramma()
        DB = NuovoUtente()
    End Sub

    ' LOGIN, then the button of the panel.
    Protected Sub Entra(ByVal xBottone As String)
        Tasto(Trova(Of TextBox)(F, "Tc"), Keys.Enter)
        Clic(F, xBottone)
    End Sub

    Protected Function T(ByVal xNome As String) As Control
        Return Trova(Of Control)(F, xNome)
    End Function

    <TearDown>
    Public Sub Chiudi()
        F.Dispose()
    End Sub
End Class
