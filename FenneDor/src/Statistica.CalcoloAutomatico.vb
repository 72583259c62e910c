' Fills a yearly statistics grid on the Statistica form: for each of nine categories, twelve month
' labels get their text from Utenti_Mese_Partenza, each of those labels is then passed to
' Evidenzia_Numeri_Colorando, and one summary label per category goes to
' Calcolo_Scomparso_Per_Categoria. The month keys are built once from ComboAnno.Text at the start
' of Avvio_Calcolo and shared by every category, so the year shown in the combo drives all 108
' monthly calls. Within each category the order is fixed: all twelve texts are assigned first,
' then coloured, then the summary call runs with the same category string.
Partial Public Class Statistica
    Inherits System.Windows.Forms.Form


#Region " AVVIO CALCOLO AUTOMATICO "

    ''' <summary>
    ''' Runs the whole grid in one pass and keeps no state of its own between runs; a second call
    ''' after the year changes simply overwrites every label this method touches.
    ''' </summary>
    Private Sub Avvio_Calcolo()

        ' Arry_Mese(12) gives thirteen slots, 0 to 12. Slot 0 is set to an empty string and never
        ' read, so index n lines up with month n and with the _0n/_nn suffix of the labels that
        ' receive it.
        Dim Arry_Mese(12) As String

        ' Each key is a three-letter Italian month code, a '%' and the combo's text. For a combo
        ' text "X" slot 1 becomes "GEN%X"; with an empty combo it is just "GEN%". The combo is
        ' read only here, so the year stays fixed for the rest of the run.
        Arry_Mese(0) = "" : Arry_Mese(1) = "GEN%" & ComboAnno.Text : Arry_Mese(2) = "FEB%" & ComboAnno.Text
        Arry_Mese(3) = "MAR%" & ComboAnno.Text : Arry_Mese(4) = "APR%" & ComboAnno.Text : Arry_Mese(5) = "MAG%" & ComboAnno.Text : Arry_Mese(6) = "GIU%" & ComboAnno.Text
        Arry_Mese(7) = "LUG%" & ComboAnno.Text : Arry_Mese(8) = "AGO%" & ComboAnno.Text : Arry_Mese(9) = "SET%" & ComboAnno.Text : Arry_Mese(10) = "OTT%" & ComboAnno.Text
        ' The order GEN to DIC must match the label suffixes 01 to 12; swapping two assignments
        ' would put one month's figure under another month's column.
        Arry_Mese(11) = "NOV%" & ComboAnno.Text : Arry_Mese(12) = "DIC%" & ComboAnno.Text

        ' Holds the current category. It is reassigned at the top of each block and passed
        ' unchanged to both Utenti_Mese_Partenza and Calcolo_Scomparso_Per_Categoria, so a block's
        ' monthly figures and its summary always use the same string.
        Dim TestoRicerca As String

        ' The category string is passed verbatim, so changing its spelling changes what both the
        ' monthly calls and the summary call receive for this block.
        TestoRicerca = "DIABETICO"
        ' The returned string is assigned straight to Text with no conversion or check here, so
        ' whatever Utenti_Mese_Partenza returns is exactly what the label shows.
        LabelDiabetici_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelDiabetici_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelDiabetici_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelDiabetici_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelDiabetici_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelDiabetici_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelDiabetici_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelDiabetici_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelDiabetici_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelDiabetici_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelDiabetici_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        ' Slot 12 is the last month key; slot 0 is never passed, so every category makes exactly
        ' twelve monthly calls.
        LabelDiabetici_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))

        ' Colouring starts only after all twelve texts of the block are set, so each call receives
        ' a label that already holds this run's value.
        Me.Evidenzia_Numeri_Colorando(LabelDiabetici_01) : Me.Evidenzia_Numeri_Colorando(LabelDiabetici_02) : Me.Evidenzia_Numeri_Colorando(LabelDiabetici_03)
        Me.Evidenzia_Numeri_Colorando(LabelDiabetici_04) : Me.Evidenzia_Numeri_Colorando(LabelDiabetici_05) : Me.Evidenzia_Numeri_Colorando(LabelDiabetici_06)
        Me.Evidenzia_Numeri_Colorando(LabelDiabetici_07) : Me.Evidenzia_Numeri_Colorando(LabelDiabetici_08) : Me.Evidenzia_Numeri_Colorando(LabelDiabetici_09)
        Me.Evidenzia_Numeri_Colorando(LabelDiabetici_10) : Me.Evidenzia_Numeri_Colorando(LabelDiabetici_11) : Me.Evidenzia_Numeri_Colorando(LabelDiabetici_12)

        ' Runs after the monthly labels of the same category. The target label is handed in as an
        ' argument rather than assigned from a return value here, and the category string is the
        ' one just used for the twelve months.
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_Diabetici_Scomparsi)

        ' Second block, same three steps: twelve monthly texts, twelve colouring calls, one
        ' summary. Only the category string and the target labels change.
        TestoRicerca = "MATERIALE DI MEDICAZIONE"
        LabelMaterialeMedicazione_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelMaterialeMedicazione_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelMaterialeMedicazione_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelMaterialeMedicazione_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelMaterialeMedicazione_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelMaterialeMedicazione_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelMaterialeMedicazione_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelMaterialeMedicazione_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelMaterialeMedicazione_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelMaterialeMedicazione_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelMaterialeMedicazione_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        LabelMaterialeMedicazione_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))

        Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_01) : Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_02)
        Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_03) : Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_04)
        Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_05) : Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_06)
        Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_07) : Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_08)
        Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_09) : Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_10)
        Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_11) : Me.Evidenzia_Numeri_Colorando(LabelMaterialeMedicazione_12)

        ' The summary label keeps the control name Label_MeterialeMedicazione_Scomparsi as
        ' declared, so it must be written with that exact spelling.
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_MeterialeMedicazione_Scomparsi)


        ' This block and the next use different literals and write to separate label sets
        ' (LabelIRCNonDializzati_* here, LabelIRCDializzati_* next), so neither block overwrites
        ' the other's results.
        TestoRicerca = "I.R.C. NON DIALIZZATO"
        LabelIRCNonDializzati_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelIRCNonDializzati_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelIRCNonDializzati_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelIRCNonDializzati_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelIRCNonDializzati_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelIRCNonDializzati_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelIRCNonDializzati_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelIRCNonDializzati_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelIRCNonDializzati_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelIRCNonDializzati_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelIRCNonDializzati_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        LabelIRCNonDializzati_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))

        Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_01) : Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_02)
        Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_03) : Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_04)
        Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_05) : Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_06)
        Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_07) : Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_08)
        Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_09) : Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_10)
        Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_11) : Me.Evidenzia_Numeri_Colorando(LabelIRCNonDializzati_12)

        ' Summary for the non-dialysed category goes to Label_IRC_NO_Scomparsi, which is distinct
        ' from the dialysed block's Label_IRC_Dializ_Scomparsi.
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_IRC_NO_Scomparsi)


        ' Same month keys as every earlier block; only TestoRicerca and the target labels differ.
        TestoRicerca = "I.R.C. DIALIZZATO"
        LabelIRCDializzati_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelIRCDializzati_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelIRCDializzati_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelIRCDializzati_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelIRCDializzati_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelIRCDializzati_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelIRCDializzati_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelIRCDializzati_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelIRCDializzati_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelIRCDializzati_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelIRCDializzati_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        LabelIRCDializzati_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))

        Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_01) : Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_02)
        Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_03) : Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_04)
        Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_05) : Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_06)
        Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_07) : Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_08)
        Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_09) : Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_10)
        Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_11) : Me.Evidenzia_Numeri_Colorando(LabelIRCDializzati_12)

        ' Passes the "I.R.C. DIALIZZATO" string, set at the top of this block, to the summary.
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_IRC_Dializ_Scomparsi)


        ' The controls are referenced by name with the prefix LabelMorboCaliaco, which differs
        ' from the category text. The prefix must stay as declared on the form, or these
        ' assignments stop compiling.
        TestoRicerca = "MORBO CELIACO"
        LabelMorboCaliaco_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelMorboCaliaco_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelMorboCaliaco_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelMorboCaliaco_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelMorboCaliaco_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelMorboCaliaco_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelMorboCaliaco_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelMorboCaliaco_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelMorboCaliaco_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelMorboCaliaco_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelMorboCaliaco_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        LabelMorboCaliaco_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))

        ' Same rule as the other blocks: each of the twelve labels is coloured only after every
        ' month of this category has been filled.
        Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_01) : Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_02)
        Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_03) : Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_04)
        Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_05) : Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_06)
        Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_07) : Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_08)
        Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_09) : Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_10)
        Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_11) : Me.Evidenzia_Numeri_Colorando(LabelMorboCaliaco_12)

        ' The summary label for this category is Label_Morbo_Scomparsi; the category string passed
        ' is "MORBO CELIACO".
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_Morbo_Scomparsi)


        ' Sixth category. Its twelve assignments follow the same index-to-suffix pairing, month n
        ' into LabelTalassemici_0n or _nn.
        TestoRicerca = "TALASSEMICO"
        LabelTalassemici_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelTalassemici_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelTalassemici_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelTalassemici_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelTalassemici_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelTalassemici_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelTalassemici_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelTalassemici_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelTalassemici_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelTalassemici_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelTalassemici_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        LabelTalassemici_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))


        ' The extra blank line before this group changes nothing; colouring still runs after all
        ' twelve texts are set, as in the other blocks.
        Me.Evidenzia_Numeri_Colorando(LabelTalassemici_01) : Me.Evidenzia_Numeri_Colorando(LabelTalassemici_02)
        Me.Evidenzia_Numeri_Colorando(LabelTalassemici_03) : Me.Evidenzia_Numeri_Colorando(LabelTalassemici_04)
        Me.Evidenzia_Numeri_Colorando(LabelTalassemici_05) : Me.Evidenzia_Numeri_Colorando(LabelTalassemici_06)
        Me.Evidenzia_Numeri_Colorando(LabelTalassemici_07) : Me.Evidenzia_Numeri_Colorando(LabelTalassemici_08)
        Me.Evidenzia_Numeri_Colorando(LabelTalassemici_09) : Me.Evidenzia_Numeri_Colorando(LabelTalassemici_10)
        Me.Evidenzia_Numeri_Colorando(LabelTalassemici_11) : Me.Evidenzia_Numeri_Colorando(LabelTalassemici_12)

        ' Takes the same TestoRicerca that fed the twelve monthly calls above, so the summary and
        ' the months refer to one category.
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_Talassemici_Scomparsi)


        ' Seventh category. Reassigning TestoRicerca here is what stops the previous category's
        ' string from reaching these labels.
        TestoRicerca = "MALATTIA METABOLICA"
        LabelMalattiaMetabolica_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelMalattiaMetabolica_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelMalattiaMetabolica_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelMalattiaMetabolica_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelMalattiaMetabolica_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelMalattiaMetabolica_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelMalattiaMetabolica_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelMalattiaMetabolica_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelMalattiaMetabolica_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelMalattiaMetabolica_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelMalattiaMetabolica_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        LabelMalattiaMetabolica_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))

        ' Colours the twelve LabelMalattiaMetabolica_* labels in month order, after their values
        ' are in place.
        Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_01) : Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_02)
        Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_03) : Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_04)
        Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_05) : Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_06)
        Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_07) : Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_08)
        Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_09) : Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_10)
        Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_11) : Me.Evidenzia_Numeri_Colorando(LabelMalattiaMetabolica_12)

        ' Summary for this category is written via Label_Metabolica_Scomparsi.
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_Metabolica_Scomparsi)


        ' Eighth category. It uses the same month keys, so its columns cover the same year as all
        ' earlier blocks.
        TestoRicerca = "INCONTINENTE"
        LabelIncontinenti_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelIncontinenti_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelIncontinenti_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelIncontinenti_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelIncontinenti_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelIncontinenti_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelIncontinenti_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelIncontinenti_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelIncontinenti_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelIncontinenti_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelIncontinenti_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        LabelIncontinenti_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))

        ' The labels are coloured in pairs per line, but the calls still run one after another in
        ' month order.
        Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_01) : Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_02)
        Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_03) : Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_04)
        Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_05) : Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_06)
        Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_07) : Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_08)
        Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_09) : Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_10)
        Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_11) : Me.Evidenzia_Numeri_Colorando(LabelIncontinenti_12)

        ' Summary call for the eighth category. Its label is Label_Incontinenti_Scomparsi.
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_Incontinenti_Scomparsi)


        ' Ninth and last category. After this block every label set on the grid has been refreshed
        ' for the chosen year.
        TestoRicerca = "CATETERI STOMIE"
        LabelCateteri_Stomie_01.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(1))
        LabelCateteri_Stomie_02.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(2))
        LabelCateteri_Stomie_03.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(3))
        LabelCateteri_Stomie_04.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(4))
        LabelCateteri_Stomie_05.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(5))
        LabelCateteri_Stomie_06.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(6))
        LabelCateteri_Stomie_07.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(7))
        LabelCateteri_Stomie_08.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(8))
        LabelCateteri_Stomie_09.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(9))
        LabelCateteri_Stomie_10.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(10))
        LabelCateteri_Stomie_11.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(11))
        LabelCateteri_Stomie_12.Text = Utenti_Mese_Partenza(TestoRicerca, Arry_Mese(12))

        ' Colours the last twelve labels; no block after this one reads or changes them in this
        ' method.
        Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_01) : Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_02)
        Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_03) : Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_04)
        Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_05) : Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_06)
        Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_07) : Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_08)
        Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_09) : Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_10)
        Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_11) : Me.Evidenzia_Numeri_Colorando(LabelCateteri_Stomie_12)

        ' The final summary call. The method returns nothing, and all results of the run live only
        ' in the form's labels.
        Me.Calcolo_Scomparso_Per_Categoria(TestoRicerca, Me.Label_Cateteri_Scomparsi)


    End Sub

#End Region

End Class
