Partial Public Class fIns
    Inherits System.Windows.Forms.Form

    Private Sub Butt_Statistica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Butt_Statistica.Click
        Dim X As New FenneDor.ClasseRicerca
        X.Apri_Form_Controllo_Statistica(USR)
    End Sub

    Private Sub Butt_Mov_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Butt_Mov.Click
        Dim X As New FenneDor.ClasseRicerca
        X.Apri_Form_Controllo_Mov(USR)
    End Sub

    Private Sub Butt_Comune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Butt_Comune.Click
        Dim X As New FenneDor.ClasseRicerca
        X.Apri_Form_Controllo_Anagrafiche(USR.Cn, USR.CnCL)
    End Sub

    Private Sub ButtCopiaDati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtCopiaDati.Click
        Copia_Dati()
    End Sub

    ' The emergency copy, once a day at 12:15 (Label29).
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Any tick outside 12:15 clears Una_Volta, so the copy can run again at the next 12:15;
        ' Ora starts as Nothing, which also counts as different.
        If Ora <> "12:15" Then Una_Volta = False : Exit Sub
        ' Una_Volta stops the later ticks within the same minute from copying again, and a missing
        ' USR skips the copy because Copia_Dati reads USR.Unita.
        If Una_Volta Or USR Is Nothing Then Exit Sub
        Una_Volta = True
        Copia_Dati()
    End Sub

    ' ASL.dll and CL.dll into the backup folder that My.Settings.CartellaCopia names.
    Private Sub Copia_Dati()
        Dim xCartella As String = My.Settings.CartellaCopia
        Try
            ' CreateDirectory does nothing when the folder already exists, so repeated copies
            ' reuse it.
            IO.Directory.CreateDirectory(xCartella)
            For Each xFile As String In New String() {"ASL.dll", "CL.dll"}
                ' The overwrite flag replaces the previous backup. USR.Unita is joined by plain
                ' concatenation, so it must end with a separator, and if the first copy fails the
                ' second is not attempted.
                IO.File.Copy(USR.Unita & xFile, IO.Path.Combine(xCartella, xFile), True)
            Next
            MsgBox("COPIA DATI ESEGUITA!" & vbLf & vbLf & xCartella, MsgBoxStyle.Information, "Info")
        Catch ex As Exception
            MsgBox("Copia dati fallita!" & vbLf & vbLf & ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try
    End Sub

End Class
