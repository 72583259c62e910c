''' <summary>
''' Screen set-up of fIns: today's dates and month, the five panels on one spot, the sizes of the
''' panels and grids that the designer only places.
''' </summary>
Public Class ClaVideo

    Public Sub ImpostaDataOdierna(ByRef xData_Mov As DateTimePicker, ByRef xData_Emissione As DateTimePicker, ByRef xDataScomparso As DateTimePicker, ByRef xLabelMesePartenza As Label)
        xData_Mov.Value = Date.Today
        xData_Emissione.Value = Date.Today
        xDataScomparso.Value = Date.Today
        ' The month in the layout of ClaUtili.ListaInizioFornitura.
        xLabelMesePartenza.Text = UCase(Format(Date.Today, "MMMM")).PadRight(10) & " " & Format(Date.Today, "yyyy")
    End Sub

    Public Sub VideoGrandezzaPannelli(ByRef xPanelBase As Panel, ByRef xPanelUtente As Panel, ByRef xPanelSchedaUtente As Panel, ByRef xPanelAusili As Panel, ByRef xPanelTotali As Panel)
        For Each xPanel As Panel In New Panel() {xPanelUtente, xPanelSchedaUtente, xPanelAusili, xPanelTotali}
            xPanel.Location = xPanelBase.Location
            xPanel.Size = xPanelBase.Size
        Next
    End Sub

    Public Sub Dimensiona_Pannelli(ByRef xPanel_INC As Panel, ByRef xDgvTotFarmaco As DataGridView, ByRef xDgvMov As DataGridView, ByRef xPanelCons_Utenti As Panel, ByRef xLista_Mov As ListBox)
        xPanel_INC.Size = New Size(395, 550)
        xDgvTotFarmaco.Size = New Size(740, 420)
        xDgvMov.Size = New Size(740, 420)
        xPanelCons_Utenti.Size = New Size(740, 420)
        xLista_Mov.Size = New Size(740, 150)
    End Sub

End Class
