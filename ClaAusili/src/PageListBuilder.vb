' Rebuilds a ListBox with one fixed-width text line per DataGridView row. Lines are added only
' when the type argument is "D", which Option Compare Text matches case-insensitively, so any
' other type just leaves the list cleared.
Option Compare Text
Public Class PageListBuilder

   Public Sub ImpostaPagina(ByVal xTipoSH_D As String, ByRef xDgvSH As DataGridView, ByRef xListaSH As ListBox, ByVal xCATEGORIA As String)

       xListaSH.Items.Clear()

       Dim vRigo(5) As String
       Try
           For n As Integer = 0 To xDgvSH.Rows.Count - 1
               If xTipoSH_D = "D" Then
                   ' Lines are 83 characters: a leading space and code 15, description cut to 39,
                   ' UM 2, quantity 4, unit price 8 and row total 9, joined by single spaces. The
                   ' numeric fields are right-aligned but not truncated.
                   vRigo(0) = Space(1) & xDgvSH.Item("Codice", n).Value.ToString.PadRight(15)
                   vRigo(1) = Mid(xDgvSH.Item("Descriz", n).Value.ToString, 1, 39).PadRight(39)
                   vRigo(2) = xDgvSH.Item("UM", n).Value.ToString.PadLeft(2)
                   vRigo(3) = xDgvSH.Item("Qta", n).Value.ToString.PadLeft(4)
                   vRigo(4) = xDgvSH.Item("PrezzoU", n).Value.ToString.PadLeft(8)
                   vRigo(5) = xDgvSH.Item("TotaleRigo", n).Value.ToString.PadLeft(9)

                   Select Case xCATEGORIA
                       Case "DIABETICO"
                       Case "MATERIALE DI MEDICAZIONE", "I.R.C. NON DIALIZZATO", "I.R.C. DIALIZZATO", "MORBO CELIACO", "TALASSEMICO", "MALATTIA METABOLICA"
                       Case "INCONTINENTE"
                   End Select
                   xListaSH.Items.Add(vRigo(0) & " " & vRigo(1) & " " & vRigo(2) & " " & vRigo(3) & " " & vRigo(4) & " " & vRigo(5))
               End If
           Next
       Catch ex As Exception
           ' A failing row ends the loop, and lines already added stay in the list.
           MsgBox("Errore in lista di stampa", MsgBoxStyle.Critical, "ERRORE")
       End Try

   End Sub

End Class
