<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ana_Comune_Dati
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ana_Comune_Dati))
        Me.Dgv_Comune = New System.Windows.Forms.DataGridView()
        Me.Dgv_Dati = New System.Windows.Forms.DataGridView()
        Me.Txt_Ricerca = New System.Windows.Forms.TextBox()
        Me.Label_Select_ALL = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Butt_Update_Comune = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label_Doppione = New System.Windows.Forms.Label()
        Me.Label_Rig_Col = New System.Windows.Forms.Label()
        Me.Lista_CF = New System.Windows.Forms.ListBox()
        Me.Butt_CF_Doppi = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Ch_Ord_N_Autoriz = New System.Windows.Forms.CheckBox()
        CType(Me.Dgv_Comune, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Dati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dgv_Comune
        '
        Me.Dgv_Comune.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' No new-row line: Mono's grid, bound before it is filled, fails on it and misses the filled rows.
        Me.Dgv_Comune.AllowUserToAddRows = False
        Me.Dgv_Comune.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dgv_Comune.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv_Comune.DefaultCellStyle = DataGridViewCellStyle7
        Me.Dgv_Comune.Location = New System.Drawing.Point(2, 23)
        Me.Dgv_Comune.Name = "Dgv_Comune"
        Me.Dgv_Comune.Size = New System.Drawing.Size(1122, 308)
        Me.Dgv_Comune.TabIndex = 1
        '
        'Dgv_Dati
        '
        Me.Dgv_Dati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' No new-row line: Mono's grid, bound before it is filled, fails on it and misses the filled rows.
        Me.Dgv_Dati.AllowUserToAddRows = False
        Me.Dgv_Dati.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dgv_Dati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv_Dati.DefaultCellStyle = DataGridViewCellStyle8
        Me.Dgv_Dati.Location = New System.Drawing.Point(2, 385)
        Me.Dgv_Dati.Name = "Dgv_Dati"
        Me.Dgv_Dati.Size = New System.Drawing.Size(1123, 239)
        Me.Dgv_Dati.TabIndex = 3
        '
        'Txt_Ricerca
        '
        Me.Txt_Ricerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_Ricerca.BackColor = System.Drawing.Color.White
        Me.Txt_Ricerca.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ricerca.ForeColor = System.Drawing.Color.Black
        Me.Txt_Ricerca.Location = New System.Drawing.Point(213, 635)
        Me.Txt_Ricerca.Name = "Txt_Ricerca"
        Me.Txt_Ricerca.Size = New System.Drawing.Size(215, 26)
        Me.Txt_Ricerca.TabIndex = 0
        '
        'Label_Select_ALL
        '
        Me.Label_Select_ALL.AutoSize = True
        Me.Label_Select_ALL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Select_ALL.Location = New System.Drawing.Point(9, 6)
        Me.Label_Select_ALL.Name = "Label_Select_ALL"
        Me.Label_Select_ALL.Size = New System.Drawing.Size(64, 16)
        Me.Label_Select_ALL.TabIndex = 3
        Me.Label_Select_ALL.Text = "COMUNE"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 366)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "AUSILI"
        '
        'Butt_Update_Comune
        '
        Me.Butt_Update_Comune.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Butt_Update_Comune.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Update_Comune.Location = New System.Drawing.Point(1009, 342)
        Me.Butt_Update_Comune.Name = "Butt_Update_Comune"
        Me.Butt_Update_Comune.Size = New System.Drawing.Size(103, 27)
        Me.Butt_Update_Comune.TabIndex = 2
        Me.Butt_Update_Comune.Text = "AGGIORNA"
        Me.Butt_Update_Comune.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 639)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(193, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Ricerca per C.F. / Nominativo"
        '
        'Label_Doppione
        '
        Me.Label_Doppione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_Doppione.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Doppione.Location = New System.Drawing.Point(12, 337)
        Me.Label_Doppione.Name = "Label_Doppione"
        Me.Label_Doppione.Size = New System.Drawing.Size(638, 19)
        Me.Label_Doppione.TabIndex = 7
        Me.Label_Doppione.Text = "..."
        '
        'Label_Rig_Col
        '
        Me.Label_Rig_Col.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Rig_Col.Location = New System.Drawing.Point(809, 1)
        Me.Label_Rig_Col.Name = "Label_Rig_Col"
        Me.Label_Rig_Col.Size = New System.Drawing.Size(103, 19)
        Me.Label_Rig_Col.TabIndex = 8
        Me.Label_Rig_Col.Text = "1/1"
        '
        'Lista_CF
        '
        Me.Lista_CF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lista_CF.BackColor = System.Drawing.Color.White
        Me.Lista_CF.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lista_CF.ForeColor = System.Drawing.Color.Black
        Me.Lista_CF.FormattingEnabled = True
        Me.Lista_CF.ItemHeight = 18
        Me.Lista_CF.Location = New System.Drawing.Point(812, 375)
        Me.Lista_CF.Name = "Lista_CF"
        Me.Lista_CF.Size = New System.Drawing.Size(309, 256)
        Me.Lista_CF.TabIndex = 9
        Me.Lista_CF.Visible = False
        '
        'Butt_CF_Doppi
        '
        Me.Butt_CF_Doppi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Butt_CF_Doppi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_CF_Doppi.Location = New System.Drawing.Point(812, 342)
        Me.Butt_CF_Doppi.Name = "Butt_CF_Doppi"
        Me.Butt_CF_Doppi.Size = New System.Drawing.Size(136, 27)
        Me.Butt_CF_Doppi.TabIndex = 10
        Me.Butt_CF_Doppi.Text = "TROVA CF DOPPI"
        Me.Butt_CF_Doppi.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(1012, 634)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 27)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "AGGIORNA"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Ch_Ord_N_Autoriz
        '
        Me.Ch_Ord_N_Autoriz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Ch_Ord_N_Autoriz.AutoSize = True
        Me.Ch_Ord_N_Autoriz.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ch_Ord_N_Autoriz.Location = New System.Drawing.Point(533, 636)
        Me.Ch_Ord_N_Autoriz.Name = "Ch_Ord_N_Autoriz"
        Me.Ch_Ord_N_Autoriz.Size = New System.Drawing.Size(291, 23)
        Me.Ch_Ord_N_Autoriz.TabIndex = 12
        Me.Ch_Ord_N_Autoriz.Text = "ORDINA PER N° AUTORIZZAZIONE"
        Me.Ch_Ord_N_Autoriz.UseVisualStyleBackColor = True
        '
        'Ana_Comune_Dati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 669)
        Me.Controls.Add(Me.Label_Rig_Col)
        Me.Controls.Add(Me.Lista_CF)
        Me.Controls.Add(Me.Butt_CF_Doppi)
        Me.Controls.Add(Me.Butt_Update_Comune)
        Me.Controls.Add(Me.Ch_Ord_N_Autoriz)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label_Doppione)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_Select_ALL)
        Me.Controls.Add(Me.Txt_Ricerca)
        Me.Controls.Add(Me.Dgv_Dati)
        Me.Controls.Add(Me.Dgv_Comune)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Ana_Comune_Dati"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "C O N T R O L L O   A N A G R A F I C H E"
        CType(Me.Dgv_Comune, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Dati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dgv_Comune As System.Windows.Forms.DataGridView
    Friend WithEvents Dgv_Dati As System.Windows.Forms.DataGridView
    Friend WithEvents Txt_Ricerca As System.Windows.Forms.TextBox
    Friend WithEvents Label_Select_ALL As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Butt_Update_Comune As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_Doppione As System.Windows.Forms.Label
    Friend WithEvents Label_Rig_Col As System.Windows.Forms.Label
    Friend WithEvents Lista_CF As System.Windows.Forms.ListBox
    Friend WithEvents Butt_CF_Doppi As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Ch_Ord_N_Autoriz As System.Windows.Forms.CheckBox
End Class
