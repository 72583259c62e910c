''' <summary>
''' Holds search results as public strings that start empty; callers reset and read them directly.
''' </summary>
Public Class Ris
Public Valore1 As String = ""
Public Valore2 As String = ""
Public Valore3 As String = ""
Public Valore4 As String = ""
Public CodiceContoSelezione As String = ""
Public TitoloForm As String = ""
Public Conto_Sottoc As String = ""
End Class
