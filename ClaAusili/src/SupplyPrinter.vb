' Prints two kinds of output. The first is the supply forms for one patient, one form per supply
' month. The second is form letters to a list of addressees. Each uses its own PrintDocument, and
' its page and begin handlers are attached only for a single run. Stampa_Scheda copies the
' caller's record objects, item list and distribution grid into fields, fills the month labels,
' loads the category logos, and then sends either the general form or the incontinence and
' catheter form to the preview dialog or the printer. Each page event reads and advances shared
' cursors: the item row i, the copy cx and the letter Conta. Inizio_Stampa resets them when a run
' begins, so a print started from the preview renders the same pages again. Text comparisons in
' this file ignore case, and implicit conversions between strings, dates and numbers are allowed.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Imports System.IO
''' <summary>
''' Every setting of a print run is kept in fields, because the page events receive only the
''' graphics and page settings. A run's fields stay as they are until the next call to Stampa_Scheda
''' or Stampa_Lettera replaces them.
''' </summary>
Public Class SupplyPrinter
    '   CLASSE UNIFICATA PER LA STAMPA DI TUTTI GLI AUSILI

    Private pclaRecAna As New IXVOVEX.ClasRec.cRecANA
    Private pclaRecCat As New IXVOVEX.ClasRec.cRecCategorie
    ''' <summary>
    ''' Every assignment to this flag sets it to False, so Stampa and StampaINC always choose
    ''' portrait.
    ''' </summary>
    Dim pFlagORIZZONTALE As Boolean = False

    Dim pPagina As Integer = 0
    Dim pPagine As Integer = 0

    Dim MyFont As System.Drawing.Font
    ''' <summary>
    ''' There is one document per layout: MyDoc for the general form, MyDocINC for the incontinence
    ''' and catheter form, and MyLettera for letters. All three are reused on every call, which is
    ''' why their handlers are added before each run and removed after it.
    ''' </summary>
    Dim MyDoc As New System.Drawing.Printing.PrintDocument
    Dim MyDocINC As New System.Drawing.Printing.PrintDocument
    Dim MyLettera As New System.Drawing.Printing.PrintDocument


    ''' <summary>
    ''' Height of the next receipt row on the receipt page. A value of 0 means the receipt rows have
    ''' not been placed yet on this run.
    ''' </summary>
    Dim MemY_Ricevuta As Integer = 0
    ''' <summary>
    ''' Height just below the last item row drawn by MyDoc_PrintPage. It is written after every row,
    ''' so the receipt page sees the value left by the page before it.
    ''' </summary>
    Dim MemY As Integer = 0
    ''' <summary>
    ''' Count of receipt rows stored so far, which is also the next free slot in Mem_Rigo_Nuovo.
    ''' </summary>
    Dim nRighiRicevuta As Integer = 24
    ''' <summary>
    ''' Receipt rows, starting with 25 slots (0 to 24). MyDoc_PrintPage grows the array with ReDim
    ''' Preserve when more rows are stored.
    ''' </summary>
    Dim Mem_Rigo_Nuovo(24) As String

    ''' <summary>
    ''' Base font size in points. Several labels use pGraCar + 2 or pGraCar + 4, so changing this
    ''' scales them together.
    ''' </summary>
    Dim pGraCar As Integer = 10
    ''' <summary>
    ''' Set to "S" when the caller marks the supply as not the normal one. The month label then gets
    ''' " INTEGRAZIONE" after it.
    ''' </summary>
    Dim Integrazione_SN As String = ""
    ''' <summary>
    ''' Month labels indexed by copy number cx: slot 0 is the first copy and slot n is copy n, for
    ''' 13 slots in all.
    ''' </summary>
    Dim MeseAnno(12) As String
    Dim Anno As String = ""
    Dim IntestaFoglio As String = ""
    ''' <summary>
    ''' Receipt heading. Each non-receipt page of MyDoc appends the short month and year of its
    ''' copy.
    ''' </summary>
    Dim RiepiloRicevuta As String = ""
    ''' <summary>
    ''' Index of the next item row to draw. It is kept across page events, so a list longer than one
    ''' page continues on the next page. Assegna_Lista_Indirizzi declares its own local i.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Number of month copies after the first. Because cx starts at 0, the pass with cx = pnCopie
    ''' is the one MyDoc_PrintPage draws as the receipt.
    ''' </summary>
    Dim pnCopie As Integer = 0
    Dim pCATEGORIA As String = ""
    Dim pMeseINIZIO As String = ""
    Dim pFornitura As String = ""
    ''' <summary>
    ''' Item lines are read by fixed columns: characters 1 to 16 hold the code, 60 to 64 the
    ''' quantity and 65 to 73 the unit price. The page handlers read each line by selecting its
    ''' index.
    ''' </summary>
    Dim pListaSH As New ListBox
    ''' <summary>
    ''' Starts as the total passed by the caller. MyDoc_PrintPage overwrites it at the end of each
    ''' page with that page's own sum.
    ''' </summary>
    Dim pTOTALE As String = ""
    ''' <summary>
    ''' Date of the first supply month. CalcolaMESI builds every month label from it.
    ''' </summary>
    Dim pDataPART As Date
    Dim pStampa_Ricevuta_SN As String = ""

    ''' <summary>
    ''' Header logo for the forms and the letter. ImagLOGO2 is drawn only on the receipt page of the
    ''' general form.
    ''' </summary>
    Dim ImagLOGO As Image = Nothing
    Dim ImagLOGO2 As Image = Nothing

    ''' <summary>
    ''' Index of the last item row, or -1 for an empty list. In that case the row blocks in the page
    ''' handlers are skipped.
    ''' </summary>
    Dim NR As Integer = 0
    ''' <summary>
    ''' Item rows drawn so far on the current page. It restarts at 0 on each page.
    ''' </summary>
    Dim Count As Integer = 0
    ''' <summary>
    ''' MyDocINC_PrintPage draws the full 15 rows per page. MyDoc_PrintPage draws LineePerPagina -
    ''' 3, that is 12, to leave room for the coupon.
    ''' </summary>
    Dim LineePerPagina As Integer = 15
    Dim STAMPA_PER As String = ""
    ''' <summary>
    ''' Distribution grid. Column 1 is matched against the item code, the column named MM_Part gives
    ''' the starting month, and the quantity columns follow from there.
    ''' </summary>
    Dim pDgvDistr As DataGridView
    ''' <summary>
    ''' Copy currently being drawn, from 0 up to pnCopie. It rises by one each time the item list
    ''' has been fully drawn.
    ''' </summary>
    Dim cx As Integer = 0

    Dim Unita As String = ""
    Dim Nome_File_Lettera As String = ""
    Dim Nome_Logo_Lettera As String = ""
    ''' <summary>
    ''' Holds the loaded letter file. Only its plain Text is drawn, so any formatting in the file
    ''' does not appear on the page.
    ''' </summary>
    Dim RichText_Lettera As New RichTextBox


    ''' <summary>
    ''' Empties receipt slots 0 to nRighiRicevuta and puts the receipt cursor back to 0. The next
    ''' receipt page then places its rows starting from MemY again.
    ''' </summary>
    Private Sub AzzeraMemRighe()
        MemY_Ricevuta = 0
        For xRigo As Integer = 0 To nRighiRicevuta
            Mem_Rigo_Nuovo(xRigo) = ""
        Next
    End Sub
    ''' <summary>
    ''' Every run of a document starts from its first page: a print started from the preview goes
    ''' through the pages again, so the cursors and rows the page handlers share start over.
    ''' </summary>
    Private Sub Inizio_Stampa(ByVal sender As Object, ByVal e As PrintEventArgs)
        AzzeraMemRighe()
        nRighiRicevuta = 0
        RiepiloRicevuta = "Ricevuta di: "
        ' Setting Conta to 1 points a letter run back at its first address, because the address
        ' arrays start at 1. The form page handlers never read Conta.
        cx = 0 : Count = 0 : i = 0 : Conta = 1
    End Sub
    ''' <summary>
    ''' Returns False only for the code "7". Stampa_Scheda prints only in that case and returns at
    ''' once for any other code.
    ''' </summary>
    Private Function Uscita(ByVal CC As String) As Boolean
        If CC <> "7" Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Fills MeseAnno with uppercase "month year" labels in the current culture, one per copy. Slot
    ''' 0 is the start date, and each later slot adds the period's months to the one before it. For
    ''' example, BIMESTRALE with 3 copies gives the start month and the months 2, 4 and 6 later. The
    ''' labels come from pDataPART, so that field must be set first.
    ''' </summary>
    Private Sub CalcolaMESI(ByVal xnCopien As Integer, ByVal xMesePartenza As String, ByVal xTipoFornitura As String)
        Dim gg As Integer
        Dim xmm As Integer
        Dim MemData As Date
        MemData = pDataPART
        xmm = 0
        Select Case xTipoFornitura
            Case "MENSILE" : xmm = 1
            Case "BIMESTRALE" : xmm = 2
            Case "TRIMESTRALE" : xmm = 3
            Case "QUADRIMESTRALE" : xmm = 4
            Case "QUINMESTRALE" : xmm = 5
            Case "SEMESTRALE" : xmm = 6
            ' ANNUALE sets no step, so xmm stays 0 and every slot repeats the start month. Any
            ' other unlisted period returns and leaves MeseAnno as the previous call left it.
            Case "ANNUALE"
            Case Else : Exit Sub
        End Select
        MeseAnno(0) = UCase(Format(MemData, "MMMM yyyy"))
        For gg = 1 To xnCopien
            ' This Try also absorbs the index error once gg passes 12, the last slot of MeseAnno.
            ' With more than 12 copies, only slots 1 to 12 are filled and the loop continues
            ' without error.
            Try
                MemData = MemData.AddMonths(xmm)
                MeseAnno(gg) = UCase(Format(MemData, "MMMM yyyy"))
            Catch exp As Exception
            End Try

        Next
    End Sub

    ''' <summary>
    ''' Address arrays, filled from index 1 with one entry per checked item. Slot 0 stays empty.
    ''' </summary>
    Private aNominativo() As String
    Private aIndirizzo() As String
    Private aLocalita() As String
    ''' <summary>
    ''' Index of the address for the letter page being drawn, counting from 1.
    ''' </summary>
    Private Conta As Integer = 0
    ''' <summary>
    ''' Number of letter pages, which is one per checked item.
    ''' </summary>
    Private Pagine As Integer = 1

    ''' <summary>
    ''' Reads each checked item as a fixed-width line and trims each part: characters 1 to 50 are
    ''' the name, 51 to 100 the street address and 101 to 150 the locality. Each array gets one more
    ''' slot than the list has items, because filling starts at index 1.
    ''' </summary>
    Private Sub Assegna_Lista_Indirizzi(ByRef xChListaBox_Elenco As System.Windows.Forms.CheckedListBox)

        Dim i As Integer = 0
        Conta = 0
        ReDim aNominativo(xChListaBox_Elenco.Items.Count)
        ReDim aIndirizzo(xChListaBox_Elenco.Items.Count)
        ReDim aLocalita(xChListaBox_Elenco.Items.Count)
        For i = 0 To xChListaBox_Elenco.Items.Count
            aNominativo(i) = ""
            aIndirizzo(i) = ""
            aLocalita(i) = ""
        Next
        ' The text is read through SelectedItem, so each checked index is selected in turn. This
        ' leaves the caller's list selected at its last checked entry.
        For Each i In xChListaBox_Elenco.CheckedIndices
            Conta = Conta + 1
            xChListaBox_Elenco.SelectedIndex = i
            aNominativo(Conta) = Mid(xChListaBox_Elenco.SelectedItem, 1, 50).Trim
            aIndirizzo(Conta) = Mid(xChListaBox_Elenco.SelectedItem, 51, 50).Trim
            aLocalita(Conta) = Mid(xChListaBox_Elenco.SelectedItem, 101, 50).Trim
        Next

        ' With nothing checked, Pagine is 0.
        Pagine = Conta

    End Sub

    ''' <summary>
    ''' Prints one letter per checked entry of the list. The logo and the letter file are read from
    ''' the folder prefix xUnita_Passo. CARTA_ANTEPRIMA picks the printer with "CARTA" or the
    ''' preview with "ANTEPRIMA"; any other value prints nothing. If either file is missing, the
    ''' call returns before anything is printed.
    ''' </summary>
    Sub Stampa_Lettera(ByVal CARTA_ANTEPRIMA As String, ByVal xUnita_Passo As String, _
          ByVal xNome_File_Lettera_Passo As String, _
           ByVal xNome_Logo_Lettera_Passo As String, ByRef xCh_ListaBox_Elenco As System.Windows.Forms.CheckedListBox)

        Unita = xUnita_Passo
        Nome_File_Lettera = xNome_File_Lettera_Passo
        Nome_Logo_Lettera = xNome_Logo_Lettera_Passo

        ' Paths are built by plain concatenation, so xUnita_Passo must already end with a folder
        ' separator.
        If Not File.Exists(Unita & Nome_Logo_Lettera) Then Exit Sub
        Try
            ImagLOGO = Image.FromFile(Unita & Nome_Logo_Lettera)
        Catch exp As Exception
            MsgBox("Immagine Stampa fallita!" & vbLf & vbLf & _
                   "Stampa interrotta!", MsgBoxStyle.Critical, "Errore")
            Exit Sub
        End Try

        Call Assegna_Lista_Indirizzi(xCh_ListaBox_Elenco)

        Conta = 1

        ' The logo is already open at this point, so this exit disposes it before leaving.
        If Not File.Exists(Unita & Nome_File_Lettera) Then ImagLOGO.Dispose() : Exit Sub

        ' LoadFile with only a path reads the file as RTF.
        RichText_Lettera.LoadFile(Unita & Nome_File_Lettera)

        ' Handlers are attached for this run only and detached afterwards. Without that, repeated
        ' calls on the same instance would stack a second handler and draw every page twice.
        AddHandler MyLettera.PrintPage, AddressOf MyLettera_PrintPage
        AddHandler MyLettera.BeginPrint, AddressOf Inizio_Stampa

        MyDoc.DefaultPageSettings.Landscape = False

        Count = 0 : i = 0

        Select Case CARTA_ANTEPRIMA

            Case "CARTA"
                MyLettera.Print()

            Case "ANTEPRIMA"

                Dim MyPreviewDialog As New PrintPreviewDialog
                MyPreviewDialog.UseAntiAlias = True
                MyPreviewDialog.Document = Me.MyLettera
                MyPreviewDialog.SetBounds(10, 10, 1024, 680)
                MyPreviewDialog.ShowDialog()

        End Select

        ' The preview dialog is modal, and Print raises its page events before returning. By this
        ' point every page has been drawn, so the handlers and the logo can be released.
        RemoveHandler MyLettera.PrintPage, AddressOf MyLettera_PrintPage
        RemoveHandler MyLettera.BeginPrint, AddressOf Inizio_Stampa
        ImagLOGO.Dispose()

    End Sub

    ''' <summary>
    ''' Prepares and prints the supply form for one patient. It stores the caller's records, item
    ''' list and grid in fields, builds the month labels from xDataPART and xsFornitura, loads the
    ''' two category logos from folder xUnita, and hands over to Stampa or StampaINC. xnCopie is the
    ''' number of months after the first. xCarta_SN = "N" opens the preview, and any other value
    ''' prints on paper.
    ''' </summary>
    Sub Stampa_Scheda(ByVal xnCopie As Integer, ByRef xListaSH As ListBox, _
                      ByVal xCATEGORIA As String, _
                                         ByRef xcRecAna As IXVOVEX.ClasRec.cRecANA, _
                                                            ByRef xcRecCat As IXVOVEX.ClasRec.cRecCategorie, _
                                                                    ByVal xsMeseINIZIO As String, _
                                                                           ByVal xsFornitura As String, _
                                                                               ByVal xsAnno As String, _
                                                                                        ByVal xsTOTALE As String, _
                                                                                            ByVal xSeFornituraNormale As Boolean, _
                                                                                                 ByVal xCarta_SN As String, _
                                                                                                       ByVal xDataPART As String, _
                                                                                                           ByVal xStampa_Ricevuta_SN As String, _
                                                                                       ByRef xcDgvDistr As DataGridView, _
                                                                                                 ByVal xCCC As String, _
                                                                                                      ByVal xUnita As String)

        If Uscita(xCCC) = True Then Exit Sub

        pclaRecAna = xcRecAna
        pclaRecCat = xcRecCat
        ' The list and grid are controls held by reference, so the page handlers read and select
        ' items in the caller's own controls while pages are drawn.
        pListaSH = xListaSH
        pDgvDistr = xcDgvDistr

        ' The clear must run before nRighiRicevuta is set to 0. AzzeraMemRighe clears slots 0 to
        ' nRighiRicevuta, and nRighiRicevuta still holds the number of rows stored by the previous
        ' form. On the first call it clears all 25 slots, because nRighiRicevuta starts at 24.
        AzzeraMemRighe()
        nRighiRicevuta = 0
        RiepiloRicevuta = "Ricevuta di: "

        pStampa_Ricevuta_SN = xStampa_Ricevuta_SN
        ' The string becomes a Date by implicit conversion under the current culture. A string
        ' that is not a date raises an error here, before any logo is loaded.
        pDataPART = xDataPART
        Anno = xsAnno
        pnCopie = xnCopie
        ' CalcolaMESI reads pDataPART, so this call must come after the assignment above.
        Call CalcolaMESI(pnCopie, xsMeseINIZIO, xsFornitura)

        pMeseINIZIO = xsMeseINIZIO
        pFornitura = xsFornitura
        pTOTALE = xsTOTALE
        pCATEGORIA = xCATEGORIA

        Integrazione_SN = "N"
        If xSeFornituraNormale = False Then Integrazione_SN = "S"

        cx = 0
        ' Fixed-width column header. In the monospaced font it lines up with the item lines, whose
        ' quantity, price and amount fields sit at characters 60, 65 and 74.
        IntestaFoglio = "CODICE           DESCRIZIONE                                 UM  Q.TA' COSTO U.€   TOT.RIG.€"
        Try
            ' Each category loads its own pair of logo files from folder xUnita. A missing file
            ' stops the call with a message before anything is printed. A category outside this
            ' list loads nothing and leaves both image fields as they were.
            Select Case xCATEGORIA
                Case "DIABETICO"
                    ImagLOGO = Image.FromFile(xUnita & "Logo DIA.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo DIA2.jpg")
                    STAMPA_PER = "SI_CODICE"
                Case "MATERIALE DI MEDICAZIONE"
                    ImagLOGO = Image.FromFile(xUnita & "Logo MMD.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo MMD2.jpg")
                Case "I.R.C. NON DIALIZZATO"
                    ImagLOGO = Image.FromFile(xUnita & "Logo IRC NON.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo IRC NON2.jpg")
                Case "I.R.C. DIALIZZATO"
                    ImagLOGO = Image.FromFile(xUnita & "Logo DIALIZ.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo DIALIZ2.jpg")

                Case "MORBO CELIACO"
                    ImagLOGO = Image.FromFile(xUnita & "Logo MORBCEL.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo MORBCEL2.jpg")
                Case "TALASSEMICO"
                    ImagLOGO = Image.FromFile(xUnita & "Logo TALASS.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo TALASS2.jpg")
                Case "MALATTIA METABOLICA"
                    ImagLOGO = Image.FromFile(xUnita & "Logo METAB.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo METAB2.jpg")
                Case "INCONTINENTE"
                    ImagLOGO = Image.FromFile(xUnita & "Logo INC.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo INC.jpg")

                Case "CATETERI STOMIE"
                    ImagLOGO = Image.FromFile(xUnita & "Logo CAT.jpg")
                    ImagLOGO2 = Image.FromFile(xUnita & "Logo CAT.jpg")

            End Select
        Catch exp As Exception
            MsgBox("Immagine Testata Mancante " & xCATEGORIA & vbLf & "Nella Cartella " & _
                    xUnita & vbLf & "Logo Categoria" & vbLf & vbLf & _
                     "Si consiglia di Annullare", MsgBoxStyle.Critical, "Errore")
            Exit Sub
        End Try

        ' Matching is done on prefixes. INCONTINENTE and any category starting with CATETERI, such
        ' as CATETERI STOMIE, go to the separate form; all others use MyDoc.
        If Mid(pCATEGORIA, 1, 12) <> "INCONTINENTE" And Mid(pCATEGORIA, 1, 8) <> "CATETERI" Then

            If xCarta_SN = "N" Then
                Call Stampa(1)
            Else
                Call Stampa(2)
            End If
        Else
            If xCarta_SN = "N" Then
                Call StampaINC(1)
            Else
                Call StampaINC(2)
            End If
        End If

        ' Both images were opened for this run, and they are released only after the preview or
        ' the printing has finished.
        ImagLOGO.Dispose()
        ImagLOGO2.Dispose()
    End Sub

    ''' <summary>
    ''' Runs MyDoc once. A value of 1 opens a small preview, 2 prints directly, and 3 opens a larger
    ''' preview; Stampa_Scheda passes only 1 or 2. Handlers are attached for the run and detached
    ''' after it, as in Stampa_Lettera.
    ''' </summary>
    Private Sub Stampa(ByVal xSC As Integer)

        AddHandler MyDoc.PrintPage, AddressOf MyDoc_PrintPage
        AddHandler MyDoc.BeginPrint, AddressOf Inizio_Stampa

        If pFlagORIZZONTALE = True Then
            MyDoc.DefaultPageSettings.Landscape = True
        Else
            MyDoc.DefaultPageSettings.Landscape = False
        End If

        pPagina = 1
        ' The row cursor and count restart here. Inizio_Stampa resets them again when each run
        ' begins, which also covers printing from the preview.
        Count = 0 : i = 0

        Select Case xSC

            Case 1
                Call StampaS()
            Case 2

                Call StampaCarta()

            Case 3

                Dim MyPreviewDialog As New PrintPreviewDialog
                MyPreviewDialog.UseAntiAlias = True
                MyPreviewDialog.Document = Me.MyDoc
                MyPreviewDialog.SetBounds(10, 10, 1024, 680)
                MyPreviewDialog.ShowDialog()

        End Select

        RemoveHandler MyDoc.PrintPage, AddressOf MyDoc_PrintPage
        RemoveHandler MyDoc.BeginPrint, AddressOf Inizio_Stampa

        MyDoc.DefaultPageSettings.Landscape = False

    End Sub

    ''' <summary>
    ''' Same steps as Stampa, but for MyDocINC. Its larger preview in case 3 is sized 820 by 650.
    ''' </summary>
    Private Sub StampaINC(ByVal xSC As Integer)

        AddHandler MyDocINC.PrintPage, AddressOf MyDocINC_PrintPage
        AddHandler MyDocINC.BeginPrint, AddressOf Inizio_Stampa

        If pFlagORIZZONTALE = True Then
            MyDocINC.DefaultPageSettings.Landscape = True
        Else
            MyDocINC.DefaultPageSettings.Landscape = False
        End If

        pPagina = 1
        Count = 0 : i = 0

        Select Case xSC

            Case 1
                Call StampaSINC()
            Case 2

                Call StampaCartaINC()

            Case 3

                Dim MyPreviewDialog As New PrintPreviewDialog
                MyPreviewDialog.UseAntiAlias = True
                MyPreviewDialog.Document = Me.MyDocINC
                MyPreviewDialog.SetBounds(10, 10, 820, 650)
                MyPreviewDialog.ShowDialog()

        End Select

        RemoveHandler MyDocINC.PrintPage, AddressOf MyDocINC_PrintPage
        RemoveHandler MyDocINC.BeginPrint, AddressOf Inizio_Stampa

        MyDocINC.DefaultPageSettings.Landscape = False

    End Sub
    ''' <summary>
    ''' Opens a modal preview of MyDocINC. Its print button starts a new run, and the BeginPrint
    ''' handler resets that run.
    ''' </summary>
    Private Sub StampaSINC()                 ' STAMPE INCONTINENTI

        Dim MyPreviewDialog As New PrintPreviewDialog

        MyPreviewDialog.Document = Me.MyDocINC
        MyPreviewDialog.UseAntiAlias = True
        MyPreviewDialog.SetBounds(10, 10, 500, 600)
        MyPreviewDialog.ShowDialog()

    End Sub
    ''' <summary>
    ''' Opens a modal preview of MyDoc, in the same way as StampaSINC does for the other form.
    ''' </summary>
    Private Sub StampaS()

        Dim MyPreviewDialog As New PrintPreviewDialog

        MyPreviewDialog.Document = Me.MyDoc
        MyPreviewDialog.UseAntiAlias = True
        MyPreviewDialog.SetBounds(10, 10, 500, 600)
        MyPreviewDialog.ShowDialog()

    End Sub
    ''' <summary>
    ''' A printing error, for example no printer available, is shown in a message instead of
    ''' reaching the caller.
    ''' </summary>
    Private Sub StampaCartaINC()
        Try
            MyDocINC.Print()
        Catch esp As Exception
            MsgBox("Errore in fase di Stampa!" & vbLf & vbLf & esp.Message, MsgBoxStyle.Information, "Errore")
        End Try

    End Sub
    ''' <summary>
    ''' Same as StampaCartaINC, but for MyDoc.
    ''' </summary>
    Private Sub StampaCarta()
        Try
            MyDoc.Print()
        Catch esp As Exception
            MsgBox("Errore in fase di Stampa!" & vbLf & vbLf & esp.Message, MsgBoxStyle.Information, "Errore")
        End Try

    End Sub
    ' Mono's printed page reports Display units (1/100 inch) but draws each unit as a point (1/72 inch),
    ' losing the right and bottom of the page, and keeps the Graphics' transform from page to page.
    ' The preview and .NET draw right and are left as they are.
    Private Sub Scala_Pagina_Mono(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Assigning a new matrix replaces whatever transform the previous page left behind. The
        ' 0.72 scale, 72 points for every 100 hundredths of an inch, is therefore applied once per
        ' page and never compounds.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not CType(sender, PrintDocument).PrintController.IsPreview Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
    End Sub
    ''' <summary>
    ''' Draws one page of the incontinence and catheter form. The page has the logo and card number,
    ''' the supplier block, the authorization numbers, the patient and delivery data, up to 15 item
    ''' lines between fixed rules, the total, the stamp and the consent text. The whole frame is
    ''' drawn again on every page; only the item lines move on with the shared cursor i. When the
    ''' list ends, the handler starts it again for the next copy until cx reaches the copy limit.
    ''' </summary>
    Private Sub MyDocINC_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Scala_Pagina_Mono(sender, e)

        Dim xdata1 As String, xdata2 As String, xdata3 As String, xdata4 As String, xdata5 As String
        Dim xX As Integer, xY As Integer
        Dim x As Integer = 0
        Dim y As Integer = 0, yy As Integer = 0, xOriz As Integer = 0, Riga_A As Integer = 0
        Dim pJ As New Pen(System.Drawing.Color.FromArgb(255, 0, 0, 0), 0.08)
        ' Landscape is chosen before the run starts, so this assignment only affects the next call
        ' to Stampa or StampaINC.
        pFlagORIZZONTALE = False
        x = 25
        y = 30
        xOriz = 10 : yy = 18
        Try
            e.Graphics.DrawImage(ImagLOGO, xOriz, yy)
        Catch exp As Exception
            MsgBox("Stampa Logo fallita!", MsgBoxStyle.Critical, "Errore")
        End Try

        MyFont = New System.Drawing.Font("Lucida Console", 6, FontStyle.Regular)
        e.Graphics.DrawString("N.Scheda    " & pclaRecAna.Numero_Scheda, MyFont, Brushes.Black, 650, 10, New StringFormat)
        e.Graphics.DrawString("Data emesso " & pclaRecAna.Data_Emissa_Scheda, MyFont, Brushes.Black, 650, 20, New StringFormat)

        y = 290
        MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Bold)

        xdata1 = "" : xdata2 = "" : xdata3 = "" : xdata4 = "" : xdata5 = ""


        ' INCONTINENTE reads the first set of record date fields, and every other category on this
        ' form reads the alternate set. The supplier line and the authorization number below
        ' follow the same split.
        If pCATEGORIA = "INCONTINENTE" Then
            e.Graphics.DrawString("ALLA DITTA FATER     tel. 800 042 764", MyFont, Brushes.Black, x, y, New StringFormat)
            xdata1 = pclaRecAna.DataPrimaFornitura
            xdata2 = pclaRecAna.DataVariaFornitura
            xdata3 = pclaRecAna.DataRiattivaFornitura
            xdata4 = pclaRecAna.DataVariaIndirizzo
            xdata5 = pclaRecAna.DataValiditaSospensione
        Else
            e.Graphics.DrawString("ALLA DITTA SESAT     tel. 800 320 323", MyFont, Brushes.Black, x, y, New StringFormat)
            xdata1 = pclaRecAna.DataPrimaFornitura_sesat
            xdata2 = pclaRecAna.DataVariaFornitura_sesat
            xdata3 = pclaRecAna.DataRiattivaFornitura_sesat
            xdata4 = pclaRecAna.DataVariaIndirizzo_sesat
            xdata5 = pclaRecAna.DataValiditaSospensione_sesat
        End If


        MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Regular)
        e.Graphics.DrawString("AUTORIZZAZIONE VALIDA FINO AL: " & xdata5, MyFont, Brushes.Black, x + 380, y, New StringFormat)
        y = y + 18
        e.Graphics.DrawString("PRIMA FORNITURA IN DATA:       " & xdata1, MyFont, Brushes.Black, x, y, New StringFormat)
        e.Graphics.DrawString("RIATTIVAZIONE IN DATA:         " & xdata3, MyFont, Brushes.Black, x + 380, y, New StringFormat)
        y = y + 18
        e.Graphics.DrawString("VARIAZIONE AUSILI IN DATA:     " & xdata2, MyFont, Brushes.Black, x, y, New StringFormat)
        e.Graphics.DrawString("VARIAZIONE INDIRIZZO IN DATA:  " & xdata4, MyFont, Brushes.Black, x + 380, y, New StringFormat)

        y = y + 30

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Regular)
        e.Graphics.DrawString("AUTORIZZAZIONE N. " & pclaRecAna.nAutorizzazione, MyFont, Brushes.Black, x, y, New StringFormat)
        MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Underline)
        If pCATEGORIA = "INCONTINENTE" Then
            e.Graphics.DrawString("AUTORIZZAZIONE FATER " & pclaRecAna.nFater, MyFont, Brushes.Black, x + 380, y, New StringFormat)
        Else
            e.Graphics.DrawString("AUTORIZZAZIONE SESAT " & pclaRecAna.nSesat, MyFont, Brushes.Black, x + 380, y, New StringFormat)
        End If


        y = y + 30
        ' Catheter categories add a periodicity line, which moves the rest of the form down by 30.
        ' Riga_A and xX below are raised by the same 30 to match.
        If Mid(pCATEGORIA, 1, 8) = "CATETERI" Then
            MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Regular)
            e.Graphics.DrawString(UCase("PERIODICITà:"), MyFont, Brushes.Black, x, y, New StringFormat)
            MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 4, FontStyle.Underline)
            e.Graphics.DrawString(pclaRecCat.TipoFornitura, MyFont, Brushes.Black, x + 127, y - 1, New StringFormat)
            y = y + 30
        End If

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Regular)
        e.Graphics.DrawString("cognome nome: ", MyFont, Brushes.Black, x, y, New StringFormat)
        MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Bold)
        e.Graphics.DrawString(pclaRecAna.Nominativo, MyFont, Brushes.Black, x + 120 + 20, y, New StringFormat)
        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Regular)
        y = y + 20
        e.Graphics.DrawString("nato a " & pclaRecAna.NatoA, MyFont, Brushes.Black, x, y, New StringFormat)
        e.Graphics.DrawString("IL   " & pclaRecAna.NatoIL & "    C.F.: ", MyFont, Brushes.Black, x + 360, y, New StringFormat)

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)
        e.Graphics.DrawString(pclaRecAna.CodiceFiscale, MyFont, Brushes.Black, x + 370 + 200, y, New StringFormat)

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Regular)
        y = y + 20
        e.Graphics.DrawString("residente a " & pclaRecAna.ResidenteIN & " in " & pclaRecAna.IndirizzoN, MyFont, Brushes.Black, x, y, New StringFormat)
        y = y + 40

        MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Bold)
        e.Graphics.DrawString("CONSEGNA PRESSO: " & pclaRecAna.AltroNomeDestinazione, MyFont, Brushes.Black, x, y, New StringFormat)

        MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Regular)
        y = y + 20
        e.Graphics.DrawString("indirizzo: " & pclaRecAna.IndirizzoLocalita, MyFont, Brushes.Black, x, y, New StringFormat)
        y = y + 20
        e.Graphics.DrawString("Tel: " & pclaRecAna.TelConsegna, MyFont, Brushes.Black, x, y, New StringFormat)
        y = y + 20
        e.Graphics.DrawString("Nota: " & pclaRecAna.NotaConsegna, MyFont, Brushes.Black, x, y, New StringFormat)
        y = y + 20

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)
        ' Riga_A places the item area and xX places the total area. For INCONTINENTE, Riga_A = 150
        ' puts the rules at 560 and 590, the column header at 570 and the first item at 600. xX =
        ' -50 puts the total rule at 760. A catheter category adds 30 to each of these.
        Riga_A = 150 : xX = -50
        If Mid(pCATEGORIA, 1, 8) = "CATETERI" Then Riga_A = Riga_A + 30 : xX = xX + 30

        e.Graphics.DrawLine(pJ, 20, 410 + Riga_A, 780, 410 + Riga_A)

        e.Graphics.DrawLine(pJ, 20, 440 + Riga_A, 780, 440 + Riga_A)

        e.Graphics.DrawLine(pJ, 20, 810 + xX, 780, 810 + xX)

        e.Graphics.DrawString("  TOTALE € " & pTOTALE, MyFont, Brushes.Black, 565, 820 + xX, New StringFormat)
        e.Graphics.DrawLine(pJ, 20, 840 + xX, 780, 840 + xX)

        y = 420 + Riga_A

        MyFont = New System.Drawing.Font("Lucida Console", 9, FontStyle.Regular)
        e.Graphics.DrawString(IntestaFoglio, MyFont, Brushes.Black, x + 28, y, New StringFormat)



        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)
        ' The stamp label is at 890 + xX, which is 840 for INCONTINENTE and 870 for catheters. The
        ' circle is at a fixed 860 or 890, so in both cases its top sits 20 below the label's.
        y = 890 + xX
        e.Graphics.DrawString("                               TIMBRO              ", MyFont, Brushes.Black, x + 30, y, New StringFormat)
        y = y + 50
        If Mid(pCATEGORIA, 1, 12) = "INCONTINENTE" Then
            e.Graphics.DrawEllipse(Pens.Black, 335, 860, 40, 40)
        Else
            e.Graphics.DrawEllipse(Pens.Black, 335, 890, 40, 40)
        End If

        MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Regular)

        y = y + 30
        e.Graphics.DrawString("Si autorizza  l'A.S.P.  al  trattamento  dei  dati sensibili e personali  esclusivamente  per la", MyFont, Brushes.Black, x + 30, y, New StringFormat)
        y = y + 12
        e.Graphics.DrawString("gestione delle  procedure  finalizzate  degli ausili  sanitari, (Legge sulla privacy n° 196/2003)", MyFont, Brushes.Black, x + 30, y, New StringFormat)
        y = y + 12
        e.Graphics.DrawString("esclusivamente per la trattazione della presente procedura.", MyFont, Brushes.Black, x + 30, y, New StringFormat)
        y = y + 15
        e.Graphics.DrawString("                                              -----                                              ", MyFont, Brushes.Black, x + 30, y, New StringFormat)
        y = y + 12
        e.Graphics.DrawString("La S.V. Dichiara di essere edotta che qualora il paziente non abbia più i requisiti per usufruire", MyFont, Brushes.Black, x + 30, y, New StringFormat)
        y = y + 12
        e.Graphics.DrawString("del presidio o avvenga il decesso, i presidi non sono più dovuti ed è fatto obbligo di comunicare", MyFont, Brushes.Black, x + 30, y, New StringFormat)
        y = y + 12
        e.Graphics.DrawString("a questo ufficio la variazione con la restituzione dei presidi non utilizzati.", MyFont, Brushes.Black, x + 30, y, New StringFormat)
        y = y + 25
        MyFont = New System.Drawing.Font("Lucida Console", 9, FontStyle.Bold)
        e.Graphics.DrawString("                                firma: ____________________________________", MyFont, Brushes.Black, x + 30, y + 40, New StringFormat)
        MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Regular)

        xY = 20
        x = 22
        y = 450 + Riga_A
        MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Bold)

        ' Read on every page, so the count reflects the list as it is when each page is drawn.
        NR = pListaSH.Items.Count - 1

        ' Rows per page here are the full LineePerPagina (15), counted from each page's first.
        If i <= NR Then
            Count = 0
            ' The loop stops after LineePerPagina lines or at the end of the list. HasMorePages
            ' asks for another page while rows remain, and i keeps its value so that page starts
            ' at the next row.
            While Count < LineePerPagina
                pListaSH.SelectedIndex = i
                e.Graphics.DrawString(pListaSH.SelectedItem.ToString, MyFont, Brushes.Black, x, y, New StringFormat)
                Count += 1
                i += 1
                y = y + xY
                If i > NR Then Exit While
            End While
            If i <= NR Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        End If

        ' Copies still to add after the first pass: pnCopie when a receipt is wanted, otherwise
        ' one fewer. The list is drawn Copie_da_stampare + 1 times in all. For example, pnCopie =
        ' 3 with no receipt gives 3 passes, with cx 0, 1 and 2.
        Dim Copie_da_stampare As Integer = 0

        If pStampa_Ricevuta_SN = "S" Then
            Copie_da_stampare = pnCopie
        Else
            Copie_da_stampare = pnCopie - 1
        End If

        If i > NR Then
            ' The While ends on its first round through Exit While, so it acts as a single If. It
            ' also sets HasMorePages when the list is empty and the row block above did nothing.
            While cx < Copie_da_stampare
                pPagina = cx
                pPagine = pnCopie
                Count = 0 : i = 0
                e.HasMorePages = True
                cx += 1
                Exit While
            End While
        End If

    End Sub

    ''' <summary>
    ''' Draws one page of the general form. Pages with cx below pnCopie carry the form for month
    ''' MeseAnno(cx), and under a dashed cut line a smaller coupon repeats the patient, month,
    ''' supply, items, total, stamp and signature. The pass with cx = pnCopie happens only when a
    ''' receipt is asked for. It draws the second logo and the receipt: the months covered, the item
    ''' rows stored by earlier pages, and a consent block. An item found in the distribution grid
    ''' takes its quantity from this copy's month column.
    ''' </summary>
    Private Sub MyDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Scala_Pagina_Mono(sender, e)

        Dim xY As Single
        Dim x As Single = 0
        Dim y As Single = 0, yy As Integer = 0, xOriz As Integer = 0, Riga_A As Integer = 0
        Dim xY2 As Single = 0
        xY = 17 : xY2 = 15
        Dim x2 As Integer
        Dim y2 As Integer

        Dim pJ As New Pen(System.Drawing.Color.FromArgb(255, 0, 0, 0), 0.08)
        Dim pJ2 As New Pen(System.Drawing.Color.FromArgb(255, 0, 0, 0), 1)
        Dim xPrezzo As Decimal = 0
        Dim xQta As Decimal = 0
        Dim Tot_Riga As Decimal = 0
        Dim xImporto_Rigo As Decimal = 0

        Dim xRiga_Parte_val As String = ""
        Dim xRiga_Parte_Tot As String = ""

        ' Vertical offset from each upper line to its copy in the coupon. Item lines, for example,
        ' are repeated at y + 450.
        Riga_A = 470
        pFlagORIZZONTALE = False
        x = 15
        y = 30
        xOriz = 10 : yy = 18
        Try
            If cx <> pnCopie Then
                e.Graphics.DrawImage(ImagLOGO, xOriz, yy)
            End If
            If cx = pnCopie Then
                e.Graphics.DrawImage(ImagLOGO2, xOriz, yy)
            End If

        Catch exp As Exception
            MsgBox("Immagine Stampa fallita!" & vbLf & vbLf & _
                   "Stampa interrotta!", MsgBoxStyle.Critical, "Errore")
            ' A failed logo ends the page early with HasMorePages left False, so the run stops
            ' after this page.
            Exit Sub
        End Try

        MyFont = New System.Drawing.Font("Lucida Console", 6, FontStyle.Regular)
        e.Graphics.DrawString("N.Scheda    " & pclaRecAna.Numero_Scheda, MyFont, Brushes.Black, 650, 10, New StringFormat)
        e.Graphics.DrawString("Data emesso " & pclaRecAna.Data_Emissa_Scheda, MyFont, Brushes.Black, 650, 20, New StringFormat)

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Regular)
        y = 270 - 10

        e.Graphics.DrawString("AUTORIZZAZIONE N. " & pclaRecAna.nAutorizzazione, MyFont, Brushes.Black, x, y, New StringFormat)

        If cx <> pnCopie Then

            MyFont = New System.Drawing.Font("Lucida Console", 7, FontStyle.Regular)
            e.Graphics.DrawString("- - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -", MyFont, Brushes.Black, 10, 805, New StringFormat)

            MyFont = New System.Drawing.Font("Lucida Console", 9, FontStyle.Regular)
            ' Coupon lines sit at y + Riga_A plus a shrinking extra (96, 78, 70, 60), so they pack
            ' closer than the upper lines. The upper lines at 260, 288, 313 and 333 appear in the
            ' coupon at 826, 836, 853 and 863.
            e.Graphics.DrawString("AUTOR. N. " & pclaRecAna.nAutorizzazione, MyFont, Brushes.Black, x, y + Riga_A + 100 - 4, New StringFormat)

        End If
        x2 = x + 400
        ' y2 = 260 + 570 = 830. The coupon's month and supply labels all share this height.
        y2 = y + Riga_A + 100

        y = y + 28

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Regular)
        e.Graphics.DrawString("cognome nome: ", MyFont, Brushes.Black, x, y, New StringFormat)

        If cx <> pnCopie Then
            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Regular)
            e.Graphics.DrawString("cognome nome: ", MyFont, Brushes.Black, x, y + Riga_A + 80 - 2, New StringFormat)

        End If
        MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Bold)
        e.Graphics.DrawString(pclaRecAna.Nominativo, MyFont, Brushes.Black, x + 120, y, New StringFormat)
        If cx <> pnCopie Then
            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Bold)
            e.Graphics.DrawString(pclaRecAna.Nominativo, MyFont, Brushes.Black, x + 120, y + Riga_A + 80 - 1, New StringFormat)
        End If


        y = y + 25

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Regular)
        e.Graphics.DrawString("nato a " & pclaRecAna.NatoA, MyFont, Brushes.Black, x, y, New StringFormat)
        e.Graphics.DrawString(" IL " & pclaRecAna.NatoIL & "  C.F.: ", MyFont, Brushes.Black, x + 360, y, New StringFormat)
        If cx <> pnCopie Then
            MyFont = New System.Drawing.Font("Lucida Console", 7, FontStyle.Regular)
            e.Graphics.DrawString("nato a " & pclaRecAna.NatoA, MyFont, Brushes.Black, x, y + Riga_A + 70, New StringFormat)
            e.Graphics.DrawString(" IL " & pclaRecAna.NatoIL & "  C.F.: ", MyFont, Brushes.Black, x + 360, y + Riga_A + 70, New StringFormat)
        End If

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)
        e.Graphics.DrawString(pclaRecAna.CodiceFiscale, MyFont, Brushes.Black, x + 370 + 200, y, New StringFormat)
        If cx <> pnCopie Then
            MyFont = New System.Drawing.Font("Lucida Console", 7, FontStyle.Bold)
            e.Graphics.DrawString(pclaRecAna.CodiceFiscale, MyFont, Brushes.Black, x + 370 + 200, y + Riga_A + 70, New StringFormat)
        End If
        Dim xTelPaz As String = ""
        ' The phone number is appended to the residence line only when it is not blank.
        If pclaRecAna.Telefono.Trim <> "" Then
            xTelPaz = " Tel: " & pclaRecAna.Telefono
        End If

        y += 20
        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Regular)
        e.Graphics.DrawString("residente a " & pclaRecAna.ResidenteIN & " in " & pclaRecAna.IndirizzoN & xTelPaz, MyFont, Brushes.Black, x, y, New StringFormat)
        If cx <> pnCopie Then
            MyFont = New System.Drawing.Font("Lucida Console", 7, FontStyle.Regular)
            e.Graphics.DrawString("residente a " & pclaRecAna.ResidenteIN & " in " & pclaRecAna.IndirizzoN & xTelPaz, MyFont, Brushes.Black, x, y + Riga_A + 60, New StringFormat)
        End If


        y = y + 28
        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)
        e.Graphics.DrawString("mese:", MyFont, Brushes.Black, x, y, New StringFormat)

        If cx <> pnCopie Then
            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Bold)
            e.Graphics.DrawString("mese:", MyFont, Brushes.Black, x2, y2, New StringFormat)
        End If


        MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Bold)

        If cx <> pnCopie Then

            ' The Try around each label absorbs the index error when cx is above 12, the last slot
            ' of MeseAnno; that month is then left out.
            If Integrazione_SN = "S" Then

                Try
                    e.Graphics.DrawString(MeseAnno(cx) & " INTEGRAZIONE", MyFont, Brushes.Black, x + 50, y - 3, New StringFormat)

                    MyFont = New System.Drawing.Font("Lucida Console", 7, FontStyle.Bold)
                    e.Graphics.DrawString(MeseAnno(cx) & " INTEGRAZIONE", MyFont, Brushes.Black, x2 + 50, y2, New StringFormat)

                Catch ex As Exception
                End Try
            Else

                Try
                    e.Graphics.DrawString(MeseAnno(cx), MyFont, Brushes.Black, x + 50, y - 3, New StringFormat)

                    MyFont = New System.Drawing.Font("Lucida Console", 7, FontStyle.Bold)
                    e.Graphics.DrawString(MeseAnno(cx), MyFont, Brushes.Black, x2 + 50, y2, New StringFormat)

                Catch ex As Exception
                End Try

            End If

            ' Appends a space, the first three letters of the month, a dash and the label's last
            ' four characters, which are the year. Mid counts from 1, so Length - 3 starts four
            ' characters from the end; a label of length 10 gives characters 7 to 10.
            RiepiloRicevuta = RiepiloRicevuta & " " & Mid(MeseAnno(cx), 1, 3) & "-" & Mid(MeseAnno(cx), MeseAnno(cx).Length - 3, 4)

        End If


        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)

        e.Graphics.DrawString("FORNITURA:", MyFont, Brushes.Black, x + 420, y, New StringFormat)

        MyFont = New System.Drawing.Font("Lucida Console", pGraCar + 2, FontStyle.Bold)

        e.Graphics.DrawString(pFornitura, MyFont, Brushes.Black, x + 520, y - 3, New StringFormat)


        If cx <> pnCopie Then
            MyFont = New System.Drawing.Font("Lucida Console", 7, FontStyle.Bold)
            e.Graphics.DrawString("FORNITURA:", MyFont, Brushes.Black, x2 + 200, y2, New StringFormat)

            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Bold)
            e.Graphics.DrawString(pFornitura, MyFont, Brushes.Black, x2 + 300, y2, New StringFormat)

        End If


        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)

        ' Fixed offsets for the lower blocks. The item rules fall at 392 and 422, the total rule
        ' at 590 and its text at 600, and the coupon total 430 lower at 1030.
        Dim Diff_Lineaie As Integer = -100
        Dim Diff_Lineaie2 As Integer = -18
        If cx <> pnCopie Then
            e.Graphics.DrawLine(pJ, 20, 410 + Diff_Lineaie2, 780, 410 + Diff_Lineaie2)

            e.Graphics.DrawLine(pJ, 20, 440 + Diff_Lineaie2, 780, 440 + Diff_Lineaie2)
        End If
        Dim xTotale_dati_custom As Integer = -120

        If cx <> pnCopie Then
            e.Graphics.DrawLine(pJ, 20, 810 + Diff_Lineaie + xTotale_dati_custom, 780, 810 + Diff_Lineaie + xTotale_dati_custom)
        End If

        ' With an empty grid the stored total is drawn here. From the second page on, pTOTALE
        ' already holds the previous page's sum, set at the end of this handler.
        If pDgvDistr.Rows.Count < 1 Then
            e.Graphics.DrawString("TOTALE € " & pTOTALE, MyFont, Brushes.Black, 565, 820 + Diff_Lineaie + xTotale_dati_custom, New StringFormat)
            If cx <> pnCopie Then
                e.Graphics.DrawString("TOTALE €" & pTOTALE, MyFont, Brushes.Black, 565 + 40, 820 + Diff_Lineaie + xTotale_dati_custom + 430, New StringFormat)
            End If
        End If

        y = 420

        MyFont = New System.Drawing.Font("Lucida Console", 9, FontStyle.Regular)
        e.Graphics.DrawString(IntestaFoglio, MyFont, Brushes.Black, x + 28, y + Diff_Lineaie2, New StringFormat)


        MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)
        ' 890 - 100 - 120 - 40 = 630 is the stamp label's height. Its circle starts at 617, and
        ' the coupon's label and circle sit 420 lower, at 1050 and 1038.
        y = 890 + Diff_Lineaie + xTotale_dati_custom - 40
        If cx <> pnCopie Then


            e.Graphics.DrawString("                               TIMBRO              ", MyFont, Brushes.Black, x + 30, y, New StringFormat)
            e.Graphics.DrawEllipse(Pens.Gray, 321, y - 13, 56, 38)

            e.Graphics.DrawString("                               TIMBRO              ", MyFont, Brushes.Black, x + 30, y + 420, New StringFormat)
            e.Graphics.DrawEllipse(Pens.Gray, 321, y + 408, 56, 38)

        End If

        y = y + 30

        If cx <> pnCopie Then

            MyFont = New System.Drawing.Font("Lucida Console", 9, FontStyle.Bold)
            e.Graphics.DrawString("                        spazio riservato alla Ditta fornitrice                        ", MyFont, Brushes.Black, x + 30, y, New StringFormat)
            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Regular)

            y = y + 14
            e.Graphics.DrawString("          Quantitativo effettivamente fornito: n. pezzi:_______        di TOTALE € ________,___", MyFont, Brushes.Black, x + 30, y, New StringFormat)

        Else
            y = y + 14
        End If


        If cx <> pnCopie Then

            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Regular)
            y = y + 14
            e.Graphics.DrawString("Dichiaro che in data ___/___/______ ho ritirato i prodotti su indicati e che i medesimi risultano", MyFont, Brushes.Black, x + 30, y, New StringFormat)

            y = y + 14
            e.Graphics.DrawString("corrispondenti per quantità e qualità a quanto autorizzato dall' A.S.P. n. 2", MyFont, Brushes.Black, x + 30, y, New StringFormat)

            y = y + 14
            e.Graphics.DrawString("                                              -----                                              ", MyFont, Brushes.Black, x + 30, y, New StringFormat)

            y = y + 10
            e.Graphics.DrawString("La S.V. Dichiara di essere edotta che qualora il paziente non abbia più i requisiti per usufruire", MyFont, Brushes.Black, x + 30, y, New StringFormat)
            y = y + 10
            e.Graphics.DrawString("del presidio o avvenga il decesso, i presidi non sono più dovuti ed è fatto obbligo di comunicare", MyFont, Brushes.Black, x + 30, y, New StringFormat)
            y = y + 10
            e.Graphics.DrawString("a questo ufficio la variazione con la restituzione dei presidi non utilizzati.", MyFont, Brushes.Black, x + 30, y, New StringFormat)

            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Regular)
            y = y + 35
            e.Graphics.DrawString("firma: ___________________________ relazione di parentela: ______________ documento: ________________", MyFont, Brushes.Black, x + 30, y, New StringFormat)
            e.Graphics.DrawString("firma: ___________________________ relazione di parentela: ______________ documento: ________________", MyFont, Brushes.Black, x + 30, y + 320 - 10, New StringFormat)
            e.Graphics.DrawString("N.B. si avvisa che La farmacia può richiedere il rimborso solo di documenti in originale.", MyFont, Brushes.Black, x + 30, y + 320 + 8, New StringFormat)
        Else
            y += 80
        End If

        ' Reached only on the extra pass for the receipt, where cx = pnCopie.
        If cx = pnCopie And pStampa_Ricevuta_SN = "S" Then

            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Bold)
            y = y + 18
            ' The summary wraps at 86 characters, and the second line is indented by 14 spaces.
            ' "Ricevuta di: " is 13 characters and each entry begins with a space, so the first
            ' month starts at character 15 and the continuation lines up under it.
            e.Graphics.DrawString(Mid(RiepiloRicevuta, 1, 86), MyFont, Brushes.Black, x + 30, y, New StringFormat)
            If RiepiloRicevuta.Length > 86 Then
                y = y + 14
                e.Graphics.DrawString(Space(14) & Mid(RiepiloRicevuta, 87, 86), MyFont, Brushes.Black, x + 30, y, New StringFormat)
            End If

            ' Receipt rows start 10 below the height of the last item row drawn and step down by
            ' 10 each. MemY_Ricevuta keeps its value across pages, so the rows continue rather than
            ' restart.
            If MemY_Ricevuta = 0 Then MemY_Ricevuta = MemY + 10
            ' Only slots 0 to 12 are printed, and empty slots take no space. Rows stored past slot
            ' 12 therefore do not appear on the receipt.
            For yy = 0 To 12
                If Mem_Rigo_Nuovo(yy).Trim <> "" Then
                    MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Bold)
                    e.Graphics.DrawString(Mem_Rigo_Nuovo(yy), MyFont, Brushes.Black, 22, MemY_Ricevuta, New StringFormat)
                    MemY_Ricevuta = MemY_Ricevuta + 10
                End If
            Next

            MyFont = New System.Drawing.Font("Lucida Console", 9, FontStyle.Bold)
            y = y + 90
            e.Graphics.DrawString("Si autorizza l' A.S.P. al  trattamento dei  dati sensibili e personali esclusivamente per la", MyFont, Brushes.Black, x + 10, y, New StringFormat)
            y = y + 20
            e.Graphics.DrawString("gestione delle procedure finalizzate degli ausili sanitari, (legge sulla privacy n° 196/2003)", MyFont, Brushes.Black, x + 10, y, New StringFormat)

            If cx = pnCopie And pStampa_Ricevuta_SN = "S" Then

                MyFont = New System.Drawing.Font("Lucida Console", 9, FontStyle.Bold)
                y = y + 25

                e.Graphics.DrawString("                                              -----                                          ", MyFont, Brushes.Black, x + 10, y, New StringFormat)

                y = y + 15
                e.Graphics.DrawString("La S.V.  Dichiara  di  essere  edotta  che  qualora il paziente non abbia più i requisiti per", MyFont, Brushes.Black, x + 10, y, New StringFormat)

                y = y + 12
                e.Graphics.DrawString("usufruire del presidio o avvenga il  decesso, i  presidi  non sono  più  dovuti  ed  è  fatto", MyFont, Brushes.Black, x + 10, y, New StringFormat)

                y = y + 12
                e.Graphics.DrawString("obbligo di comunicare a questo ufficio la variazione  con la  restituzione  dei  presidi  non", MyFont, Brushes.Black, x + 10, y, New StringFormat)

                y = y + 12
                e.Graphics.DrawString("utilizzati.", MyFont, Brushes.Black, x + 10, y, New StringFormat)

            End If
            MyFont = New System.Drawing.Font("Lucida Console", 9, FontStyle.Bold)
            y = y + 80
            e.Graphics.DrawString("  Firma: ______________________________ relazione di parentela ________________________", MyFont, Brushes.Black, x + 10, y, New StringFormat)
        End If
        x = 12
        ' Item lines start at 450 - 18 = 432 and step down by 17. Twelve lines per page put the
        ' last one at 619, and its coupon copy at 1069.
        y = 450 + Diff_Lineaie2
        MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Bold)

        NR = pListaSH.Items.Count - 1

        If i <= NR Then
            Count = 0

            While Count < LineePerPagina - 3
                pListaSH.SelectedIndex = i

                ' With an empty grid, the line is drawn as it stands and its quantity and price
                ' are parsed from their fixed columns. A value that is not a number ends the page
                ' with HasMorePages False, so the run stops.
                If pDgvDistr.Rows.Count < 1 Then

                    MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Bold)
                    e.Graphics.DrawString(pListaSH.SelectedItem.ToString, MyFont, Brushes.Black, x, y, New StringFormat)
                    If cx <> pnCopie Then
                        MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Bold)
                        e.Graphics.DrawString(pListaSH.SelectedItem.ToString, MyFont, Brushes.Black, x, y + Riga_A - 20, New StringFormat)
                    End If

                    Try
                        xQta = CDec(Mid(pListaSH.SelectedItem, 60, 5))
                        xPrezzo = CDec(Mid(pListaSH.SelectedItem, 65, 9))
                    Catch exp As Exception
                        MsgBox("Valori Rigo errati!" & vbLf & "Stampa sospesa!", MsgBoxStyle.Critical, "Errore")
                        Exit Sub
                    End Try

                End If
                Dim xTrovato As Boolean = False
                Dim XIndice As Integer = 0
                ' The item code, taken as the first 16 characters trimmed, is compared with column
                ' 1 of each grid row, and the first match wins. Errors from empty cells are
                ' absorbed and the search moves on.
                If pDgvDistr.Rows.Count > 0 Then


                    xTrovato = False

                    For xRiga As Integer = 0 To pDgvDistr.Rows.Count - 1
                        Try
                            If Mid(pListaSH.SelectedItem, 1, 16).Trim = pDgvDistr.Item(1, xRiga).Value.ToString.Trim Then
                                XIndice = xRiga
                                xTrovato = True
                                Exit For
                            End If
                        Catch esp As Exception
                        End Try
                    Next

                    ' An item missing from the grid is treated like the empty-grid case: the line
                    ' is drawn as it stands, and its own quantity and price are used.
                    If xTrovato = False Then

                        MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Bold)
                        e.Graphics.DrawString(pListaSH.SelectedItem, MyFont, Brushes.Black, x, y, New StringFormat)
                        If cx <> pnCopie Then
                            MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Bold)
                            e.Graphics.DrawString(pListaSH.SelectedItem, MyFont, Brushes.Black, x, y + Riga_A - 20, New StringFormat)
                        End If

                        Try
                            xQta = CDec(Mid(pListaSH.SelectedItem, 60, 5))
                            xPrezzo = CDec(Mid(pListaSH.SelectedItem, 65, 9))
                        Catch esp As Exception
                            MsgBox("Valori errati!" & vbLf & "La stampa viene sospesa!" & vbLf & vbLf & esp.Message, MsgBoxStyle.Critical, "Errore")
                            Exit Sub
                        End Try

                    End If

                    If xTrovato = True Then

                        Dim xQta2 As Integer = 0
                        Dim INT_mese_part As Integer = 2
                        Try
                            ' MM_Part + 2 + cx picks this copy's quantity column. With MM_Part =
                            ' 3, the first copy (cx = 0) reads column 5 and the second reads
                            ' column 6.
                            INT_mese_part = CInt(pDgvDistr.Item("MM_Part", XIndice).Value) + 2
                        Catch esp As Exception
                            MsgBox("Mese di Partenza errato!" & vbLf & "Stampa sopsesa!", MsgBoxStyle.Critical, "Errore")
                            Exit Sub
                        End Try

                        xQta2 = 0
                        Try
                            ' A cell that cannot be read or converted leaves xQta2 at 0, which
                            ' counts as no quantity for this month.
                            xQta2 = pDgvDistr.Item(INT_mese_part + cx, XIndice).Value

                        Catch ex As Exception
                        End Try

                        If xQta2 = 0 Then
                            xQta = 0
                            xPrezzo = 0
                        End If

                        ' For the item matched at grid row 1 with no quantity, stepping y back
                        ' cancels the advance at the end of the loop, so the next item takes its
                        ' place.
                        If xQta = 0 And XIndice = 1 Then y = y - xY

                        ' Only form pages with a quantity rebuild and draw the line. The receipt
                        ' pass draws nothing for found items.
                        If xQta2 <> 0 And cx <> pnCopie Then

                            xQta = pDgvDistr.Item(INT_mese_part + cx, XIndice).Value

                            If xQta <> 0 Then

                                xPrezzo = CDec(Mid(pListaSH.SelectedItem, 65, 9))

                                xImporto_Rigo = xQta * xPrezzo


                                ' The amount is the quantity times the line's own unit price. A
                                ' quantity of 3 at 2.5 gives 7.5, formatted with two decimals and
                                ' the current culture's separators, then padded left to 10
                                ' characters.
                                xRiga_Parte_val = Format(xImporto_Rigo, "###,##0.00").ToString.PadLeft(10)


                                ' The first 59 characters keep the code and description. Quantity
                                ' (5 characters), price (9) and amount (10) are rebuilt so the
                                ' line stays aligned under IntestaFoglio.
                                xRiga_Parte_Tot = Mid(pListaSH.SelectedItem, 1, 59) & xQta.ToString.PadLeft(5) & xPrezzo.ToString.PadLeft(9) & xRiga_Parte_val

                                MyFont = New System.Drawing.Font("Lucida Console", 10, FontStyle.Bold)
                                e.Graphics.DrawString(xRiga_Parte_Tot, MyFont, Brushes.Black, x, y, New StringFormat)

                                MyFont = New System.Drawing.Font("Lucida Console", 8, FontStyle.Bold)
                                e.Graphics.DrawString(xRiga_Parte_Tot, MyFont, Brushes.Black, x, y + Riga_A - 20, New StringFormat)

                                ' Each stored row is the rebuilt item line, then the month name
                                ' padded to 10, then the four-character year. The receipt page
                                ' lists these rows. The array grows to hold them all, and the
                                ' receipt prints only slots 0 to 12.
                                If nRighiRicevuta > UBound(Mem_Rigo_Nuovo) Then ReDim Preserve Mem_Rigo_Nuovo(nRighiRicevuta)
                                Mem_Rigo_Nuovo(nRighiRicevuta) = xRiga_Parte_Tot & "  -  " & Mid(MeseAnno(cx), 1, MeseAnno(cx).Length - 4).PadRight(10) & Mid(MeseAnno(cx), MeseAnno(cx).Length - 3, 4)
                                nRighiRicevuta += 1

                            End If

                        End If


                    End If
                End If

                ' Sums the page's amounts. A found item with no quantity had both factors set to
                ' zero, so it adds nothing.
                Tot_Riga = Tot_Riga + (xQta * xPrezzo)
                Count += 1
                i += 1
                y = y + xY
                ' Saved after every row, so the receipt page can place its stored rows below the
                ' last row drawn on the previous page.
                MemY = y

                If i > NR Then Exit While
            End While
            If i <= NR Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        End If


        ' Overwrites the caller's total with this page's sum, padded to 10 characters to line up
        ' in the total field.
        pTOTALE = Format(Tot_Riga, "###,##0.00").PadLeft(10)

        If cx <> pnCopie Then


            MyFont = New System.Drawing.Font("Lucida Console", pGraCar, FontStyle.Bold)

            ' A page whose items all had zero quantity shows no total line.
            If Tot_Riga <> 0 Then
                e.Graphics.DrawString("TOTALE € " & pTOTALE, MyFont, Brushes.Black, 565, 820 + Diff_Lineaie + xTotale_dati_custom, New StringFormat)
                e.Graphics.DrawString("TOTALE €" & pTOTALE, MyFont, Brushes.Black, 565 + 40, 820 + Diff_Lineaie + xTotale_dati_custom + 430, New StringFormat)
            End If

        End If

        Dim Copie_da_stampare As Integer = 0

        If pStampa_Ricevuta_SN = "S" Then
            Copie_da_stampare = pnCopie
        Else
            Copie_da_stampare = pnCopie - 1
        End If

        ' Same copy step as in the incontinence form. When a receipt is asked for, the extra pass
        ' has cx = pnCopie, which is the condition the drawing above tests for the receipt page.
        ' With pnCopie = 2 and a receipt, the passes are cx 0, 1 and 2, and pass 2 is the receipt.
        If i > NR Then
            While cx < Copie_da_stampare
                pPagina = cx
                pPagine = pnCopie
                Count = 0 : i = 0
                e.HasMorePages = True
                cx += 1
                Exit While
            End While
        End If

    End Sub
    ''' <summary>
    ''' Draws the letter for address Conta: the logo, then the name, street, postcode and province
    ''' for the locality, then the text of the letter file.
    ''' </summary>
    Private Sub MyLettera_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Scala_Pagina_Mono(sender, e)

        ' A blank name ends the page with HasMorePages False, which stops the run.
        If aNominativo(Conta).Trim = "" Then Exit Sub

        Try
            ' If the logo cannot be drawn, the error is ignored and the letter prints without it.
            e.Graphics.DrawImage(ImagLOGO, 20, 20)

        Catch exp As Exception
        End Try

        MyFont = New System.Drawing.Font("Arial", 11, FontStyle.Bold)
        e.Graphics.DrawString(aNominativo(Conta), MyFont, Brushes.Black, 450, 270, New StringFormat)
        e.Graphics.DrawString(aIndirizzo(Conta), MyFont, Brushes.Black, 450, 285, New StringFormat)

        Dim XCap As String = "", XSigla As String = ""

        ' Four localities map to a fixed postcode and province code by exact text match, ignoring
        ' case. Any other locality gets blank lines to fill in by hand.
        Select Case aLocalita(Conta)
            Case "CALTANISSETTA"
                XCap = "93100 " : XSigla = " CL "
            Case "SAN CATALDO"
                XCap = "93017 " : XSigla = " CL "
            Case "SANTA CATERINA VILLARMOSA"
                XCap = "93018 " : XSigla = " CL "
            Case "SOMMATINO"
                XCap = "93019 " : XSigla = " CL "
            Case Else
                XCap = "_____ " : XSigla = " ___"
        End Select

        e.Graphics.DrawString(XCap & aLocalita(Conta) & XSigla, MyFont, Brushes.Black, 450, 300, New StringFormat)


        MyFont = New System.Drawing.Font("Courier New", 11, FontStyle.Regular)
        ' Text drawn at a point does not wrap, so the file's own line breaks set the layout.
        e.Graphics.DrawString(RichText_Lettera.Text, MyFont, Brushes.Black, 20, 80, New StringFormat)

        ' One page per address. With 3 checked entries, Conta runs 1, 2, 3, and another page is
        ' requested after pages 1 and 2 only.
        If Conta < Pagine Then
            e.HasMorePages = True
            Conta = Conta + 1
        Else
            e.HasMorePages = False
        End If

    End Sub

End Class
