' Shows a letter for one category and date range that are held in the module globals below, which
' must be set before the form opens because Load reads them. On load it fills the labels, loads
' the letterhead image and the saved letter body, then fills a checked list with name, address and
' town for each distinct fiscal code that has movements in that range and category. The buttons
' print the letter for the list through SupplyPrinter, save the edited body back to its file, or
' write the list to a text file through FTesto.
Option Compare Text

Imports System.IO


Public Class Lettera

    Dim claStampa As New SupplyPrinter

    Private Sub Lettera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label_Tipo_Patologia.Text = Tipo_Patologia
        Label_Da_a.Text = "Da " & Data_Da & " a " & Data_a

        Call Carica_Logo_Intesta()

        Call LeggoFile_txt()

        Call Leggi_Elenco_Anagrafiche()

    End Sub

#Region "Logo Intesta"

    Private Sub Carica_Logo_Intesta()

        ' Image.FromFile keeps the file locked while the image is in use: until the form closes.
        Pic_Intesta.Image = Image.FromFile(USR.Unita & "Logo_Intesta.JPG")

    End Sub

    Private Sub Lettera_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Pic_Intesta.Image IsNot Nothing Then Pic_Intesta.Image.Dispose()
    End Sub

#End Region

#Region "Leggi Elenco per Categoria"

    Private Sub Leggi_Elenco_Anagrafiche()

        Dim CHK As String
        Dim StringaSql As String = ""

        ' Apostrophes are doubled so that a value containing one stays inside its SQL literal.
        ' CDATE makes both the stored field and the bounds compare as dates rather than as text,
        ' and both ends of the range are inclusive.
        StringaSql = "SELECT DISTINCT(CodiceFiscale) FROM Movimenti WHERE " & _
                     "CDATE(Movimenti.DataMeseAnno) >= " & _
                     "CDATE('" & Replace(Data_Da, "'", "''") & "') AND " & _
                     "CDATE(Movimenti.DataMeseAnno) <= " & _
                     "CDATE('" & Replace(Data_a, "'", "''") & "') AND " & _
                     "TipoCategoria = '" & Replace(Tipo_Patologia, "'", "''") & "';"

        If USR.Read_DTT_01(USR.cMOV2, USR.Cn, StringaSql, 1, "Movimenti") = 0 Then
            Exit Sub
        End If

        Try
            ' An empty result ends the method and leaves the list empty.
            If USR.cMOV2.Dt.Rows.Count < 1 Then
                Exit Sub
            End If
        Catch ex As Exception
            USR.cMouse("D")
            Exit Sub
        End Try


        CHK = ""
        ' Each distinct fiscal code gets its own lookup in Anagrafiche, and only the first
        ' matching row is used.
        For i As Integer = 0 To USR.cMOV2.Dt.Rows.Count - 1

            USR.cMOV2.Dro = USR.cMOV2.Dt.Rows(i)

            CHK = USR.cMOV2.Dro("CodiceFiscale").ToString

            StringaSql = "SELECT Nominativo, IndirizzoN, ResidenteIN " & _
                         "FROM Anagrafiche " & _
                         "WHERE CodiceFiscale = '" & Replace(CHK, "'", "''") & "';"

            USR.Read_DTT_01(USR.cANA2, USR.Cn, StringaSql, 1, "Anagrafiche")

            ' With no personal record, answering Yes skips this code and goes on to the next one.
            ' Answering No stops the loop, and entries already added stay in the list.
            If USR.cANA2.Dt.Rows.Count < 1 Then
                USR.cMouse("W")
                Dim rs = MsgBox("Controllare i Movimenti ed Anagrafica del Codice Fiscale " & CHK & vbLf & _
                            "poichè risultano anomalie di registrazione!" & vbLf & _
                            "Vuoi continuare lo stesso?", MsgBoxStyle.YesNo, "Scelta")
                If rs = vbYes Then
                Else
                    USR.cMouse("D")
                    Exit Sub
                End If
            Else
                USR.cANA2.Dro = USR.cANA2.Dt.Rows(0)

                ' Each field is padded to 50 characters, so in a fixed-width font the columns
                ' start at 0, 50 and 100. Every item is added already checked.
                ChListaBox_Elenco.Items.Add(USR.cANA2.Dro("Nominativo").ToString.PadRight(50) & _
                                            USR.cANA2.Dro("IndirizzoN").ToString.PadRight(50) & _
                                            USR.cANA2.Dro("ResidenteIN").ToString.PadRight(50), True)


            End If
        Next

        USR.cMouse("D")

    End Sub

#End Region

    Private Sub Butt_Stampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_Stampa.Click

        Dim Carta As String = "CARTA"

        ' "CARTA" is the default mode, and "ANTEPRIMA" replaces it when the preview box is
        ' checked.
        If Ch_Preview.Checked Then

            Carta = "ANTEPRIMA"
        End If

        ' The text and logo paths are relative to USR.Unita, which is passed separately.
        claStampa.Stampa_Lettera(Carta, USR.Unita, "FileDiTesto\" & Tipo_Patologia & ".txt", "Logo_Intesta.JPG", ChListaBox_Elenco)

    End Sub

    Sub SaveFile_txt()

        ' The content is saved as RTF without OLE objects despite the .txt name, which matches the
        ' RTF format that LoadFile reads by default.
        RichTextBox1.SaveFile(USR.Unita & "FileDiTesto\" & Tipo_Patologia & ".txt", RichTextBoxStreamType.RichNoOleObjs)
        Label_Messaggio.Text = "File Salvato!"

    End Sub

    Private Sub LeggoFile_txt()

        ' When the category has no saved file, the box keeps its designer content.
        If IO.File.Exists(USR.Unita & "FileDiTesto\" & Tipo_Patologia & ".txt") Then
            RichTextBox1.LoadFile(USR.Unita & "FileDiTesto\" & Tipo_Patologia & ".txt")
        End If

    End Sub

    Private Sub Butt_Salva_Lettera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Butt_Salva_Lettera.Click
        SaveFile_txt()
    End Sub

    Private Sub ButtSalvaElencoTesto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtSalvaElencoTesto.Click

        Dim claT As New FTesto

        ' The output file is named "Elenco <category>.txt", and its title combines the category
        ' and the date range shown in the labels.
        claT.Crea_File_Elenco_Patologia("ELENCO " & Label_Tipo_Patologia.Text & "  " & _
                                        Label_Da_a.Text, USR.Unita & _
                                        "FileDiTesto\" & "Elenco " & Label_Tipo_Patologia.Text & ".txt", ChListaBox_Elenco, "7777777")

    End Sub

End Class




Public Module Modulo


    Public Tipo_Patologia As String = ""
    Public USR As New IXVOVEX.ClaUtili.cUser
    ''' <summary>
    ''' These defaults cover the whole range when no dates are set before the form opens.
    ''' </summary>
    Public Data_Da As String = "01/01/1900"
    Public Data_a As String = "31/12/2030"
    Public claU As New IXVOVEX.ClaUtili

End Module
