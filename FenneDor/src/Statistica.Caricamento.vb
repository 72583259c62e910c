' Sets up the statistics form on load by filling the year list, running two total calculations and
' then setting a default date range; the calculate button starts the main computation and disposal
' releases CMD.
Partial Public Class Statistica
    Inherits System.Windows.Forms.Form

    Private Sub Statistica_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            CMD.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Statistica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carica_ComboAnno()
        Call Calcola_Tot_Mov()

        Call Calcolo_Tot_Ut_Cat()

        ' The date pickers get their defaults only after both totals have run, so those
        ' calculations see the pickers' earlier values.
        Call Assegna_Date_Da_a()

    End Sub


    Private Sub Carica_ComboAnno()

        ' Lists six years in descending order, from the current year Y down to Y-5.
        Dim xAnno As Integer = Date.Today.Year

        ComboAnno.Items.Clear()

        ComboAnno.Items.Add(xAnno.ToString)
        xAnno -= 1
        ComboAnno.Items.Add(xAnno.ToString)
        xAnno -= 1
        ComboAnno.Items.Add(xAnno.ToString)
        xAnno -= 1
        ComboAnno.Items.Add(xAnno.ToString)
        xAnno -= 1
        ComboAnno.Items.Add(xAnno.ToString)
        xAnno -= 1
        ComboAnno.Items.Add(xAnno.ToString)

    End Sub

    Private Sub Assegna_Date_Da_a()

        ' The default range runs from January 1 of last year to December 31 of next year, built as
        ' day/month/year text.
        dDataDa.Value = "01/01/" & (Date.Today.Year - 1).ToString
        dDataA.Value = "31/12/" & (Date.Today.Year + 1).ToString

    End Sub

    Private Sub Butt_Calcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_Calcola.Click

        Call Avvio_Calcolo()

    End Sub

End Class
