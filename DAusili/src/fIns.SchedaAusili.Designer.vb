Partial Class fIns
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dData_Emissione.Name = "dData_Emissione"
        Me.dData_Emissione.ShowUpDown = True
        Me.dData_Emissione.Size = New System.Drawing.Size(124, 29)
        Me.dData_Emissione.TabIndex = 95
        '
        'tPeriodi_2
        '
        Me.tPeriodi_2.BackColor = System.Drawing.Color.White
        Me.tPeriodi_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tPeriodi_2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tPeriodi_2.Location = New System.Drawing.Point(652, 31)
        Me.tPeriodi_2.MaxLength = 2
        Me.tPeriodi_2.Name = "tPeriodi_2"
        Me.tPeriodi_2.Size = New System.Drawing.Size(37, 32)
        Me.tPeriodi_2.TabIndex = 94
        Me.tPeriodi_2.Text = "0"
        Me.tPeriodi_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label65.BackColor = System.Drawing.Color.Yellow
        Me.Label65.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(700, 70)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(127, 20)
        Me.Label65.TabIndex = 93
        Me.Label65.Text = "Ultima fornitura"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelUltimaFornitura
        '
        Me.LabelUltimaFornitura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelUltimaFornitura.AutoSize = True
        Me.LabelUltimaFornitura.BackColor = System.Drawing.Color.Yellow
        Me.LabelUltimaFornitura.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUltimaFornitura.ForeColor = System.Drawing.Color.Black
        Me.LabelUltimaFornitura.Location = New System.Drawing.Point(828, 70)
        Me.LabelUltimaFornitura.Name = "LabelUltimaFornitura"
        Me.LabelUltimaFornitura.Size = New System.Drawing.Size(18, 19)
        Me.LabelUltimaFornitura.TabIndex = 92
        Me.LabelUltimaFornitura.Text = "_"
        Me.LabelUltimaFornitura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label64.BackColor = System.Drawing.Color.Yellow
        Me.Label64.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(700, 44)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(127, 20)
        Me.Label64.TabIndex = 91
        Me.Label64.Text = "Partenza "
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMesePartenza
        '
        Me.LabelMesePartenza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMesePartenza.AutoSize = True
        Me.LabelMesePartenza.BackColor = System.Drawing.Color.Yellow
        Me.LabelMesePartenza.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMesePartenza.ForeColor = System.Drawing.Color.Black
        Me.LabelMesePartenza.Location = New System.Drawing.Point(828, 44)
        Me.LabelMesePartenza.Name = "LabelMesePartenza"
        Me.LabelMesePartenza.Size = New System.Drawing.Size(18, 19)
        Me.LabelMesePartenza.TabIndex = 90
        Me.LabelMesePartenza.Text = "_"
        Me.LabelMesePartenza.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChIntegrazione
        '
        Me.ChIntegrazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChIntegrazione.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChIntegrazione.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChIntegrazione.ForeColor = System.Drawing.Color.Black
        Me.ChIntegrazione.Location = New System.Drawing.Point(800, 590)
        Me.ChIntegrazione.Name = "ChIntegrazione"
        Me.ChIntegrazione.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChIntegrazione.Size = New System.Drawing.Size(108, 21)
        Me.ChIntegrazione.TabIndex = 89
        Me.ChIntegrazione.Text = "Integrazione"
        Me.ChIntegrazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChIntegrazione.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(684, 342)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 26)
        Me.Button1.TabIndex = 87
        Me.Button1.Text = "Assegna Mese Partenza"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'DgvDistr
        '
        Me.DgvDistr.AllowUserToAddRows = False
        Me.DgvDistr.AllowUserToDeleteRows = False
        Me.DgvDistr.AllowUserToResizeColumns = False
        Me.DgvDistr.AllowUserToResizeRows = False
        Me.DgvDistr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDistr.BackgroundColor = System.Drawing.Color.White
        Me.DgvDistr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDistr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MM_Part, Me.CodiceAusilio, Me.QtaAnnua, Me.MM_01, Me.MM_02, Me.MM_03, Me.MM_04, Me.MM_05, Me.MM_06, Me.MM_07, Me.MM_08, Me.MM_09, Me.MM_10, Me.MM_11, Me.MM_12, Me.MM_13, Me.MM_14, Me.MM_15, Me.MM_16, Me.MM_17, Me.MM_18, Me.MM_19, Me.MM_20, Me.MM_21, Me.MM_22, Me.MM_23, Me.MM_24})
        Me.DgvDistr.Location = New System.Drawing.Point(2, 400)
        Me.DgvDistr.Name = "DgvDistr"
        Me.DgvDistr.RowHeadersVisible = False
        Me.DgvDistr.ShowCellErrors = False
        Me.DgvDistr.ShowCellToolTips = False
        Me.DgvDistr.ShowEditingIcon = False
        Me.DgvDistr.ShowRowErrors = False
        Me.DgvDistr.Size = New System.Drawing.Size(1011, 93)
        Me.DgvDistr.TabIndex = 86
        '
        'MM_Part
        '
        Me.MM_Part.HeaderText = "MM Partenza"
        Me.MM_Part.MaxInputLength = 2
        Me.MM_Part.Name = "MM_Part"
        Me.MM_Part.Width = 120
        '
        'CodiceAusilio
        '
        Me.CodiceAusilio.HeaderText = "Ausilio"
        Me.CodiceAusilio.MaxInputLength = 15
        Me.CodiceAusilio.Name = "CodiceAusilio"
        '
        'QtaAnnua
        '
        Me.QtaAnnua.HeaderText = "Qta x Anno"
        Me.QtaAnnua.MaxInputLength = 4
        Me.QtaAnnua.Name = "QtaAnnua"
        Me.QtaAnnua.ReadOnly = True
        Me.QtaAnnua.Width = 115
        '
        'MM_01
        '
        Me.MM_01.HeaderText = "1°"
        Me.MM_01.MaxInputLength = 3
        Me.MM_01.Name = "MM_01"
        Me.MM_01.Width = 40
        '
        'MM_02
        '
        Me.MM_02.HeaderText = "2°"
        Me.MM_02.MaxInputLength = 3
        Me.MM_02.Name = "MM_02"
        Me.MM_02.Width = 40
        '
        'MM_03
        '
        Me.MM_03.HeaderText = "3°"
        Me.MM_03.MaxInputLength = 3
        Me.MM_03.Name = "MM_03"
        Me.MM_03.Width = 40
        '
        'MM_04
        '
        Me.MM_04.HeaderText = "4°"
        Me.MM_04.MaxInputLength = 3
        Me.MM_04.Name = "MM_04"
        Me.MM_04.Width = 40
        '
        'MM_05
        '
        Me.MM_05.HeaderText = "5°"
        Me.MM_05.MaxInputLength = 3
        Me.MM_05.Name = "MM_05"
        Me.MM_05.Width = 40
        '
        'MM_06
        '
        Me.MM_06.HeaderText = "6°"
        Me.MM_06.MaxInputLength = 3
        Me.MM_06.Name = "MM_06"
        Me.MM_06.Width = 40
        '
        'MM_07
        '
        Me.MM_07.HeaderText = "7°"
        Me.MM_07.MaxInputLength = 3
        Me.MM_07.Name = "MM_07"
        Me.MM_07.Width = 40
        '
        'MM_08
        '
        Me.MM_08.HeaderText = "8°"
        Me.MM_08.MaxInputLength = 3
        Me.MM_08.Name = "MM_08"
        Me.MM_08.Width = 40
        '
        'MM_09
        '
        Me.MM_09.HeaderText = "9°"
        Me.MM_09.MaxInputLength = 3
        Me.MM_09.Name = "MM_09"
        Me.MM_09.Width = 40
        '
        'MM_10
        '
        Me.MM_10.HeaderText = "10°"
        Me.MM_10.MaxInputLength = 3
        Me.MM_10.Name = "MM_10"
        Me.MM_10.Width = 40
        '
        'MM_11
        '
        Me.MM_11.HeaderText = "11°"
        Me.MM_11.MaxInputLength = 3
        Me.MM_11.Name = "MM_11"
        Me.MM_11.Width = 40
        '
        'MM_12
        '
        Me.MM_12.HeaderText = "12°"
        Me.MM_12.MaxInputLength = 3
        Me.MM_12.Name = "MM_12"
        Me.MM_12.Width = 40
        '
        'MM_13
        '
        Me.MM_13.HeaderText = "13°"
        Me.MM_13.MaxInputLength = 3
        Me.MM_13.Name = "MM_13"
        Me.MM_13.Width = 40
        '
        'MM_14
        '
        Me.MM_14.HeaderText = "14°"
        Me.MM_14.MaxInputLength = 3
        Me.MM_14.Name = "MM_14"
        Me.MM_14.Width = 40
        '
        'MM_15
        '
        Me.MM_15.HeaderText = "15°"
        Me.MM_15.MaxInputLength = 3
        Me.MM_15.Name = "MM_15"
        Me.MM_15.Width = 40
        '
        'MM_16
        '
        Me.MM_16.HeaderText = "16°"
        Me.MM_16.MaxInputLength = 3
        Me.MM_16.Name = "MM_16"
        Me.MM_16.Width = 40
        '
        'MM_17
        '
        Me.MM_17.HeaderText = "17°"
        Me.MM_17.MaxInputLength = 3
        Me.MM_17.Name = "MM_17"
        Me.MM_17.Width = 40
        '
        'MM_18
        '
        Me.MM_18.HeaderText = "18°"
        Me.MM_18.MaxInputLength = 3
        Me.MM_18.Name = "MM_18"
        Me.MM_18.Width = 40
        '
        'MM_19
        '
        Me.MM_19.HeaderText = "19°"
        Me.MM_19.MaxInputLength = 3
        Me.MM_19.Name = "MM_19"
        Me.MM_19.Width = 40
        '
        'MM_20
        '
        Me.MM_20.HeaderText = "20°"
        Me.MM_20.MaxInputLength = 3
        Me.MM_20.Name = "MM_20"
        Me.MM_20.Width = 40
        '
        'MM_21
        '
        Me.MM_21.HeaderText = "21°"
        Me.MM_21.MaxInputLength = 3
        Me.MM_21.Name = "MM_21"
        Me.MM_21.Width = 40
        '
        'MM_22
        '
        Me.MM_22.HeaderText = "22°"
        Me.MM_22.MaxInputLength = 3
        Me.MM_22.Name = "MM_22"
        Me.MM_22.Width = 40
        '
        'MM_23
        '
        Me.MM_23.HeaderText = "23°"
        Me.MM_23.MaxInputLength = 3
        Me.MM_23.Name = "MM_23"
        Me.MM_23.Width = 40
        '
        'MM_24
        '
        Me.MM_24.HeaderText = "24°"
        Me.MM_24.MaxInputLength = 3
        Me.MM_24.Name = "MM_24"
        Me.MM_24.Width = 40
        '
        'DgvScheda
        '
        Me.DgvScheda.AllowUserToAddRows = False
        Me.DgvScheda.AllowUserToDeleteRows = False
        Me.DgvScheda.AllowUserToResizeColumns = False
        Me.DgvScheda.AllowUserToResizeRows = False
        Me.DgvScheda.BackgroundColor = System.Drawing.Color.White
        Me.DgvScheda.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvScheda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvScheda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codice, Me.Descriz, Me.UM, Me.Qta, Me.PrezzoU, Me.TotaleRigo})
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvScheda.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgvScheda.Location = New System.Drawing.Point(6, 147)
        Me.DgvScheda.Name = "DgvScheda"
        Me.DgvScheda.ReadOnly = True
        Me.DgvScheda.RowHeadersVisible = False
        Me.DgvScheda.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvScheda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvScheda.ShowCellErrors = False
        Me.DgvScheda.ShowCellToolTips = False
        Me.DgvScheda.ShowEditingIcon = False
        Me.DgvScheda.ShowRowErrors = False
        Me.DgvScheda.Size = New System.Drawing.Size(1003, 186)
        Me.DgvScheda.TabIndex = 85
        '
        'Codice
        '
        Me.Codice.HeaderText = "Codice"
        Me.Codice.Name = "Codice"
        Me.Codice.ReadOnly = True
        '
        'Descriz
        '
        Me.Descriz.HeaderText = "Descrizione"
        Me.Descriz.Name = "Descriz"
        Me.Descriz.ReadOnly = True
        Me.Descriz.Width = 470
        '
        'UM
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UM.DefaultCellStyle = DataGridViewCellStyle47
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Width = 40
        '
        'Qta
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Qta.DefaultCellStyle = DataGridViewCellStyle48
        Me.Qta.HeaderText = "Q.tà"
        Me.Qta.Name = "Qta"
        Me.Qta.ReadOnly = True
        Me.Qta.Width = 80
        '
        'PrezzoU
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PrezzoU.DefaultCellStyle = DataGridViewCellStyle49
        Me.PrezzoU.HeaderText = "Prezzo U."
        Me.PrezzoU.Name = "PrezzoU"
        Me.PrezzoU.ReadOnly = True
        Me.PrezzoU.Width = 145
        '
        'TotaleRigo
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotaleRigo.DefaultCellStyle = DataGridViewCellStyle50
        Me.TotaleRigo.HeaderText = "Totale Rigo"
        Me.TotaleRigo.Name = "TotaleRigo"
        Me.TotaleRigo.ReadOnly = True
        Me.TotaleRigo.Width = 145
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(595, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 32)
        Me.Label17.TabIndex = 84
        Me.Label17.Text = "Periodi"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LUM
        '
        Me.LUM.AutoSize = True
        Me.LUM.BackColor = System.Drawing.Color.Transparent
        Me.LUM.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUM.Location = New System.Drawing.Point(199, 121)
        Me.LUM.Name = "LUM"
        Me.LUM.Size = New System.Drawing.Size(28, 18)
        Me.LUM.TabIndex = 44
        Me.LUM.Text = "PZ"
        Me.LUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LTipoFornitura
        '
        Me.LTipoFornitura.AutoSize = True
        Me.LTipoFornitura.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LTipoFornitura.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTipoFornitura.Location = New System.Drawing.Point(441, 32)
        Me.LTipoFornitura.Name = "LTipoFornitura"
        Me.LTipoFornitura.Size = New System.Drawing.Size(21, 22)
        Me.LTipoFornitura.TabIndex = 30
        Me.LTipoFornitura.Text = "_"
        Me.LTipoFornitura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LValore
        '
        Me.LValore.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LValore.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LValore.Location = New System.Drawing.Point(750, 121)
        Me.LValore.Name = "LValore"
        Me.LValore.Size = New System.Drawing.Size(114, 16)
        Me.LValore.TabIndex = 39
        Me.LValore.Text = "0,00"
        Me.LValore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(664, 120)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(80, 18)
        Me.Label47.TabIndex = 38
        Me.Label47.Text = "VALORE €"
        '
        'LTipoCategoria
        '
        Me.LTipoCategoria.AutoSize = True
        Me.LTipoCategoria.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LTipoCategoria.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTipoCategoria.Location = New System.Drawing.Point(103, 32)
        Me.LTipoCategoria.Name = "LTipoCategoria"
        Me.LTipoCategoria.Size = New System.Drawing.Size(21, 22)
        Me.LTipoCategoria.TabIndex = 46
        Me.LTipoCategoria.Text = "_"
        Me.LTipoCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LPzCF
        '
        Me.LPzCF.AutoSize = True
        Me.LPzCF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LPzCF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPzCF.Location = New System.Drawing.Point(314, 122)
        Me.LPzCF.Name = "LPzCF"
        Me.LPzCF.Size = New System.Drawing.Size(20, 16)
        Me.LPzCF.TabIndex = 33
        Me.LPzCF.Text = "..."
        Me.LPzCF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(267, 121)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(34, 16)
        Me.Label42.TabIndex = 32
        Me.Label42.Text = "PER"
        '
        'tMesePartenza
        '
        Me.tMesePartenza.BackColor = System.Drawing.Color.White
        Me.tMesePartenza.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tMesePartenza.Location = New System.Drawing.Point(185, 372)
        Me.tMesePartenza.MaxLength = 2
        Me.tMesePartenza.Name = "tMesePartenza"
        Me.tMesePartenza.Size = New System.Drawing.Size(31, 26)
        Me.tMesePartenza.TabIndex = 80
        Me.tMesePartenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tMesePartenza.Visible = False
        '
        'LTotaleScheda
        '
        Me.LTotaleScheda.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LTotaleScheda.CausesValidation = False
        Me.LTotaleScheda.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTotaleScheda.Location = New System.Drawing.Point(877, 343)
        Me.LTotaleScheda.Name = "LTotaleScheda"
        Me.LTotaleScheda.Size = New System.Drawing.Size(108, 21)
        Me.LTotaleScheda.TabIndex = 73
        Me.LTotaleScheda.Text = "0,00"
        Me.LTotaleScheda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TQtaRichiesta
        '
        Me.TQtaRichiesta.BackColor = System.Drawing.Color.White
        Me.TQtaRichiesta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TQtaRichiesta.Location = New System.Drawing.Point(104, 118)
        Me.TQtaRichiesta.Name = "TQtaRichiesta"
        Me.TQtaRichiesta.Size = New System.Drawing.Size(56, 22)
        Me.TQtaRichiesta.TabIndex = 1
        Me.TQtaRichiesta.Text = "1"
        Me.TQtaRichiesta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label50.CausesValidation = False
        Me.Label50.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(785, 343)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(86, 21)
        Me.Label50.TabIndex = 71
        Me.Label50.Text = "TOTALE €"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 122)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(93, 16)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "Q.ta Prescritta"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(4, 94)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 16)
        Me.Label34.TabIndex = 23
        Me.Label34.Text = "Descrizione"
        '
        'TDesFarmaco
        '
        Me.TDesFarmaco.BackColor = System.Drawing.Color.White
        Me.TDesFarmaco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TDesFarmaco.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDesFarmaco.ForeColor = System.Drawing.Color.Black
        Me.TDesFarmaco.Location = New System.Drawing.Point(104, 89)
        Me.TDesFarmaco.MaxLength = 40
        Me.TDesFarmaco.Name = "TDesFarmaco"
        Me.TDesFarmaco.Size = New System.Drawing.Size(411, 26)
        Me.TDesFarmaco.TabIndex = 22
        Me.TDesFarmaco.TabStop = False
        '
        'ChStampaAnteprima
        '
        Me.ChStampaAnteprima.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChStampaAnteprima.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChStampaAnteprima.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChStampaAnteprima.ForeColor = System.Drawing.Color.Black
        Me.ChStampaAnteprima.Location = New System.Drawing.Point(849, 620)
        Me.ChStampaAnteprima.Name = "ChStampaAnteprima"
        Me.ChStampaAnteprima.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChStampaAnteprima.Size = New System.Drawing.Size(157, 20)
        Me.ChStampaAnteprima.TabIndex = 78
        Me.ChStampaAnteprima.TabStop = False
        Me.ChStampaAnteprima.Text = "Stampa Anteprima"
        Me.ChStampaAnteprima.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChStampaAnteprima.UseVisualStyleBackColor = False
        '
        'TCodFarmaco
        '
        Me.TCodFarmaco.BackColor = System.Drawing.Color.White
        Me.TCodFarmaco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TCodFarmaco.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCodFarmaco.Location = New System.Drawing.Point(104, 64)
        Me.TCodFarmaco.MaxLength = 15
        Me.TCodFarmaco.Name = "TCodFarmaco"
        Me.TCodFarmaco.Size = New System.Drawing.Size(128, 22)
        Me.TCodFarmaco.TabIndex = 0
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(4, 67)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 16)
        Me.Label35.TabIndex = 21
        Me.Label35.Text = "Codice"
        '
        'ChFornituraNormale
        '
        Me.ChFornituraNormale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChFornituraNormale.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChFornituraNormale.Checked = True
        Me.ChFornituraNormale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChFornituraNormale.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChFornituraNormale.ForeColor = System.Drawing.Color.Black
        Me.ChFornituraNormale.Location = New System.Drawing.Point(924, 590)
        Me.ChFornituraNormale.Name = "ChFornituraNormale"
        Me.ChFornituraNormale.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChFornituraNormale.Size = New System.Drawing.Size(82, 21)
        Me.ChFornituraNormale.TabIndex = 77
        Me.ChFornituraNormale.Text = "Normale"
        Me.ChFornituraNormale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChFornituraNormale.UseVisualStyleBackColor = False
        '
        'dData_Mov
        '
        Me.dData_Mov.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dData_Mov.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dData_Mov.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dData_Mov.Location = New System.Drawing.Point(886, 501)
        Me.dData_Mov.MaxDate = New Date(2099, 1, 31, 0, 0, 0, 0)
        Me.dData_Mov.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dData_Mov.Name = "dData_Mov"
        Me.dData_Mov.ShowUpDown = True
        Me.dData_Mov.Size = New System.Drawing.Size(124, 29)
        Me.dData_Mov.TabIndex = 75
        '
        'ButtStampa
        '
        Me.ButtStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtStampa.BackColor = System.Drawing.Color.AliceBlue
        Me.ButtStampa.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtStampa.ForeColor = System.Drawing.Color.Black
        Me.ButtStampa.Image = Global.DAusili.My.Resources.Resources.StampanteM
        Me.ButtStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtStampa.Location = New System.Drawing.Point(848, 643)
        Me.ButtStampa.Name = "ButtStampa"
        Me.ButtStampa.Size = New System.Drawing.Size(159, 38)
        Me.ButtStampa.TabIndex = 74
        Me.ButtStampa.Text = "Stampa ed Salva"
        Me.ButtStampa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtStampa.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(7, 347)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(125, 16)
        Me.Label51.TabIndex = 69
        Me.Label51.Text = "Scheda Assegnata"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tNomeScheda
        '
        Me.tNomeScheda.BackColor = System.Drawing.Color.White
        Me.tNomeScheda.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tNomeScheda.Location = New System.Drawing.Point(134, 342)
        Me.tNomeScheda.MaxLength = 6
        Me.tNomeScheda.Name = "tNomeScheda"
        Me.tNomeScheda.Size = New System.Drawing.Size(85, 26)
        Me.tNomeScheda.TabIndex = 68
        '
        'BSalvaNomeScheda
        '
        Me.BSalvaNomeScheda.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BSalvaNomeScheda.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BSalvaNomeScheda.ForeColor = System.Drawing.Color.Black
        Me.BSalvaNomeScheda.Location = New System.Drawing.Point(317, 343)
        Me.BSalvaNomeScheda.Name = "BSalvaNomeScheda"
        Me.BSalvaNomeScheda.Size = New System.Drawing.Size(126, 25)
        Me.BSalvaNomeScheda.TabIndex = 56
        Me.BSalvaNomeScheda.Text = "Assegna Nuova Scheda"
        Me.BSalvaNomeScheda.UseVisualStyleBackColor = False
        Me.BSalvaNomeScheda.Visible = False
        '
        'ButtSchedaVuota
        '
        Me.ButtSchedaVuota.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtSchedaVuota.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtSchedaVuota.ForeColor = System.Drawing.Color.Black
        Me.ButtSchedaVuota.Location = New System.Drawing.Point(445, 343)
        Me.ButtSchedaVuota.Name = "ButtSchedaVuota"
        Me.ButtSchedaVuota.Size = New System.Drawing.Size(64, 25)
        Me.ButtSchedaVuota.TabIndex = 54
        Me.ButtSchedaVuota.TabStop = False
        Me.ButtSchedaVuota.Text = "Azzera"
        Me.ButtSchedaVuota.UseVisualStyleBackColor = False
        Me.ButtSchedaVuota.Visible = False
        '
        'ListaSH
        '
        Me.ListaSH.BackColor = System.Drawing.Color.White
        Me.ListaSH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaSH.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaSH.ForeColor = System.Drawing.Color.Black
        Me.ListaSH.IntegralHeight = False
        Me.ListaSH.ItemHeight = 16
        Me.ListaSH.Location = New System.Drawing.Point(6, 498)
        Me.ListaSH.Name = "ListaSH"
        Me.ListaSH.Size = New System.Drawing.Size(775, 171)
        Me.ListaSH.TabIndex = 67
        Me.ListaSH.TabStop = False
        '
        'ButtSalvaScheda
        '
        Me.ButtSalvaScheda.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtSalvaScheda.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtSalvaScheda.ForeColor = System.Drawing.Color.Black
        Me.ButtSalvaScheda.Location = New System.Drawing.Point(511, 343)
        Me.ButtSalvaScheda.Name = "ButtSalvaScheda"
        Me.ButtSalvaScheda.Size = New System.Drawing.Size(66, 25)
        Me.ButtSalvaScheda.TabIndex = 53
        Me.ButtSalvaScheda.TabStop = False
        Me.ButtSalvaScheda.Text = "Salva"
        Me.ButtSalvaScheda.UseVisualStyleBackColor = False
        '
        'BDelScheda
        '
        Me.BDelScheda.BackColor = System.Drawing.Color.Coral
        Me.BDelScheda.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BDelScheda.ForeColor = System.Drawing.Color.Black
        Me.BDelScheda.Location = New System.Drawing.Point(583, 342)
        Me.BDelScheda.Name = "BDelScheda"
        Me.BDelScheda.Size = New System.Drawing.Size(80, 26)
        Me.BDelScheda.TabIndex = 55
        Me.BDelScheda.TabStop = False
        Me.BDelScheda.Text = "Cancella"
        Me.BDelScheda.UseVisualStyleBackColor = False
        Me.BDelScheda.Visible = False
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Courier New", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(917, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 27)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Scheda"
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(338, 380)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(674, 19)
        Me.Label18.TabIndex = 88
        Me.Label18.Text = "M  E  S  I    I N    P  R  O  G  R  E  S  S  I  O  N  E "
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.PowderBlue
        Me.Label68.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(242, 342)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(425, 27)
        Me.Label68.TabIndex = 97
        Me.Label68.Text = "SCHEDA"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(808, 558)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(76, 16)
        Me.Label66.TabIndex = 96
        Me.Label66.Text = "Emessione"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(808, 509)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 16)
        Me.Label53.TabIndex = 76
        Me.Label53.Text = "Partenza"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelAusili
        '
        Me.PanelAusili.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelAusili.Controls.Add(Me.Label_Conf)
        Me.PanelAusili.Controls.Add(Me.Label23)
        Me.PanelAusili.Controls.Add(Me.txt_CF)
        Me.PanelAusili.Controls.Add(Me.Label52)
        Me.PanelAusili.Controls.Add(Me.Label28)
        Me.PanelAusili.Controls.Add(Me.ButtCancellaAusilio)
        Me.PanelAusili.Controls.Add(Me.DgvDistr_INS)
        Me.PanelAusili.Controls.Add(Me.Label73)
        Me.PanelAusili.Controls.Add(Me.tQtaPrescrittaAlMese)
        Me.PanelAusili.Controls.Add(Me.Label70)
        Me.PanelAusili.Controls.Add(Me.tQtaTotalePrescritta)
        Me.PanelAusili.Controls.Add(Me.ButtNuovaDistr)
        Me.PanelAusili.Controls.Add(Me.ButtSalvaDistr_INS)
        Me.PanelAusili.Controls.Add(Me.Label71)
        Me.PanelAusili.Controls.Add(Me.ComboUmFAR)
        Me.PanelAusili.Controls.Add(Me.Label41)
        Me.PanelAusili.Controls.Add(Me.tPzConfezioneFAR)
        Me.PanelAusili.Controls.Add(Me.ButtNuovoAusilio)
        Me.PanelAusili.Controls.Add(Me.ButtSalvaAusilio)
        Me.PanelAusili.Controls.Add(Me.Label19)
        Me.PanelAusili.Controls.Add(Me.tValoreFAR)
        Me.PanelAusili.Controls.Add(Me.Label20)
        Me.PanelAusili.Controls.Add(Me.Label21)
        Me.PanelAusili.Controls.Add(Me.tDescrizioneFAR)
        Me.PanelAusili.Controls.Add(Me.Label22)
        Me.PanelAusili.Controls.Add(Me.tCodiceFAR)
        Me.PanelAusili.Controls.Add(Me.Label14)
        Me.PanelAusili.Controls.Add(Me.Label_Cons_Ausilio_MM)
        Me.PanelAusili.Controls.Add(Me.Label77)
        Me.PanelAusili.Controls.Add(Me.Label76)
        Me.PanelAusili.Controls.Add(Me.Label_Pos)
        Me.PanelAusili.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAusili.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelAusili.Location = New System.Drawing.Point(0, 0)
        Me.PanelAusili.Name = "PanelAusili"
        Me.PanelAusili.Size = New System.Drawing.Size(1014, 683)
        Me.PanelAusili.TabIndex = 116
        Me.PanelAusili.Visible = False
        '
        'Label_Conf
        '
        Me.Label_Conf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_Conf.BackColor = System.Drawing.Color.White
        Me.Label_Conf.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Conf.Location = New System.Drawing.Point(71, 399)
        Me.Label_Conf.Name = "Label_Conf"
        Me.Label_Conf.Size = New System.Drawing.Size(886, 20)
        Me.Label_Conf.TabIndex = 92
        Me.Label_Conf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(162, 312)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(28, 17)
        Me.Label23.TabIndex = 91
        Me.Label23.Text = "CF"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_CF
        '
        Me.txt_CF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_CF.BackColor = System.Drawing.Color.White
        Me.txt_CF.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CF.Location = New System.Drawing.Point(236, 303)
        Me.txt_CF.MaxLength = 4
        Me.txt_CF.Name = "txt_CF"
        Me.txt_CF.Size = New System.Drawing.Size(62, 26)
        Me.txt_CF.TabIndex = 9
        Me.txt_CF.Text = "0"
        Me.txt_CF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label52.BackColor = System.Drawing.Color.Gainsboro
        Me.Label52.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(87, 431)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(910, 19)
        Me.Label52.TabIndex = 89
        Me.Label52.Text = "M  E  S  I    I N    P  R  O  G  R  E  S  S  I  O  N  E "
        '
        'Label28
        '
        Me.Label28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label28.Location = New System.Drawing.Point(17, 277)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(980, 4)
        Me.Label28.TabIndex = 53
        '
        'ButtCancellaAusilio
        '
        Me.ButtCancellaAusilio.BackColor = System.Drawing.Color.OrangeRed
        Me.ButtCancellaAusilio.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtCancellaAusilio.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ButtCancellaAusilio.Location = New System.Drawing.Point(309, 228)
        Me.ButtCancellaAusilio.Name = "ButtCancellaAusilio"
        Me.ButtCancellaAusilio.Size = New System.Drawing.Size(131, 28)
        Me.ButtCancellaAusilio.TabIndex = 8
        Me.ButtCancellaAusilio.Text = "Canc Ausilio"
        Me.ButtCancellaAusilio.UseVisualStyleBackColor = False
        Me.ButtCancellaAusilio.Visible = False
        '
        'DgvDistr_INS
        '
        Me.DgvDistr_INS.AllowUserToAddRows = False
        Me.DgvDistr_INS.AllowUserToDeleteRows = False
        Me.DgvDistr_INS.AllowUserToResizeColumns = False
        Me.DgvDistr_INS.AllowUserToResizeRows = False
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgvDistr_INS.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle51
        Me.DgvDistr_INS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DgvDistr_INS.BackgroundColor = System.Drawing.Color.White
        Me.DgvDistr_INS.ColumnHeadersHeight = 30
        Me.DgvDistr_INS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvDistr_INS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QtaAnnua_INS, Me.M1, Me.M2, Me.M3, Me.M4, Me.M5, Me.M6, Me.M7, Me.M8, Me.M9, Me.M10, Me.M11, Me.M12, Me.M13, Me.M14, Me.M15, Me.M16, Me.M17, Me.M18, Me.M19, Me.M20, Me.M21, Me.M22, Me.M23, Me.M24, Me.CodFarQta, Me.CodiceFAR})
        Me.DgvDistr_INS.GridColor = System.Drawing.Color.LightGray
        Me.DgvDistr_INS.Location = New System.Drawing.Point(2, 465)
        Me.DgvDistr_INS.Name = "DgvDistr_INS"
        Me.DgvDistr_INS.RowHeadersVisible = False
        Me.DgvDistr_INS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvDistr_INS.ShowCellErrors = False
        Me.DgvDistr_INS.ShowCellToolTips = False
        Me.DgvDistr_INS.ShowEditingIcon = False
        Me.DgvDistr_INS.ShowRowErrors = False
        Me.DgvDistr_INS.Size = New System.Drawing.Size(1012, 218)
        Me.DgvDistr_INS.TabIndex = 13
        '
        'QtaAnnua_INS
        '
        Me.QtaAnnua_INS.DataPropertyName = "TQta"
        Me.QtaAnnua_INS.HeaderText = "Q.ta Annua"
        Me.QtaAnnua_INS.MaxInputLength = 5
        Me.QtaAnnua_INS.Name = "QtaAnnua_INS"
        Me.QtaAnnua_INS.ReadOnly = True
        Me.QtaAnnua_INS.Width = 80
        '
        'M1
        '
        Me.M1.DataPropertyName = "Mese1"
        Me.M1.HeaderText = "1°"
        Me.M1.MaxInputLength = 3
        Me.M1.Name = "M1"
        Me.M1.Width = 37
        '
        'M2
        '
        Me.M2.DataPropertyName = "Mese2"
        Me.M2.HeaderText = "2°"
        Me.M2.MaxInputLength = 3
        Me.M2.Name = "M2"
        Me.M2.Width = 37
        '
        'M3
        '
        Me.M3.DataPropertyName = "Mese3"
        Me.M3.HeaderText = "3°"
        Me.M3.MaxInputLength = 3
        Me.M3.Name = "M3"
        Me.M3.Width = 37
        '
        'M4
        '
        Me.M4.DataPropertyName = "Mese4"
        Me.M4.HeaderText = "4°"
        Me.M4.MaxInputLength = 3
        Me.M4.Name = "M4"
        Me.M4.Width = 37
        '
        'M5
        '
        Me.M5.DataPropertyName = "Mese5"
        Me.M5.HeaderText = "5°"
        Me.M5.MaxInputLength = 3
        Me.M5.Name = "M5"
        Me.M5.Width = 37
        '
        'M6
        '
        Me.M6.DataPropertyName = "Mese6"
        Me.M6.HeaderText = "6°"
        Me.M6.MaxInputLength = 3
        Me.M6.Name = "M6"
        Me.M6.Width = 37
        '
        'M7
        '
        Me.M7.DataPropertyName = "Mese7"
        Me.M7.HeaderText = "7°"
        Me.M7.MaxInputLength = 3
        Me.M7.Name = "M7"
        Me.M7.Width = 37
        '
        'M8
        '
        Me.M8.DataPropertyName = "Mese8"
        Me.M8.HeaderText = "8°"
        Me.M8.MaxInputLength = 3
        Me.M8.Name = "M8"
        Me.M8.Width = 37
        '
        'M9
        '
        Me.M9.DataPropertyName = "Mese9"
        Me.M9.HeaderText = "9°"
        Me.M9.MaxInputLength = 3
        Me.M9.Name = "M9"
        Me.M9.Width = 37
        '
        'M10
        '
        Me.M10.DataPropertyName = "Mese10"
        Me.M10.HeaderText = "10°"
        Me.M10.MaxInputLength = 3
        Me.M10.Name = "M10"
        Me.M10.Width = 37
        '
        'M11
        '
        Me.M11.DataPropertyName = "Mese11"
        Me.M11.HeaderText = "11°"
        Me.M11.MaxInputLength = 3
        Me.M11.Name = "M11"
        Me.M11.Width = 37
        '
        'M12
        '
        Me.M12.DataPropertyName = "Mese12"
        Me.M12.HeaderText = "12°"
        Me.M12.MaxInputLength = 3
        Me.M12.Name = "M12"
        Me.M12.Width = 37
        '
        'M13
        '
        Me.M13.DataPropertyName = "Mese13"
        Me.M13.HeaderText = "13°"
        Me.M13.MaxInputLength = 3
        Me.M13.Name = "M13"
        Me.M13.Width = 37
        '
        'M14
        '
        Me.M14.DataPropertyName = "Mese14"
        Me.M14.HeaderText = "14°"
        Me.M14.MaxInputLength = 3
        Me.M14.Name = "M14"
        Me.M14.Width = 37
        '
        'M15
        '
        Me.M15.DataPropertyName = "Mese15"
        Me.M15.HeaderText = "15°"
        Me.M15.MaxInputLength = 3
        Me.M15.Name = "M15"
        Me.M15.Width = 37
        '
        'M16
        '
        Me.M16.DataPropertyName = "Mese16"
        Me.M16.HeaderText = "16°"
        Me.M16.MaxInputLength = 3
        Me.M16.Name = "M16"
        Me.M16.Width = 37
        '
        'M17
        '
        Me.M17.DataPropertyName = "Mese17"
        Me.M17.HeaderText = "17°"
        Me.M17.MaxInputLength = 3
        Me.M17.Name = "M17"
        Me.M17.Width = 37
        '
        'M18
        '
        Me.M18.DataPropertyName = "Mese18"
        Me.M18.HeaderText = "18°"
        Me.M18.MaxInputLength = 3
        Me.M18.Name = "M18"
        Me.M18.Width = 37
        '
        'M19
        '
        Me.M19.DataPropertyName = "Mese19"
        Me.M19.HeaderText = "19°"
        Me.M19.MaxInputLength = 3
        Me.M19.Name = "M19"
        Me.M19.Width = 37
        '
        'M20
        '
        Me.M20.DataPropertyName = "Mese20"
        Me.M20.HeaderText = "20°"
        Me.M20.MaxInputLength = 3
        Me.M20.Name = "M20"
        Me.M20.Width = 37
        '
        'M21
        '
        Me.M21.DataPropertyName = "Mese21"
        Me.M21.HeaderText = "21°"
        Me.M21.MaxInputLength = 3
        Me.M21.Name = "M21"
        Me.M21.Width = 37
        '
        'M22
        '
        Me.M22.DataPropertyName = "Mese22"
        Me.M22.HeaderText = "22°"
        Me.M22.MaxInputLength = 3
        Me.M22.Name = "M22"
        Me.M22.Width = 37
        '
        'M23
        '
        Me.M23.DataPropertyName = "Mese23"
        Me.M23.HeaderText = "23°"
        Me.M23.MaxInputLength = 3
        Me.M23.Name = "M23"
        Me.M23.Width = 37
        '
        'M24
        '
        Me.M24.DataPropertyName = "Mese24"
        Me.M24.HeaderText = "24°"
        Me.M24.MaxInputLength = 3
        Me.M24.Name = "M24"
        Me.M24.Width = 37
        '
        'CodFarQta
        '
        Me.CodFarQta.DataPropertyName = "CodFarmaco_TQta"
        Me.CodFarQta.HeaderText = "CodFarQta"
        Me.CodFarQta.MaxInputLength = 60
        Me.CodFarQta.Name = "CodFarQta"
        Me.CodFarQta.Visible = False
        Me.CodFarQta.Width = 200
        '
        'CodiceFAR
        '
        Me.CodiceFAR.DataPropertyName = "Codice"
        Me.CodiceFAR.HeaderText = "CodiceFAR"
        Me.CodiceFAR.MaxInputLength = 60
        Me.CodiceFAR.Name = "CodiceFAR"
        Me.CodiceFAR.Visible = False
        '
        'Label73
        '
        Me.Label73.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label73.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(161, 339)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 17)
        Me.Label73.TabIndex = 50
        Me.Label73.Text = "Per Mese"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tQtaPrescrittaAlMese
        '
        Me.tQtaPrescrittaAlMese.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tQtaPrescrittaAlMese.BackColor = System.Drawing.Color.White
        Me.tQtaPrescrittaAlMese.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tQtaPrescrittaAlMese.Location = New System.Drawing.Point(235, 334)
        Me.tQtaPrescrittaAlMese.MaxLength = 4
        Me.tQtaPrescrittaAlMese.Name = "tQtaPrescrittaAlMese"
        Me.tQtaPrescrittaAlMese.Size = New System.Drawing.Size(62, 26)
        Me.tQtaPrescrittaAlMese.TabIndex = 9
        Me.tQtaPrescrittaAlMese.Text = "0"
        Me.tQtaPrescrittaAlMese.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label70.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(388, 323)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(67, 17)
        Me.Label70.TabIndex = 47
        Me.Label70.Text = "Per Anno"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tQtaTotalePrescritta
        '
        Me.tQtaTotalePrescritta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tQtaTotalePrescritta.BackColor = System.Drawing.Color.White
        Me.tQtaTotalePrescritta.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tQtaTotalePrescritta.Location = New System.Drawing.Point(461, 318)
        Me.tQtaTotalePrescritta.MaxLength = 4
        Me.tQtaTotalePrescritta.Name = "tQtaTotalePrescritta"
        Me.tQtaTotalePrescritta.Size = New System.Drawing.Size(62, 26)
        Me.tQtaTotalePrescritta.TabIndex = 11
        Me.tQtaTotalePrescritta.Text = "0"
        Me.tQtaTotalePrescritta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtNuovaDistr
        '
        Me.ButtNuovaDistr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtNuovaDistr.BackColor = System.Drawing.Color.Gainsboro
        Me.ButtNuovaDistr.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtNuovaDistr.ForeColor = System.Drawing.Color.Black
        Me.ButtNuovaDistr.Location = New System.Drawing.Point(781, 301)
        Me.ButtNuovaDistr.Name = "ButtNuovaDistr"
        Me.ButtNuovaDistr.Size = New System.Drawing.Size(216, 28)
        Me.ButtNuovaDistr.TabIndex = 12
        Me.ButtNuovaDistr.Text = "Aggiungi Qta Distribuzione"
        Me.ButtNuovaDistr.UseVisualStyleBackColor = False
        '
        'ButtSalvaDistr_INS
        '
        Me.ButtSalvaDistr_INS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtSalvaDistr_INS.BackColor = System.Drawing.Color.Gainsboro
        Me.ButtSalvaDistr_INS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtSalvaDistr_INS.ForeColor = System.Drawing.Color.Black
        Me.ButtSalvaDistr_INS.Location = New System.Drawing.Point(781, 331)
        Me.ButtSalvaDistr_INS.Name = "ButtSalvaDistr_INS"
        Me.ButtSalvaDistr_INS.Size = New System.Drawing.Size(216, 28)
        Me.ButtSalvaDistr_INS.TabIndex = 14
    End Sub
End Class
