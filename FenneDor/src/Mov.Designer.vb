<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mov
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mov))
        Me.Dgv_Mov = New System.Windows.Forms.DataGridView()
        Me.Tipo_Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFiscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataMese = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeseAnno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fornitura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleRigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Butt_Leggo = New System.Windows.Forms.Button()
        Me.Butt_Aggiorno = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dDataA = New System.Windows.Forms.DateTimePicker()
        Me.dDataDa = New System.Windows.Forms.DateTimePicker()
        Me.Ch_Data_01 = New System.Windows.Forms.CheckBox()
        Me.txt_GG = New System.Windows.Forms.TextBox()
        Me.Combo_CodiceFiscale = New System.Windows.Forms.ComboBox()
        Me.Label_n_CF = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Butt_Cancella = New System.Windows.Forms.Button()
        Me.Ln_mov = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Ch_Data_Riferimento = New System.Windows.Forms.CheckBox()
        Me.Combo_DataBase = New System.Windows.Forms.ComboBox()
        Me.B_Database = New System.Windows.Forms.Button()
        Me.B_Update_Tab = New System.Windows.Forms.Button()
        Me.Dgv_Tab = New System.Windows.Forms.DataGridView()
        CType(Me.Dgv_Mov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dgv_Mov
        '
        Me.Dgv_Mov.AllowUserToAddRows = False
        Me.Dgv_Mov.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dgv_Mov.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dgv_Mov.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv_Mov.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Dgv_Mov.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tipo_Categoria, Me.CodiceFiscale, Me.Data, Me.DataMese, Me.MeseAnno, Me.Fornitura, Me.Periodo, Me.Codice, Me.Qta, Me.TotaleRigo, Me.ID})
        Me.Dgv_Mov.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv_Mov.DefaultCellStyle = DataGridViewCellStyle13
        Me.Dgv_Mov.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Dgv_Mov.Location = New System.Drawing.Point(2, 74)
        Me.Dgv_Mov.MultiSelect = False
        Me.Dgv_Mov.Name = "Dgv_Mov"
        Me.Dgv_Mov.RowHeadersVisible = False
        Me.Dgv_Mov.ShowCellErrors = False
        Me.Dgv_Mov.ShowCellToolTips = False
        Me.Dgv_Mov.ShowEditingIcon = False
        Me.Dgv_Mov.Size = New System.Drawing.Size(1047, 539)
        Me.Dgv_Mov.TabIndex = 0
        '
        'Tipo_Categoria
        '
        Me.Tipo_Categoria.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Tipo_Categoria.DataPropertyName = "TipoCategoria"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.Tipo_Categoria.DefaultCellStyle = DataGridViewCellStyle11
        Me.Tipo_Categoria.HeaderText = "Categoria"
        Me.Tipo_Categoria.MaxInputLength = 100
        Me.Tipo_Categoria.Name = "Tipo_Categoria"
        Me.Tipo_Categoria.ReadOnly = True
        Me.Tipo_Categoria.Width = 86
        '
        'CodiceFiscale
        '
        Me.CodiceFiscale.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CodiceFiscale.DataPropertyName = "CodiceFiscale"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.CodiceFiscale.DefaultCellStyle = DataGridViewCellStyle2
        Me.CodiceFiscale.HeaderText = "Codice Fiscale"
        Me.CodiceFiscale.MaxInputLength = 20
        Me.CodiceFiscale.Name = "CodiceFiscale"
        Me.CodiceFiscale.ReadOnly = True
        Me.CodiceFiscale.Width = 114
        '
        'Data
        '
        Me.Data.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Data.DataPropertyName = "Data"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.Data.DefaultCellStyle = DataGridViewCellStyle3
        Me.Data.HeaderText = "Data Emissione"
        Me.Data.MaxInputLength = 10
        Me.Data.Name = "Data"
        Me.Data.Width = 121
        '
        'DataMese
        '
        Me.DataMese.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataMese.DataPropertyName = "DataMeseAnno"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataMese.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataMese.HeaderText = "Data Mese"
        Me.DataMese.MaxInputLength = 10
        Me.DataMese.Name = "DataMese"
        Me.DataMese.Width = 91
        '
        'MeseAnno
        '
        Me.MeseAnno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.MeseAnno.DataPropertyName = "MeseAnno"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.MeseAnno.DefaultCellStyle = DataGridViewCellStyle5
        Me.MeseAnno.HeaderText = "Mese Anno"
        Me.MeseAnno.MaxInputLength = 40
        Me.MeseAnno.Name = "MeseAnno"
        Me.MeseAnno.Width = 92
        '
        'Fornitura
        '
        Me.Fornitura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Fornitura.DataPropertyName = "tipoFornitura"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.Fornitura.DefaultCellStyle = DataGridViewCellStyle6
        Me.Fornitura.HeaderText = "Fornitura"
        Me.Fornitura.MaxInputLength = 120
        Me.Fornitura.Name = "Fornitura"
        Me.Fornitura.Width = 81
        '
        'Periodo
        '
        Me.Periodo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Periodo.DataPropertyName = "Periodo"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.Periodo.DefaultCellStyle = DataGridViewCellStyle7
        Me.Periodo.HeaderText = "Periodo"
        Me.Periodo.MaxInputLength = 50
        Me.Periodo.Name = "Periodo"
        Me.Periodo.Width = 75
        '
        'Codice
        '
        Me.Codice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Codice.DataPropertyName = "Codice"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.Codice.DefaultCellStyle = DataGridViewCellStyle8
        Me.Codice.HeaderText = "Cod Far"
        Me.Codice.MaxInputLength = 30
        Me.Codice.Name = "Codice"
        Me.Codice.Width = 76
        '
        'Qta
        '
        Me.Qta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Qta.DataPropertyName = "Qta"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        Me.Qta.DefaultCellStyle = DataGridViewCellStyle9
        Me.Qta.HeaderText = "Qta"
        Me.Qta.MaxInputLength = 12
        Me.Qta.Name = "Qta"
        Me.Qta.Width = 51
        '
        'TotaleRigo
        '
        Me.TotaleRigo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.TotaleRigo.DataPropertyName = "TotaleRigo"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        Me.TotaleRigo.DefaultCellStyle = DataGridViewCellStyle10
        Me.TotaleRigo.HeaderText = "Tot. Rigo"
        Me.TotaleRigo.MaxInputLength = 12
        Me.TotaleRigo.Name = "TotaleRigo"
        Me.TotaleRigo.Width = 80
        '
        'ID
        '
        Me.ID.DataPropertyName = "CodiceMov_Rigo"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.Visible = False
        Me.ID.Width = 44
        '
        'Butt_Leggo
        '
        Me.Butt_Leggo.BackColor = System.Drawing.Color.FloralWhite
        Me.Butt_Leggo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Leggo.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Butt_Leggo.Location = New System.Drawing.Point(2, 3)
        Me.Butt_Leggo.Name = "Butt_Leggo"
        Me.Butt_Leggo.Size = New System.Drawing.Size(122, 30)
        Me.Butt_Leggo.TabIndex = 6
        Me.Butt_Leggo.Text = "CONSULTA"
        Me.Butt_Leggo.UseVisualStyleBackColor = False
        '
        'Butt_Aggiorno
        '
        Me.Butt_Aggiorno.BackColor = System.Drawing.Color.FloralWhite
        Me.Butt_Aggiorno.Enabled = False
        Me.Butt_Aggiorno.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Aggiorno.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Butt_Aggiorno.Location = New System.Drawing.Point(927, 2)
        Me.Butt_Aggiorno.Name = "Butt_Aggiorno"
        Me.Butt_Aggiorno.Size = New System.Drawing.Size(122, 30)
        Me.Butt_Aggiorno.TabIndex = 7
        Me.Butt_Aggiorno.Text = "AGGIORNA"
        Me.Butt_Aggiorno.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(425, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 15)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "a"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(243, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 15)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "Da"
        '
        'dDataA
        '
        Me.dDataA.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDataA.Location = New System.Drawing.Point(452, 3)
        Me.dDataA.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.dDataA.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dDataA.Name = "dDataA"
        Me.dDataA.ShowUpDown = True
        Me.dDataA.Size = New System.Drawing.Size(124, 29)
        Me.dDataA.TabIndex = 9
        Me.dDataA.Value = New Date(2012, 12, 31, 13, 10, 0, 0)
        '
        'dDataDa
        '
        Me.dDataDa.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataDa.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDataDa.Location = New System.Drawing.Point(285, 3)
        Me.dDataDa.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.dDataDa.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dDataDa.Name = "dDataDa"
        Me.dDataDa.ShowUpDown = True
        Me.dDataDa.Size = New System.Drawing.Size(125, 29)
        Me.dDataDa.TabIndex = 8
        Me.dDataDa.Value = New Date(2010, 1, 1, 13, 10, 0, 0)
        '
        'Ch_Data_01
        '
        Me.Ch_Data_01.AutoSize = True
        Me.Ch_Data_01.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ch_Data_01.Location = New System.Drawing.Point(602, 7)
        Me.Ch_Data_01.Name = "Ch_Data_01"
        Me.Ch_Data_01.Size = New System.Drawing.Size(137, 22)
        Me.Ch_Data_01.TabIndex = 46
        Me.Ch_Data_01.Text = "GG../MM../AAAA"
        Me.Ch_Data_01.UseVisualStyleBackColor = True
        '
        'txt_GG
        '
        Me.txt_GG.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_GG.Location = New System.Drawing.Point(744, 3)
        Me.txt_GG.MaxLength = 300
        Me.txt_GG.Name = "txt_GG"
        Me.txt_GG.Size = New System.Drawing.Size(137, 29)
        Me.txt_GG.TabIndex = 47
        Me.txt_GG.Text = "01/01/2012"
        '
        'Combo_CodiceFiscale
        '
        Me.Combo_CodiceFiscale.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_CodiceFiscale.FormattingEnabled = True
        Me.Combo_CodiceFiscale.Location = New System.Drawing.Point(285, 37)
        Me.Combo_CodiceFiscale.MaxDropDownItems = 20
        Me.Combo_CodiceFiscale.Name = "Combo_CodiceFiscale"
        Me.Combo_CodiceFiscale.Size = New System.Drawing.Size(305, 31)
        Me.Combo_CodiceFiscale.TabIndex = 48
        '
        'Label_n_CF
        '
        Me.Label_n_CF.AutoSize = True
        Me.Label_n_CF.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_n_CF.Location = New System.Drawing.Point(625, 43)
        Me.Label_n_CF.Name = "Label_n_CF"
        Me.Label_n_CF.Size = New System.Drawing.Size(36, 18)
        Me.Label_n_CF.TabIndex = 49
        Me.Label_n_CF.Text = "0 / 0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(167, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 15)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Per Codice Fiscale"
        '
        'Butt_Cancella
        '
        Me.Butt_Cancella.BackColor = System.Drawing.Color.Red
        Me.Butt_Cancella.Enabled = False
        Me.Butt_Cancella.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Cancella.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Butt_Cancella.Location = New System.Drawing.Point(927, 34)
        Me.Butt_Cancella.Name = "Butt_Cancella"
        Me.Butt_Cancella.Size = New System.Drawing.Size(122, 30)
        Me.Butt_Cancella.TabIndex = 51
        Me.Butt_Cancella.Text = "CANCELLA"
        Me.Butt_Cancella.UseVisualStyleBackColor = False
        '
        'Ln_mov
        '
        Me.Ln_mov.AutoSize = True
        Me.Ln_mov.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ln_mov.Location = New System.Drawing.Point(81, 42)
        Me.Ln_mov.Name = "Ln_mov"
        Me.Ln_mov.Size = New System.Drawing.Size(15, 16)
        Me.Ln_mov.TabIndex = 52
        Me.Ln_mov.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 16)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Movimenti"
        '
        'Ch_Data_Riferimento
        '
        Me.Ch_Data_Riferimento.AutoSize = True
        Me.Ch_Data_Riferimento.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ch_Data_Riferimento.Location = New System.Drawing.Point(131, 7)
        Me.Ch_Data_Riferimento.Name = "Ch_Data_Riferimento"
        Me.Ch_Data_Riferimento.Size = New System.Drawing.Size(146, 22)
        Me.Ch_Data_Riferimento.TabIndex = 54
        Me.Ch_Data_Riferimento.Text = "Data Riferimento"
        Me.Ch_Data_Riferimento.UseVisualStyleBackColor = True
        '
        'Combo_DataBase
        '
        Me.Combo_DataBase.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Combo_DataBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_DataBase.FormattingEnabled = True
        Me.Combo_DataBase.Items.AddRange(New Object() {"ANAGRAFICHE", "AUSILI", "CATEGORIE", "SCHEDE", "MOVIMENTI"})
        Me.Combo_DataBase.Location = New System.Drawing.Point(2, 626)
        Me.Combo_DataBase.Name = "Combo_DataBase"
        Me.Combo_DataBase.Size = New System.Drawing.Size(223, 28)
        Me.Combo_DataBase.TabIndex = 55
        '
        'B_Database
        '
        Me.B_Database.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.B_Database.BackColor = System.Drawing.Color.FloralWhite
        Me.B_Database.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Database.ForeColor = System.Drawing.Color.MidnightBlue
        Me.B_Database.Location = New System.Drawing.Point(231, 626)
        Me.B_Database.Name = "B_Database"
        Me.B_Database.Size = New System.Drawing.Size(122, 30)
        Me.B_Database.TabIndex = 56
        Me.B_Database.Text = "CONSULTA"
        Me.B_Database.UseVisualStyleBackColor = False
        '
        'B_Update_Tab
        '
        Me.B_Update_Tab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.B_Update_Tab.BackColor = System.Drawing.Color.Coral
        Me.B_Update_Tab.Enabled = False
        Me.B_Update_Tab.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Tab.ForeColor = System.Drawing.Color.MidnightBlue
        Me.B_Update_Tab.Location = New System.Drawing.Point(359, 626)
        Me.B_Update_Tab.Name = "B_Update_Tab"
        Me.B_Update_Tab.Size = New System.Drawing.Size(122, 30)
        Me.B_Update_Tab.TabIndex = 57
        Me.B_Update_Tab.Text = "AGGIORNA"
        Me.B_Update_Tab.UseVisualStyleBackColor = False
        '
        'Dgv_Tab
        '
        ' No new-row line: Mono's grid, bound before it is filled, fails on it and misses the filled rows.
        Me.Dgv_Tab.AllowUserToAddRows = False
        Me.Dgv_Tab.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dgv_Tab.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Dgv_Tab.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv_Tab.Location = New System.Drawing.Point(2, 74)
        Me.Dgv_Tab.Name = "Dgv_Tab"
        Me.Dgv_Tab.Size = New System.Drawing.Size(1047, 539)
        Me.Dgv_Tab.TabIndex = 58
        Me.Dgv_Tab.Visible = False
        '
        'Mov
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1052, 663)
        Me.Controls.Add(Me.Dgv_Tab)
        Me.Controls.Add(Me.B_Update_Tab)
        Me.Controls.Add(Me.B_Database)
        Me.Controls.Add(Me.Combo_DataBase)
        Me.Controls.Add(Me.Ch_Data_Riferimento)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ln_mov)
        Me.Controls.Add(Me.Butt_Cancella)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_n_CF)
        Me.Controls.Add(Me.Combo_CodiceFiscale)
        Me.Controls.Add(Me.txt_GG)
        Me.Controls.Add(Me.Ch_Data_01)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.dDataA)
        Me.Controls.Add(Me.dDataDa)
        Me.Controls.Add(Me.Butt_Aggiorno)
        Me.Controls.Add(Me.Butt_Leggo)
        Me.Controls.Add(Me.Dgv_Mov)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Mov"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     M O V I M E N T I"
        CType(Me.Dgv_Mov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dgv_Mov As System.Windows.Forms.DataGridView
    Friend WithEvents Butt_Leggo As System.Windows.Forms.Button
    Friend WithEvents Butt_Aggiorno As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dDataA As System.Windows.Forms.DateTimePicker
    Friend WithEvents dDataDa As System.Windows.Forms.DateTimePicker
    Friend WithEvents Ch_Data_01 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_GG As System.Windows.Forms.TextBox
    Friend WithEvents Combo_CodiceFiscale As System.Windows.Forms.ComboBox
    Friend WithEvents Label_n_CF As System.Windows.Forms.Label
    Friend WithEvents Tipo_Categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataMese As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeseAnno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fornitura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleRigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Butt_Cancella As System.Windows.Forms.Button
    Friend WithEvents Ln_mov As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ch_Data_Riferimento As System.Windows.Forms.CheckBox
    Friend WithEvents Combo_DataBase As System.Windows.Forms.ComboBox
    Friend WithEvents B_Database As System.Windows.Forms.Button
    Friend WithEvents B_Update_Tab As System.Windows.Forms.Button
    Friend WithEvents Dgv_Tab As System.Windows.Forms.DataGridView
End Class
