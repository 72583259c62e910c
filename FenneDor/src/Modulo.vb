' Module-wide state shared with the opened forms: the user, the result holder, the table, the
' search field and the window title.
Imports IXVOVEX

Module Modulo
    Public User As New IXVOVEX.ClaUtili.cUser
    Public ClaU As New IXVOVEX.ClaUtili
    Public ClaRisultato As New Ris
    Public NomeTabella As String = ""
    Public CampoRicerca As String = ""
    Public TitoloForm As String = ""
    Public AlfabeticoInfratesto As String = ""
End Module
