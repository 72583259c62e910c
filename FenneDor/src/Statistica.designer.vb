Partial Class Statistica
    Inherits System.Windows.Forms.Form

    Friend WithEvents R_Diabetici As System.Windows.Forms.RadioButton
    Friend WithEvents R_MaterialeDiMedicazione As System.Windows.Forms.RadioButton
    Friend WithEvents R_IRC_Non_Dializzati As System.Windows.Forms.RadioButton
    Friend WithEvents R_IRC_Dializzati As System.Windows.Forms.RadioButton
    Friend WithEvents R_MorboCeliaco As System.Windows.Forms.RadioButton
    Friend WithEvents R_Talassemici As System.Windows.Forms.RadioButton
    Friend WithEvents R_MalattiaMetabolica As System.Windows.Forms.RadioButton
    Friend WithEvents R_Incontinenti As System.Windows.Forms.RadioButton
    Friend WithEvents LabelIncontinenti_01 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_01 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_01 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_01 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_01 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_01 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_01 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_01 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboAnno As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_02 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_02 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_02 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_02 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_02 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_02 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_02 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_02 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_03 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_03 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_03 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_03 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_03 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_03 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_03 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_03 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_04 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_04 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_04 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_04 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_04 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_04 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_04 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_04 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_08 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_08 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_08 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_08 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_08 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_08 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_08 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_08 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_07 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_07 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_07 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_07 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_07 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_07 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_07 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_07 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_06 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_06 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_06 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_06 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_06 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_06 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_06 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_06 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_05 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_05 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_05 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_05 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_05 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_05 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_05 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_05 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_12 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_12 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_12 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_12 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_12 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_12 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_12 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_12 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_11 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_11 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_11 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_11 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelIRCDializzati_11 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_11 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_11 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_11 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_10 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_10 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_10 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_10 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_10 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_10 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_10 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_10 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_09 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_09 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_09 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_09 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_09 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_09 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_09 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_09 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Butt_Calcola = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dDataA = New System.Windows.Forms.DateTimePicker()
        Me.dDataDa = New System.Windows.Forms.DateTimePicker()
        Me.Label_Tot_Mov = New System.Windows.Forms.Label()
        Me.Label_Tot_MovV = New System.Windows.Forms.Label()
        Me.Label_Utenti_Deceduti = New System.Windows.Forms.Label()
        Me.Label_Tot_Categorie = New System.Windows.Forms.Label()
        Me.Label_Des_n_Categorie = New System.Windows.Forms.Label()
        Me.LabelTotaleUtenti = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_12 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_11 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_10 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_09 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_08 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_07 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_06 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_05 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_04 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_03 = New System.Windows.Forms.Label()
        Me.LabelCateteri_Stomie_02 = New System.Windows.Forms.Label()
        Me.R_Cateteri_Stomie = New System.Windows.Forms.RadioButton()
        Me.LabelCateteri_Stomie_01 = New System.Windows.Forms.Label()
        Me.Label_Cateteri_Scomparsi = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label_Incontinenti_Scomparsi = New System.Windows.Forms.Label()
        Me.Label_Metabolica_Scomparsi = New System.Windows.Forms.Label()
        Me.Label_Talassemici_Scomparsi = New System.Windows.Forms.Label()
        Me.Label_Morbo_Scomparsi = New System.Windows.Forms.Label()
        Me.Label_IRC_Dializ_Scomparsi = New System.Windows.Forms.Label()
        Me.Label_IRC_NO_Scomparsi = New System.Windows.Forms.Label()
        Me.Label_MeterialeMedicazione_Scomparsi = New System.Windows.Forms.Label()
        Me.Label_Diabetici_Scomparsi = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Elenco_Scomparsi = New System.Windows.Forms.Button()
        Me.Label_Ut_Rinnovo = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label_Cateteri_uff = New System.Windows.Forms.Label()
        Me.Label_Incontinenti_uff = New System.Windows.Forms.Label()
        Me.Label_Metabolica_uff = New System.Windows.Forms.Label()
        Me.Label_Talassemici_uff = New System.Windows.Forms.Label()
        Me.Label_Morbo_uff = New System.Windows.Forms.Label()
        Me.Label_IRC_Dializ_uff = New System.Windows.Forms.Label()
        Me.Label_IRC_NO_uff = New System.Windows.Forms.Label()
        Me.Label_MeterialeMedicazione_uff = New System.Windows.Forms.Label()
        Me.Label_Diabetici_uff = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ProgBar1 = New System.Windows.Forms.ProgressBar()
        Me.R_Diabetici = New System.Windows.Forms.RadioButton()
        Me.R_MaterialeDiMedicazione = New System.Windows.Forms.RadioButton()
        Me.R_IRC_Non_Dializzati = New System.Windows.Forms.RadioButton()
        Me.R_IRC_Dializzati = New System.Windows.Forms.RadioButton()
        Me.R_MorboCeliaco = New System.Windows.Forms.RadioButton()
        Me.R_Talassemici = New System.Windows.Forms.RadioButton()
        Me.R_MalattiaMetabolica = New System.Windows.Forms.RadioButton()
        Me.R_Incontinenti = New System.Windows.Forms.RadioButton()
        Me.LabelIncontinenti_01 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_01 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_01 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_01 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_01 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_01 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_01 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_01 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboAnno = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_02 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_02 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_02 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_02 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_02 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_02 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_02 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_02 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_03 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_03 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_03 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_03 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_03 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_03 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_03 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_03 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_04 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_04 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_04 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_04 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_04 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_04 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_04 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_04 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_08 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_08 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_08 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_08 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_08 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_08 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_08 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_08 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_07 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_07 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_07 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_07 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_07 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_07 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_07 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_07 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_06 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_06 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_06 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_06 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_06 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_06 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_06 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_06 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_05 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_05 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_05 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_05 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_05 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_05 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_05 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_05 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_12 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_12 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_12 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_12 = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati_12 = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati_12 = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione_12 = New System.Windows.Forms.Label()
        Me.LabelDiabetici_12 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.LabelIncontinenti_11 = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica_11 = New System.Windows.Forms.Label()
        Me.LabelTalassemici_11 = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco_11 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.LabelIRCDializzati_11.Location = New System.Drawing.Point(720, 148)
        Me.LabelIRCDializzati_11.Name = "LabelIRCDializzati_11"
        Me.LabelIRCDializzati_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_11.Text = "0"
        Me.LabelIRCDializzati_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_11.Location = New System.Drawing.Point(720, 122)
        Me.LabelIRCNonDializzati_11.Name = "LabelIRCNonDializzati_11"
        Me.LabelIRCNonDializzati_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_11.Text = "0"
        Me.LabelIRCNonDializzati_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_11.Location = New System.Drawing.Point(720, 96)
        Me.LabelMaterialeMedicazione_11.Name = "LabelMaterialeMedicazione_11"
        Me.LabelMaterialeMedicazione_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_11.Text = "0"
        Me.LabelMaterialeMedicazione_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_11.Location = New System.Drawing.Point(720, 70)
        Me.LabelDiabetici_11.Name = "LabelDiabetici_11"
        Me.LabelDiabetici_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_11.Text = "0"
        Me.LabelDiabetici_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label83.Location = New System.Drawing.Point(720, 46)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(46, 20)
        Me.Label83.Text = "Nov"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_10.Location = New System.Drawing.Point(672, 252)
        Me.LabelIncontinenti_10.Name = "LabelIncontinenti_10"
        Me.LabelIncontinenti_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_10.Text = "0"
        Me.LabelIncontinenti_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_10.Location = New System.Drawing.Point(672, 226)
        Me.LabelMalattiaMetabolica_10.Name = "LabelMalattiaMetabolica_10"
        Me.LabelMalattiaMetabolica_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_10.Text = "0"
        Me.LabelMalattiaMetabolica_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_10.Location = New System.Drawing.Point(672, 200)
        Me.LabelTalassemici_10.Name = "LabelTalassemici_10"
        Me.LabelTalassemici_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_10.Text = "0"
        Me.LabelTalassemici_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_10.Location = New System.Drawing.Point(672, 174)
        Me.LabelMorboCaliaco_10.Name = "LabelMorboCaliaco_10"
        Me.LabelMorboCaliaco_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_10.Text = "0"
        Me.LabelMorboCaliaco_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_10.Location = New System.Drawing.Point(672, 148)
        Me.LabelIRCDializzati_10.Name = "LabelIRCDializzati_10"
        Me.LabelIRCDializzati_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_10.Text = "0"
        Me.LabelIRCDializzati_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_10.Location = New System.Drawing.Point(672, 122)
        Me.LabelIRCNonDializzati_10.Name = "LabelIRCNonDializzati_10"
        Me.LabelIRCNonDializzati_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_10.Text = "0"
        Me.LabelIRCNonDializzati_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_10.Location = New System.Drawing.Point(672, 96)
        Me.LabelMaterialeMedicazione_10.Name = "LabelMaterialeMedicazione_10"
        Me.LabelMaterialeMedicazione_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_10.Text = "0"
        Me.LabelMaterialeMedicazione_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_10.Location = New System.Drawing.Point(672, 70)
        Me.LabelDiabetici_10.Name = "LabelDiabetici_10"
        Me.LabelDiabetici_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_10.Text = "0"
        Me.LabelDiabetici_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label92.Location = New System.Drawing.Point(672, 46)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(46, 20)
        Me.Label92.Text = "Ott"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_09.Location = New System.Drawing.Point(624, 252)
        Me.LabelIncontinenti_09.Name = "LabelIncontinenti_09"
        Me.LabelIncontinenti_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_09.Text = "0"
        Me.LabelIncontinenti_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_09.Location = New System.Drawing.Point(624, 226)
        Me.LabelMalattiaMetabolica_09.Name = "LabelMalattiaMetabolica_09"
        Me.LabelMalattiaMetabolica_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_09.Text = "0"
        Me.LabelMalattiaMetabolica_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_09.Location = New System.Drawing.Point(624, 200)
        Me.LabelTalassemici_09.Name = "LabelTalassemici_09"
        Me.LabelTalassemici_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_09.Text = "0"
        Me.LabelTalassemici_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_09.Location = New System.Drawing.Point(624, 174)
        Me.LabelMorboCaliaco_09.Name = "LabelMorboCaliaco_09"
        Me.LabelMorboCaliaco_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_09.Text = "0"
        Me.LabelMorboCaliaco_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_09.Location = New System.Drawing.Point(624, 148)
        Me.LabelIRCDializzati_09.Name = "LabelIRCDializzati_09"
        Me.LabelIRCDializzati_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_09.Text = "0"
        Me.LabelIRCDializzati_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_09.Location = New System.Drawing.Point(624, 122)
        Me.LabelIRCNonDializzati_09.Name = "LabelIRCNonDializzati_09"
        Me.LabelIRCNonDializzati_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_09.Text = "0"
        Me.LabelIRCNonDializzati_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_09.Location = New System.Drawing.Point(624, 96)
        Me.LabelMaterialeMedicazione_09.Name = "LabelMaterialeMedicazione_09"
        Me.LabelMaterialeMedicazione_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_09.Text = "0"
        Me.LabelMaterialeMedicazione_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_09.Location = New System.Drawing.Point(624, 70)
        Me.LabelDiabetici_09.Name = "LabelDiabetici_09"
        Me.LabelDiabetici_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_09.Text = "0"
        Me.LabelDiabetici_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label101.Location = New System.Drawing.Point(624, 46)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(46, 20)
        Me.Label101.Text = "Set"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Butt_Calcola.Location = New System.Drawing.Point(150, 10)
        Me.Butt_Calcola.Name = "Butt_Calcola"
        Me.Butt_Calcola.Size = New System.Drawing.Size(110, 25)
        Me.Butt_Calcola.Text = "Calcola"
        Me.Label10.Location = New System.Drawing.Point(572, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 20)
        Me.Label10.Text = "Dal"
        Me.Label19.Location = New System.Drawing.Point(712, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 20)
        Me.Label19.Text = "Al"
        Me.dDataA.Location = New System.Drawing.Point(737, 10)
        Me.dDataA.Name = "dDataA"
        Me.dDataA.Size = New System.Drawing.Size(100, 20)
        Me.dDataA.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dDataDa.Location = New System.Drawing.Point(602, 10)
        Me.dDataDa.Name = "dDataDa"
        Me.dDataDa.Size = New System.Drawing.Size(100, 20)
        Me.dDataDa.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.Label_Tot_Mov.Location = New System.Drawing.Point(10, 316)
        Me.Label_Tot_Mov.Name = "Label_Tot_Mov"
        Me.Label_Tot_Mov.Size = New System.Drawing.Size(120, 20)
        Me.Label_Tot_Mov.Text = "Movimenti:"
        Me.Label_Tot_MovV.Location = New System.Drawing.Point(130, 316)
        Me.Label_Tot_MovV.Name = "Label_Tot_MovV"
        Me.Label_Tot_MovV.Size = New System.Drawing.Size(80, 20)
        Me.Label_Tot_MovV.Text = "0"
        Me.Label_Utenti_Deceduti.Location = New System.Drawing.Point(510, 316)
        Me.Label_Utenti_Deceduti.Name = "Label_Utenti_Deceduti"
        Me.Label_Utenti_Deceduti.Size = New System.Drawing.Size(80, 20)
        Me.Label_Utenti_Deceduti.Text = "0"
        Me.Label_Tot_Categorie.Location = New System.Drawing.Point(700, 316)
        Me.Label_Tot_Categorie.Name = "Label_Tot_Categorie"
        Me.Label_Tot_Categorie.Size = New System.Drawing.Size(80, 20)
        Me.Label_Tot_Categorie.Text = "0"
        Me.Label_Des_n_Categorie.Location = New System.Drawing.Point(600, 316)
        Me.Label_Des_n_Categorie.Name = "Label_Des_n_Categorie"
        Me.Label_Des_n_Categorie.Size = New System.Drawing.Size(100, 20)
        Me.Label_Des_n_Categorie.Text = "Categorie:"
        Me.LabelTotaleUtenti.Location = New System.Drawing.Point(320, 316)
        Me.LabelTotaleUtenti.Name = "LabelTotaleUtenti"
        Me.LabelTotaleUtenti.Size = New System.Drawing.Size(80, 20)
        Me.LabelTotaleUtenti.Text = "0"
        Me.Label3.Location = New System.Drawing.Point(220, 316)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Utenti:"
        Me.Button1.Location = New System.Drawing.Point(852, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 25)
        Me.Button1.Text = "Conta per Uff."
        Me.Label5.Location = New System.Drawing.Point(410, 316)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Deceduti:"
        Me.LabelCateteri_Stomie_12.Location = New System.Drawing.Point(768, 278)
        Me.LabelCateteri_Stomie_12.Name = "LabelCateteri_Stomie_12"
        Me.LabelCateteri_Stomie_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_12.Text = "0"
        Me.LabelCateteri_Stomie_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_11.Location = New System.Drawing.Point(720, 278)
        Me.LabelCateteri_Stomie_11.Name = "LabelCateteri_Stomie_11"
        Me.LabelCateteri_Stomie_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_11.Text = "0"
        Me.LabelCateteri_Stomie_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_10.Location = New System.Drawing.Point(672, 278)
        Me.LabelCateteri_Stomie_10.Name = "LabelCateteri_Stomie_10"
        Me.LabelCateteri_Stomie_10.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_10.Text = "0"
        Me.LabelCateteri_Stomie_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_09.Location = New System.Drawing.Point(624, 278)
        Me.LabelCateteri_Stomie_09.Name = "LabelCateteri_Stomie_09"
        Me.LabelCateteri_Stomie_09.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_09.Text = "0"
        Me.LabelCateteri_Stomie_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_08.Location = New System.Drawing.Point(576, 278)
        Me.LabelCateteri_Stomie_08.Name = "LabelCateteri_Stomie_08"
        Me.LabelCateteri_Stomie_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_08.Text = "0"
        Me.LabelCateteri_Stomie_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_07.Location = New System.Drawing.Point(528, 278)
        Me.LabelCateteri_Stomie_07.Name = "LabelCateteri_Stomie_07"
        Me.LabelCateteri_Stomie_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_07.Text = "0"
        Me.LabelCateteri_Stomie_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_06.Location = New System.Drawing.Point(480, 278)
        Me.LabelCateteri_Stomie_06.Name = "LabelCateteri_Stomie_06"
        Me.LabelCateteri_Stomie_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_06.Text = "0"
        Me.LabelCateteri_Stomie_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_05.Location = New System.Drawing.Point(432, 278)
        Me.LabelCateteri_Stomie_05.Name = "LabelCateteri_Stomie_05"
        Me.LabelCateteri_Stomie_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_05.Text = "0"
        Me.LabelCateteri_Stomie_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_04.Location = New System.Drawing.Point(384, 278)
        Me.LabelCateteri_Stomie_04.Name = "LabelCateteri_Stomie_04"
        Me.LabelCateteri_Stomie_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_04.Text = "0"
        Me.LabelCateteri_Stomie_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_03.Location = New System.Drawing.Point(336, 278)
        Me.LabelCateteri_Stomie_03.Name = "LabelCateteri_Stomie_03"
        Me.LabelCateteri_Stomie_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_03.Text = "0"
        Me.LabelCateteri_Stomie_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelCateteri_Stomie_02.Location = New System.Drawing.Point(288, 278)
        Me.LabelCateteri_Stomie_02.Name = "LabelCateteri_Stomie_02"
        Me.LabelCateteri_Stomie_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_02.Text = "0"
        Me.LabelCateteri_Stomie_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.R_Cateteri_Stomie.Location = New System.Drawing.Point(10, 278)
        Me.R_Cateteri_Stomie.Name = "R_Cateteri_Stomie"
        Me.R_Cateteri_Stomie.Size = New System.Drawing.Size(225, 22)
        Me.R_Cateteri_Stomie.Text = "CATETERI E STOMIE"
        Me.LabelCateteri_Stomie_01.Location = New System.Drawing.Point(240, 278)
        Me.LabelCateteri_Stomie_01.Name = "LabelCateteri_Stomie_01"
        Me.LabelCateteri_Stomie_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelCateteri_Stomie_01.Text = "0"
        Me.LabelCateteri_Stomie_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCateteri_Stomie_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Cateteri_Scomparsi.Location = New System.Drawing.Point(822, 278)
        Me.Label_Cateteri_Scomparsi.Name = "Label_Cateteri_Scomparsi"
        Me.Label_Cateteri_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_Cateteri_Scomparsi.Text = "0"
        Me.Label_Cateteri_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Cateteri_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Location = New System.Drawing.Point(822, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 20)
        Me.Label7.Text = "Scomparsi"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Incontinenti_Scomparsi.Location = New System.Drawing.Point(822, 252)
        Me.Label_Incontinenti_Scomparsi.Name = "Label_Incontinenti_Scomparsi"
        Me.Label_Incontinenti_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_Incontinenti_Scomparsi.Text = "0"
        Me.Label_Incontinenti_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Incontinenti_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Metabolica_Scomparsi.Location = New System.Drawing.Point(822, 226)
        Me.Label_Metabolica_Scomparsi.Name = "Label_Metabolica_Scomparsi"
        Me.Label_Metabolica_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_Metabolica_Scomparsi.Text = "0"
        Me.Label_Metabolica_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Metabolica_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Talassemici_Scomparsi.Location = New System.Drawing.Point(822, 200)
        Me.Label_Talassemici_Scomparsi.Name = "Label_Talassemici_Scomparsi"
        Me.Label_Talassemici_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_Talassemici_Scomparsi.Text = "0"
        Me.Label_Talassemici_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Talassemici_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Morbo_Scomparsi.Location = New System.Drawing.Point(822, 174)
        Me.Label_Morbo_Scomparsi.Name = "Label_Morbo_Scomparsi"
        Me.Label_Morbo_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_Morbo_Scomparsi.Text = "0"
        Me.Label_Morbo_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Morbo_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_IRC_Dializ_Scomparsi.Location = New System.Drawing.Point(822, 148)
        Me.Label_IRC_Dializ_Scomparsi.Name = "Label_IRC_Dializ_Scomparsi"
        Me.Label_IRC_Dializ_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_IRC_Dializ_Scomparsi.Text = "0"
        Me.Label_IRC_Dializ_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_IRC_Dializ_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_IRC_NO_Scomparsi.Location = New System.Drawing.Point(822, 122)
        Me.Label_IRC_NO_Scomparsi.Name = "Label_IRC_NO_Scomparsi"
        Me.Label_IRC_NO_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_IRC_NO_Scomparsi.Text = "0"
        Me.Label_IRC_NO_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_IRC_NO_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_MeterialeMedicazione_Scomparsi.Location = New System.Drawing.Point(822, 96)
        Me.Label_MeterialeMedicazione_Scomparsi.Name = "Label_MeterialeMedicazione_Scomparsi"
        Me.Label_MeterialeMedicazione_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_MeterialeMedicazione_Scomparsi.Text = "0"
        Me.Label_MeterialeMedicazione_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_MeterialeMedicazione_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Diabetici_Scomparsi.Location = New System.Drawing.Point(822, 70)
        Me.Label_Diabetici_Scomparsi.Name = "Label_Diabetici_Scomparsi"
        Me.Label_Diabetici_Scomparsi.Size = New System.Drawing.Size(70, 22)
        Me.Label_Diabetici_Scomparsi.Text = "0"
        Me.Label_Diabetici_Scomparsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Diabetici_Scomparsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Location = New System.Drawing.Point(10, 344)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.Text = "Utenti nel periodo:"
        Me.Button_Elenco_Scomparsi.Location = New System.Drawing.Point(600, 340)
        Me.Button_Elenco_Scomparsi.Name = "Button_Elenco_Scomparsi"
        Me.Button_Elenco_Scomparsi.Size = New System.Drawing.Size(180, 25)
        Me.Button_Elenco_Scomparsi.Text = "Elenco Scomparsi"
        Me.Label_Ut_Rinnovo.Location = New System.Drawing.Point(210, 344)
        Me.Label_Ut_Rinnovo.Name = "Label_Ut_Rinnovo"
        Me.Label_Ut_Rinnovo.Size = New System.Drawing.Size(80, 20)
        Me.Label_Ut_Rinnovo.Text = "0"
        Me.Label9.Location = New System.Drawing.Point(300, 344)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 20)
        Me.Label9.Text = "Partenze per mese e categoria"
        Me.Label_Cateteri_uff.Location = New System.Drawing.Point(896, 278)
        Me.Label_Cateteri_uff.Name = "Label_Cateteri_uff"
        Me.Label_Cateteri_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_Cateteri_uff.Text = "0"
        Me.Label_Cateteri_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Cateteri_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Incontinenti_uff.Location = New System.Drawing.Point(896, 252)
        Me.Label_Incontinenti_uff.Name = "Label_Incontinenti_uff"
        Me.Label_Incontinenti_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_Incontinenti_uff.Text = "0"
        Me.Label_Incontinenti_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Incontinenti_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Metabolica_uff.Location = New System.Drawing.Point(896, 226)
        Me.Label_Metabolica_uff.Name = "Label_Metabolica_uff"
        Me.Label_Metabolica_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_Metabolica_uff.Text = "0"
        Me.Label_Metabolica_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Metabolica_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Talassemici_uff.Location = New System.Drawing.Point(896, 200)
        Me.Label_Talassemici_uff.Name = "Label_Talassemici_uff"
        Me.Label_Talassemici_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_Talassemici_uff.Text = "0"
        Me.Label_Talassemici_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Talassemici_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Morbo_uff.Location = New System.Drawing.Point(896, 174)
        Me.Label_Morbo_uff.Name = "Label_Morbo_uff"
        Me.Label_Morbo_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_Morbo_uff.Text = "0"
        Me.Label_Morbo_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Morbo_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_IRC_Dializ_uff.Location = New System.Drawing.Point(896, 148)
        Me.Label_IRC_Dializ_uff.Name = "Label_IRC_Dializ_uff"
        Me.Label_IRC_Dializ_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_IRC_Dializ_uff.Text = "0"
        Me.Label_IRC_Dializ_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_IRC_Dializ_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_IRC_NO_uff.Location = New System.Drawing.Point(896, 122)
        Me.Label_IRC_NO_uff.Name = "Label_IRC_NO_uff"
        Me.Label_IRC_NO_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_IRC_NO_uff.Text = "0"
        Me.Label_IRC_NO_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_IRC_NO_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_MeterialeMedicazione_uff.Location = New System.Drawing.Point(896, 96)
        Me.Label_MeterialeMedicazione_uff.Name = "Label_MeterialeMedicazione_uff"
        Me.Label_MeterialeMedicazione_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_MeterialeMedicazione_uff.Text = "0"
        Me.Label_MeterialeMedicazione_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_MeterialeMedicazione_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Diabetici_uff.Location = New System.Drawing.Point(896, 70)
        Me.Label_Diabetici_uff.Name = "Label_Diabetici_uff"
        Me.Label_Diabetici_uff.Size = New System.Drawing.Size(70, 22)
        Me.Label_Diabetici_uff.Text = "0"
        Me.Label_Diabetici_uff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Diabetici_uff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.Location = New System.Drawing.Point(896, 46)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 20)
        Me.Label22.Text = "Per Uff."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ProgBar1.Location = New System.Drawing.Point(10, 372)
        Me.ProgBar1.Name = "ProgBar1"
        Me.ProgBar1.Size = New System.Drawing.Size(966, 16)
        Me.R_Diabetici.Location = New System.Drawing.Point(10, 70)
        Me.R_Diabetici.Name = "R_Diabetici"
        Me.R_Diabetici.Size = New System.Drawing.Size(225, 22)
        Me.R_Diabetici.Text = "DIABETICI"
        Me.R_MaterialeDiMedicazione.Location = New System.Drawing.Point(10, 96)
        Me.R_MaterialeDiMedicazione.Name = "R_MaterialeDiMedicazione"
        Me.R_MaterialeDiMedicazione.Size = New System.Drawing.Size(225, 22)
        Me.R_MaterialeDiMedicazione.Text = "MATERIALE DI MEDICAZIONE"
        Me.R_IRC_Non_Dializzati.Location = New System.Drawing.Point(10, 122)
        Me.R_IRC_Non_Dializzati.Name = "R_IRC_Non_Dializzati"
        Me.R_IRC_Non_Dializzati.Size = New System.Drawing.Size(225, 22)
        Me.R_IRC_Non_Dializzati.Text = "I.R.C. NON DIALIZZATI"
        Me.R_IRC_Dializzati.Location = New System.Drawing.Point(10, 148)
        Me.R_IRC_Dializzati.Name = "R_IRC_Dializzati"
        Me.R_IRC_Dializzati.Size = New System.Drawing.Size(225, 22)
        Me.R_IRC_Dializzati.Text = "I.R.C. DIALIZZATI"
        Me.R_MorboCeliaco.Location = New System.Drawing.Point(10, 174)
        Me.R_MorboCeliaco.Name = "R_MorboCeliaco"
        Me.R_MorboCeliaco.Size = New System.Drawing.Size(225, 22)
        Me.R_MorboCeliaco.Text = "MORBO CELIACO"
        Me.R_Talassemici.Location = New System.Drawing.Point(10, 200)
        Me.R_Talassemici.Name = "R_Talassemici"
        Me.R_Talassemici.Size = New System.Drawing.Size(225, 22)
        Me.R_Talassemici.Text = "TALASSEMICI"
        Me.R_MalattiaMetabolica.Location = New System.Drawing.Point(10, 226)
        Me.R_MalattiaMetabolica.Name = "R_MalattiaMetabolica"
        Me.R_MalattiaMetabolica.Size = New System.Drawing.Size(225, 22)
        Me.R_MalattiaMetabolica.Text = "MALATTIA METABOLICA"
        Me.R_Incontinenti.Location = New System.Drawing.Point(10, 252)
        Me.R_Incontinenti.Name = "R_Incontinenti"
        Me.R_Incontinenti.Size = New System.Drawing.Size(225, 22)
        Me.R_Incontinenti.Text = "INCONTINENTI"
        Me.LabelIncontinenti_01.Location = New System.Drawing.Point(240, 252)
        Me.LabelIncontinenti_01.Name = "LabelIncontinenti_01"
        Me.LabelIncontinenti_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_01.Text = "0"
        Me.LabelIncontinenti_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_01.Location = New System.Drawing.Point(240, 226)
        Me.LabelMalattiaMetabolica_01.Name = "LabelMalattiaMetabolica_01"
        Me.LabelMalattiaMetabolica_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_01.Text = "0"
        Me.LabelMalattiaMetabolica_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_01.Location = New System.Drawing.Point(240, 200)
        Me.LabelTalassemici_01.Name = "LabelTalassemici_01"
        Me.LabelTalassemici_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_01.Text = "0"
        Me.LabelTalassemici_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_01.Location = New System.Drawing.Point(240, 174)
        Me.LabelMorboCaliaco_01.Name = "LabelMorboCaliaco_01"
        Me.LabelMorboCaliaco_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_01.Text = "0"
        Me.LabelMorboCaliaco_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_01.Location = New System.Drawing.Point(240, 148)
        Me.LabelIRCDializzati_01.Name = "LabelIRCDializzati_01"
        Me.LabelIRCDializzati_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_01.Text = "0"
        Me.LabelIRCDializzati_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_01.Location = New System.Drawing.Point(240, 122)
        Me.LabelIRCNonDializzati_01.Name = "LabelIRCNonDializzati_01"
        Me.LabelIRCNonDializzati_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_01.Text = "0"
        Me.LabelIRCNonDializzati_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_01.Location = New System.Drawing.Point(240, 96)
        Me.LabelMaterialeMedicazione_01.Name = "LabelMaterialeMedicazione_01"
        Me.LabelMaterialeMedicazione_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_01.Text = "0"
        Me.LabelMaterialeMedicazione_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_01.Location = New System.Drawing.Point(240, 70)
        Me.LabelDiabetici_01.Name = "LabelDiabetici_01"
        Me.LabelDiabetici_01.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_01.Text = "0"
        Me.LabelDiabetici_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 20)
        Me.Label1.Text = "Anno"
        Me.ComboAnno.Location = New System.Drawing.Point(60, 12)
        Me.ComboAnno.Name = "ComboAnno"
        Me.ComboAnno.Size = New System.Drawing.Size(80, 21)
        Me.Label2.Location = New System.Drawing.Point(240, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 20)
        Me.Label2.Text = "Gen"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_02.Location = New System.Drawing.Point(288, 252)
        Me.LabelIncontinenti_02.Name = "LabelIncontinenti_02"
        Me.LabelIncontinenti_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_02.Text = "0"
        Me.LabelIncontinenti_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_02.Location = New System.Drawing.Point(288, 226)
        Me.LabelMalattiaMetabolica_02.Name = "LabelMalattiaMetabolica_02"
        Me.LabelMalattiaMetabolica_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_02.Text = "0"
        Me.LabelMalattiaMetabolica_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_02.Location = New System.Drawing.Point(288, 200)
        Me.LabelTalassemici_02.Name = "LabelTalassemici_02"
        Me.LabelTalassemici_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_02.Text = "0"
        Me.LabelTalassemici_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_02.Location = New System.Drawing.Point(288, 174)
        Me.LabelMorboCaliaco_02.Name = "LabelMorboCaliaco_02"
        Me.LabelMorboCaliaco_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_02.Text = "0"
        Me.LabelMorboCaliaco_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_02.Location = New System.Drawing.Point(288, 148)
        Me.LabelIRCDializzati_02.Name = "LabelIRCDializzati_02"
        Me.LabelIRCDializzati_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_02.Text = "0"
        Me.LabelIRCDializzati_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_02.Location = New System.Drawing.Point(288, 122)
        Me.LabelIRCNonDializzati_02.Name = "LabelIRCNonDializzati_02"
        Me.LabelIRCNonDializzati_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_02.Text = "0"
        Me.LabelIRCNonDializzati_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_02.Location = New System.Drawing.Point(288, 96)
        Me.LabelMaterialeMedicazione_02.Name = "LabelMaterialeMedicazione_02"
        Me.LabelMaterialeMedicazione_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_02.Text = "0"
        Me.LabelMaterialeMedicazione_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_02.Location = New System.Drawing.Point(288, 70)
        Me.LabelDiabetici_02.Name = "LabelDiabetici_02"
        Me.LabelDiabetici_02.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_02.Text = "0"
        Me.LabelDiabetici_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.Location = New System.Drawing.Point(288, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 20)
        Me.Label11.Text = "Feb"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_03.Location = New System.Drawing.Point(336, 252)
        Me.LabelIncontinenti_03.Name = "LabelIncontinenti_03"
        Me.LabelIncontinenti_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_03.Text = "0"
        Me.LabelIncontinenti_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_03.Location = New System.Drawing.Point(336, 226)
        Me.LabelMalattiaMetabolica_03.Name = "LabelMalattiaMetabolica_03"
        Me.LabelMalattiaMetabolica_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_03.Text = "0"
        Me.LabelMalattiaMetabolica_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_03.Location = New System.Drawing.Point(336, 200)
        Me.LabelTalassemici_03.Name = "LabelTalassemici_03"
        Me.LabelTalassemici_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_03.Text = "0"
        Me.LabelTalassemici_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_03.Location = New System.Drawing.Point(336, 174)
        Me.LabelMorboCaliaco_03.Name = "LabelMorboCaliaco_03"
        Me.LabelMorboCaliaco_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_03.Text = "0"
        Me.LabelMorboCaliaco_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_03.Location = New System.Drawing.Point(336, 148)
        Me.LabelIRCDializzati_03.Name = "LabelIRCDializzati_03"
        Me.LabelIRCDializzati_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_03.Text = "0"
        Me.LabelIRCDializzati_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_03.Location = New System.Drawing.Point(336, 122)
        Me.LabelIRCNonDializzati_03.Name = "LabelIRCNonDializzati_03"
        Me.LabelIRCNonDializzati_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_03.Text = "0"
        Me.LabelIRCNonDializzati_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_03.Location = New System.Drawing.Point(336, 96)
        Me.LabelMaterialeMedicazione_03.Name = "LabelMaterialeMedicazione_03"
        Me.LabelMaterialeMedicazione_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_03.Text = "0"
        Me.LabelMaterialeMedicazione_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_03.Location = New System.Drawing.Point(336, 70)
        Me.LabelDiabetici_03.Name = "LabelDiabetici_03"
        Me.LabelDiabetici_03.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_03.Text = "0"
        Me.LabelDiabetici_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label20.Location = New System.Drawing.Point(336, 46)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(46, 20)
        Me.Label20.Text = "Mar"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_04.Location = New System.Drawing.Point(384, 252)
        Me.LabelIncontinenti_04.Name = "LabelIncontinenti_04"
        Me.LabelIncontinenti_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_04.Text = "0"
        Me.LabelIncontinenti_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_04.Location = New System.Drawing.Point(384, 226)
        Me.LabelMalattiaMetabolica_04.Name = "LabelMalattiaMetabolica_04"
        Me.LabelMalattiaMetabolica_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_04.Text = "0"
        Me.LabelMalattiaMetabolica_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_04.Location = New System.Drawing.Point(384, 200)
        Me.LabelTalassemici_04.Name = "LabelTalassemici_04"
        Me.LabelTalassemici_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_04.Text = "0"
        Me.LabelTalassemici_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_04.Location = New System.Drawing.Point(384, 174)
        Me.LabelMorboCaliaco_04.Name = "LabelMorboCaliaco_04"
        Me.LabelMorboCaliaco_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_04.Text = "0"
        Me.LabelMorboCaliaco_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_04.Location = New System.Drawing.Point(384, 148)
        Me.LabelIRCDializzati_04.Name = "LabelIRCDializzati_04"
        Me.LabelIRCDializzati_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_04.Text = "0"
        Me.LabelIRCDializzati_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_04.Location = New System.Drawing.Point(384, 122)
        Me.LabelIRCNonDializzati_04.Name = "LabelIRCNonDializzati_04"
        Me.LabelIRCNonDializzati_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_04.Text = "0"
        Me.LabelIRCNonDializzati_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_04.Location = New System.Drawing.Point(384, 96)
        Me.LabelMaterialeMedicazione_04.Name = "LabelMaterialeMedicazione_04"
        Me.LabelMaterialeMedicazione_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_04.Text = "0"
        Me.LabelMaterialeMedicazione_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_04.Location = New System.Drawing.Point(384, 70)
        Me.LabelDiabetici_04.Name = "LabelDiabetici_04"
        Me.LabelDiabetici_04.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_04.Text = "0"
        Me.LabelDiabetici_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.Location = New System.Drawing.Point(384, 46)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 20)
        Me.Label29.Text = "Apr"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_08.Location = New System.Drawing.Point(576, 252)
        Me.LabelIncontinenti_08.Name = "LabelIncontinenti_08"
        Me.LabelIncontinenti_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_08.Text = "0"
        Me.LabelIncontinenti_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_08.Location = New System.Drawing.Point(576, 226)
        Me.LabelMalattiaMetabolica_08.Name = "LabelMalattiaMetabolica_08"
        Me.LabelMalattiaMetabolica_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_08.Text = "0"
        Me.LabelMalattiaMetabolica_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_08.Location = New System.Drawing.Point(576, 200)
        Me.LabelTalassemici_08.Name = "LabelTalassemici_08"
        Me.LabelTalassemici_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_08.Text = "0"
        Me.LabelTalassemici_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_08.Location = New System.Drawing.Point(576, 174)
        Me.LabelMorboCaliaco_08.Name = "LabelMorboCaliaco_08"
        Me.LabelMorboCaliaco_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_08.Text = "0"
        Me.LabelMorboCaliaco_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_08.Location = New System.Drawing.Point(576, 148)
        Me.LabelIRCDializzati_08.Name = "LabelIRCDializzati_08"
        Me.LabelIRCDializzati_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_08.Text = "0"
        Me.LabelIRCDializzati_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_08.Location = New System.Drawing.Point(576, 122)
        Me.LabelIRCNonDializzati_08.Name = "LabelIRCNonDializzati_08"
        Me.LabelIRCNonDializzati_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_08.Text = "0"
        Me.LabelIRCNonDializzati_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_08.Location = New System.Drawing.Point(576, 96)
        Me.LabelMaterialeMedicazione_08.Name = "LabelMaterialeMedicazione_08"
        Me.LabelMaterialeMedicazione_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_08.Text = "0"
        Me.LabelMaterialeMedicazione_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_08.Location = New System.Drawing.Point(576, 70)
        Me.LabelDiabetici_08.Name = "LabelDiabetici_08"
        Me.LabelDiabetici_08.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_08.Text = "0"
        Me.LabelDiabetici_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label38.Location = New System.Drawing.Point(576, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(46, 20)
        Me.Label38.Text = "Ago"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_07.Location = New System.Drawing.Point(528, 252)
        Me.LabelIncontinenti_07.Name = "LabelIncontinenti_07"
        Me.LabelIncontinenti_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_07.Text = "0"
        Me.LabelIncontinenti_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_07.Location = New System.Drawing.Point(528, 226)
        Me.LabelMalattiaMetabolica_07.Name = "LabelMalattiaMetabolica_07"
        Me.LabelMalattiaMetabolica_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_07.Text = "0"
        Me.LabelMalattiaMetabolica_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_07.Location = New System.Drawing.Point(528, 200)
        Me.LabelTalassemici_07.Name = "LabelTalassemici_07"
        Me.LabelTalassemici_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_07.Text = "0"
        Me.LabelTalassemici_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_07.Location = New System.Drawing.Point(528, 174)
        Me.LabelMorboCaliaco_07.Name = "LabelMorboCaliaco_07"
        Me.LabelMorboCaliaco_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_07.Text = "0"
        Me.LabelMorboCaliaco_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_07.Location = New System.Drawing.Point(528, 148)
        Me.LabelIRCDializzati_07.Name = "LabelIRCDializzati_07"
        Me.LabelIRCDializzati_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_07.Text = "0"
        Me.LabelIRCDializzati_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_07.Location = New System.Drawing.Point(528, 122)
        Me.LabelIRCNonDializzati_07.Name = "LabelIRCNonDializzati_07"
        Me.LabelIRCNonDializzati_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_07.Text = "0"
        Me.LabelIRCNonDializzati_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_07.Location = New System.Drawing.Point(528, 96)
        Me.LabelMaterialeMedicazione_07.Name = "LabelMaterialeMedicazione_07"
        Me.LabelMaterialeMedicazione_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_07.Text = "0"
        Me.LabelMaterialeMedicazione_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_07.Location = New System.Drawing.Point(528, 70)
        Me.LabelDiabetici_07.Name = "LabelDiabetici_07"
        Me.LabelDiabetici_07.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_07.Text = "0"
        Me.LabelDiabetici_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label47.Location = New System.Drawing.Point(528, 46)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(46, 20)
        Me.Label47.Text = "Lug"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_06.Location = New System.Drawing.Point(480, 252)
        Me.LabelIncontinenti_06.Name = "LabelIncontinenti_06"
        Me.LabelIncontinenti_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_06.Text = "0"
        Me.LabelIncontinenti_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_06.Location = New System.Drawing.Point(480, 226)
        Me.LabelMalattiaMetabolica_06.Name = "LabelMalattiaMetabolica_06"
        Me.LabelMalattiaMetabolica_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_06.Text = "0"
        Me.LabelMalattiaMetabolica_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_06.Location = New System.Drawing.Point(480, 200)
        Me.LabelTalassemici_06.Name = "LabelTalassemici_06"
        Me.LabelTalassemici_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_06.Text = "0"
        Me.LabelTalassemici_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_06.Location = New System.Drawing.Point(480, 174)
        Me.LabelMorboCaliaco_06.Name = "LabelMorboCaliaco_06"
        Me.LabelMorboCaliaco_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_06.Text = "0"
        Me.LabelMorboCaliaco_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_06.Location = New System.Drawing.Point(480, 148)
        Me.LabelIRCDializzati_06.Name = "LabelIRCDializzati_06"
        Me.LabelIRCDializzati_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_06.Text = "0"
        Me.LabelIRCDializzati_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_06.Location = New System.Drawing.Point(480, 122)
        Me.LabelIRCNonDializzati_06.Name = "LabelIRCNonDializzati_06"
        Me.LabelIRCNonDializzati_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_06.Text = "0"
        Me.LabelIRCNonDializzati_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_06.Location = New System.Drawing.Point(480, 96)
        Me.LabelMaterialeMedicazione_06.Name = "LabelMaterialeMedicazione_06"
        Me.LabelMaterialeMedicazione_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_06.Text = "0"
        Me.LabelMaterialeMedicazione_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_06.Location = New System.Drawing.Point(480, 70)
        Me.LabelDiabetici_06.Name = "LabelDiabetici_06"
        Me.LabelDiabetici_06.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_06.Text = "0"
        Me.LabelDiabetici_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label56.Location = New System.Drawing.Point(480, 46)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(46, 20)
        Me.Label56.Text = "Giu"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_05.Location = New System.Drawing.Point(432, 252)
        Me.LabelIncontinenti_05.Name = "LabelIncontinenti_05"
        Me.LabelIncontinenti_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_05.Text = "0"
        Me.LabelIncontinenti_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_05.Location = New System.Drawing.Point(432, 226)
        Me.LabelMalattiaMetabolica_05.Name = "LabelMalattiaMetabolica_05"
        Me.LabelMalattiaMetabolica_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_05.Text = "0"
        Me.LabelMalattiaMetabolica_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_05.Location = New System.Drawing.Point(432, 200)
        Me.LabelTalassemici_05.Name = "LabelTalassemici_05"
        Me.LabelTalassemici_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_05.Text = "0"
        Me.LabelTalassemici_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_05.Location = New System.Drawing.Point(432, 174)
        Me.LabelMorboCaliaco_05.Name = "LabelMorboCaliaco_05"
        Me.LabelMorboCaliaco_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_05.Text = "0"
        Me.LabelMorboCaliaco_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_05.Location = New System.Drawing.Point(432, 148)
        Me.LabelIRCDializzati_05.Name = "LabelIRCDializzati_05"
        Me.LabelIRCDializzati_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_05.Text = "0"
        Me.LabelIRCDializzati_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_05.Location = New System.Drawing.Point(432, 122)
        Me.LabelIRCNonDializzati_05.Name = "LabelIRCNonDializzati_05"
        Me.LabelIRCNonDializzati_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_05.Text = "0"
        Me.LabelIRCNonDializzati_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_05.Location = New System.Drawing.Point(432, 96)
        Me.LabelMaterialeMedicazione_05.Name = "LabelMaterialeMedicazione_05"
        Me.LabelMaterialeMedicazione_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_05.Text = "0"
        Me.LabelMaterialeMedicazione_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_05.Location = New System.Drawing.Point(432, 70)
        Me.LabelDiabetici_05.Name = "LabelDiabetici_05"
        Me.LabelDiabetici_05.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_05.Text = "0"
        Me.LabelDiabetici_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label65.Location = New System.Drawing.Point(432, 46)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(46, 20)
        Me.Label65.Text = "Mag"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_12.Location = New System.Drawing.Point(768, 252)
        Me.LabelIncontinenti_12.Name = "LabelIncontinenti_12"
        Me.LabelIncontinenti_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_12.Text = "0"
        Me.LabelIncontinenti_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_12.Location = New System.Drawing.Point(768, 226)
        Me.LabelMalattiaMetabolica_12.Name = "LabelMalattiaMetabolica_12"
        Me.LabelMalattiaMetabolica_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_12.Text = "0"
        Me.LabelMalattiaMetabolica_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_12.Location = New System.Drawing.Point(768, 200)
        Me.LabelTalassemici_12.Name = "LabelTalassemici_12"
        Me.LabelTalassemici_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_12.Text = "0"
        Me.LabelTalassemici_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_12.Location = New System.Drawing.Point(768, 174)
        Me.LabelMorboCaliaco_12.Name = "LabelMorboCaliaco_12"
        Me.LabelMorboCaliaco_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_12.Text = "0"
        Me.LabelMorboCaliaco_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCDializzati_12.Location = New System.Drawing.Point(768, 148)
        Me.LabelIRCDializzati_12.Name = "LabelIRCDializzati_12"
        Me.LabelIRCDializzati_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCDializzati_12.Text = "0"
        Me.LabelIRCDializzati_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCDializzati_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIRCNonDializzati_12.Location = New System.Drawing.Point(768, 122)
        Me.LabelIRCNonDializzati_12.Name = "LabelIRCNonDializzati_12"
        Me.LabelIRCNonDializzati_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelIRCNonDializzati_12.Text = "0"
        Me.LabelIRCNonDializzati_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIRCNonDializzati_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMaterialeMedicazione_12.Location = New System.Drawing.Point(768, 96)
        Me.LabelMaterialeMedicazione_12.Name = "LabelMaterialeMedicazione_12"
        Me.LabelMaterialeMedicazione_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelMaterialeMedicazione_12.Text = "0"
        Me.LabelMaterialeMedicazione_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMaterialeMedicazione_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDiabetici_12.Location = New System.Drawing.Point(768, 70)
        Me.LabelDiabetici_12.Name = "LabelDiabetici_12"
        Me.LabelDiabetici_12.Size = New System.Drawing.Size(46, 22)
        Me.LabelDiabetici_12.Text = "0"
        Me.LabelDiabetici_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDiabetici_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label74.Location = New System.Drawing.Point(768, 46)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(46, 20)
        Me.Label74.Text = "Dic"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelIncontinenti_11.Location = New System.Drawing.Point(720, 252)
        Me.LabelIncontinenti_11.Name = "LabelIncontinenti_11"
        Me.LabelIncontinenti_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelIncontinenti_11.Text = "0"
        Me.LabelIncontinenti_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIncontinenti_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMalattiaMetabolica_11.Location = New System.Drawing.Point(720, 226)
        Me.LabelMalattiaMetabolica_11.Name = "LabelMalattiaMetabolica_11"
        Me.LabelMalattiaMetabolica_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelMalattiaMetabolica_11.Text = "0"
        Me.LabelMalattiaMetabolica_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMalattiaMetabolica_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelTalassemici_11.Location = New System.Drawing.Point(720, 200)
        Me.LabelTalassemici_11.Name = "LabelTalassemici_11"
        Me.LabelTalassemici_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelTalassemici_11.Text = "0"
        Me.LabelTalassemici_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTalassemici_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMorboCaliaco_11.Location = New System.Drawing.Point(720, 174)
        Me.LabelMorboCaliaco_11.Name = "LabelMorboCaliaco_11"
        Me.LabelMorboCaliaco_11.Size = New System.Drawing.Size(46, 22)
        Me.LabelMorboCaliaco_11.Text = "0"
        Me.LabelMorboCaliaco_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMorboCaliaco_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Statistica
        '
        Me.ClientSize = New System.Drawing.Size(986, 400)
        Me.Controls.Add(Me.LabelIRCDializzati_11)
        Me.Controls.Add(Me.LabelIRCNonDializzati_11)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_11)
        Me.Controls.Add(Me.LabelDiabetici_11)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.LabelIncontinenti_10)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_10)
        Me.Controls.Add(Me.LabelTalassemici_10)
        Me.Controls.Add(Me.LabelMorboCaliaco_10)
        Me.Controls.Add(Me.LabelIRCDializzati_10)
        Me.Controls.Add(Me.LabelIRCNonDializzati_10)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_10)
        Me.Controls.Add(Me.LabelDiabetici_10)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.LabelIncontinenti_09)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_09)
        Me.Controls.Add(Me.LabelTalassemici_09)
        Me.Controls.Add(Me.LabelMorboCaliaco_09)
        Me.Controls.Add(Me.LabelIRCDializzati_09)
        Me.Controls.Add(Me.LabelIRCNonDializzati_09)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_09)
        Me.Controls.Add(Me.LabelDiabetici_09)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Butt_Calcola)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.dDataA)
        Me.Controls.Add(Me.dDataDa)
        Me.Controls.Add(Me.Label_Tot_Mov)
        Me.Controls.Add(Me.Label_Tot_MovV)
        Me.Controls.Add(Me.Label_Utenti_Deceduti)
        Me.Controls.Add(Me.Label_Tot_Categorie)
        Me.Controls.Add(Me.Label_Des_n_Categorie)
        Me.Controls.Add(Me.LabelTotaleUtenti)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelCateteri_Stomie_12)
        Me.Controls.Add(Me.LabelCateteri_Stomie_11)
        Me.Controls.Add(Me.LabelCateteri_Stomie_10)
        Me.Controls.Add(Me.LabelCateteri_Stomie_09)
        Me.Controls.Add(Me.LabelCateteri_Stomie_08)
        Me.Controls.Add(Me.LabelCateteri_Stomie_07)
        Me.Controls.Add(Me.LabelCateteri_Stomie_06)
        Me.Controls.Add(Me.LabelCateteri_Stomie_05)
        Me.Controls.Add(Me.LabelCateteri_Stomie_04)
        Me.Controls.Add(Me.LabelCateteri_Stomie_03)
        Me.Controls.Add(Me.LabelCateteri_Stomie_02)
        Me.Controls.Add(Me.R_Cateteri_Stomie)
        Me.Controls.Add(Me.LabelCateteri_Stomie_01)
        Me.Controls.Add(Me.Label_Cateteri_Scomparsi)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label_Incontinenti_Scomparsi)
        Me.Controls.Add(Me.Label_Metabolica_Scomparsi)
        Me.Controls.Add(Me.Label_Talassemici_Scomparsi)
        Me.Controls.Add(Me.Label_Morbo_Scomparsi)
        Me.Controls.Add(Me.Label_IRC_Dializ_Scomparsi)
        Me.Controls.Add(Me.Label_IRC_NO_Scomparsi)
        Me.Controls.Add(Me.Label_MeterialeMedicazione_Scomparsi)
        Me.Controls.Add(Me.Label_Diabetici_Scomparsi)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button_Elenco_Scomparsi)
        Me.Controls.Add(Me.Label_Ut_Rinnovo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label_Cateteri_uff)
        Me.Controls.Add(Me.Label_Incontinenti_uff)
        Me.Controls.Add(Me.Label_Metabolica_uff)
        Me.Controls.Add(Me.Label_Talassemici_uff)
        Me.Controls.Add(Me.Label_Morbo_uff)
        Me.Controls.Add(Me.Label_IRC_Dializ_uff)
        Me.Controls.Add(Me.Label_IRC_NO_uff)
        Me.Controls.Add(Me.Label_MeterialeMedicazione_uff)
        Me.Controls.Add(Me.Label_Diabetici_uff)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.ProgBar1)
        Me.Controls.Add(Me.R_Diabetici)
        Me.Controls.Add(Me.R_MaterialeDiMedicazione)
        Me.Controls.Add(Me.R_IRC_Non_Dializzati)
        Me.Controls.Add(Me.R_IRC_Dializzati)
        Me.Controls.Add(Me.R_MorboCeliaco)
        Me.Controls.Add(Me.R_Talassemici)
        Me.Controls.Add(Me.R_MalattiaMetabolica)
        Me.Controls.Add(Me.R_Incontinenti)
        Me.Controls.Add(Me.LabelIncontinenti_01)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_01)
        Me.Controls.Add(Me.LabelTalassemici_01)
        Me.Controls.Add(Me.LabelMorboCaliaco_01)
        Me.Controls.Add(Me.LabelIRCDializzati_01)
        Me.Controls.Add(Me.LabelIRCNonDializzati_01)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_01)
        Me.Controls.Add(Me.LabelDiabetici_01)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboAnno)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelIncontinenti_02)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_02)
        Me.Controls.Add(Me.LabelTalassemici_02)
        Me.Controls.Add(Me.LabelMorboCaliaco_02)
        Me.Controls.Add(Me.LabelIRCDializzati_02)
        Me.Controls.Add(Me.LabelIRCNonDializzati_02)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_02)
        Me.Controls.Add(Me.LabelDiabetici_02)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LabelIncontinenti_03)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_03)
        Me.Controls.Add(Me.LabelTalassemici_03)
        Me.Controls.Add(Me.LabelMorboCaliaco_03)
        Me.Controls.Add(Me.LabelIRCDializzati_03)
        Me.Controls.Add(Me.LabelIRCNonDializzati_03)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_03)
        Me.Controls.Add(Me.LabelDiabetici_03)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.LabelIncontinenti_04)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_04)
        Me.Controls.Add(Me.LabelTalassemici_04)
        Me.Controls.Add(Me.LabelMorboCaliaco_04)
        Me.Controls.Add(Me.LabelIRCDializzati_04)
        Me.Controls.Add(Me.LabelIRCNonDializzati_04)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_04)
        Me.Controls.Add(Me.LabelDiabetici_04)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.LabelIncontinenti_08)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_08)
        Me.Controls.Add(Me.LabelTalassemici_08)
        Me.Controls.Add(Me.LabelMorboCaliaco_08)
        Me.Controls.Add(Me.LabelIRCDializzati_08)
        Me.Controls.Add(Me.LabelIRCNonDializzati_08)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_08)
        Me.Controls.Add(Me.LabelDiabetici_08)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.LabelIncontinenti_07)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_07)
        Me.Controls.Add(Me.LabelTalassemici_07)
        Me.Controls.Add(Me.LabelMorboCaliaco_07)
        Me.Controls.Add(Me.LabelIRCDializzati_07)
        Me.Controls.Add(Me.LabelIRCNonDializzati_07)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_07)
        Me.Controls.Add(Me.LabelDiabetici_07)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.LabelIncontinenti_06)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_06)
        Me.Controls.Add(Me.LabelTalassemici_06)
        Me.Controls.Add(Me.LabelMorboCaliaco_06)
        Me.Controls.Add(Me.LabelIRCDializzati_06)
        Me.Controls.Add(Me.LabelIRCNonDializzati_06)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_06)
        Me.Controls.Add(Me.LabelDiabetici_06)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.LabelIncontinenti_05)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_05)
        Me.Controls.Add(Me.LabelTalassemici_05)
        Me.Controls.Add(Me.LabelMorboCaliaco_05)
        Me.Controls.Add(Me.LabelIRCDializzati_05)
        Me.Controls.Add(Me.LabelIRCNonDializzati_05)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_05)
        Me.Controls.Add(Me.LabelDiabetici_05)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.LabelIncontinenti_12)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_12)
        Me.Controls.Add(Me.LabelTalassemici_12)
        Me.Controls.Add(Me.LabelMorboCaliaco_12)
        Me.Controls.Add(Me.LabelIRCDializzati_12)
        Me.Controls.Add(Me.LabelIRCNonDializzati_12)
        Me.Controls.Add(Me.LabelMaterialeMedicazione_12)
        Me.Controls.Add(Me.LabelDiabetici_12)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.LabelIncontinenti_11)
        Me.Controls.Add(Me.LabelMalattiaMetabolica_11)
        Me.Controls.Add(Me.LabelTalassemici_11)
        Me.Controls.Add(Me.LabelMorboCaliaco_11)
        Me.Name = "Statistica"
        Me.Text = "Statistica"
        Me.ResumeLayout(False)
    End Sub
End Class
