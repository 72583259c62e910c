<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RicercaConti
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RicercaConti))
        Me.txtRicerca = New System.Windows.Forms.TextBox
        Me.LCampoRicerca = New System.Windows.Forms.Label
        Me.LRigaRighe = New System.Windows.Forms.Label
        Me.DsMasCon = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataTable2 = New System.Data.DataTable
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataTable3 = New System.Data.DataTable
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataTable4 = New System.Data.DataTable
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DgV = New System.Windows.Forms.DataGridView
        Me.ChAlfabetica = New System.Windows.Forms.CheckBox
        CType(Me.DsMasCon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtRicerca
        '
        Me.txtRicerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRicerca.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRicerca.CausesValidation = False
        Me.txtRicerca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRicerca.Font = New System.Drawing.Font("Bitstream Vera Sans Mono", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRicerca.Location = New System.Drawing.Point(201, 571)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.Size = New System.Drawing.Size(296, 25)
        Me.txtRicerca.TabIndex = 0
        '
        'LCampoRicerca
        '
        Me.LCampoRicerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LCampoRicerca.CausesValidation = False
        Me.LCampoRicerca.Font = New System.Drawing.Font("Bitstream Vera Sans Mono", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCampoRicerca.Location = New System.Drawing.Point(2, 574)
        Me.LCampoRicerca.Name = "LCampoRicerca"
        Me.LCampoRicerca.Size = New System.Drawing.Size(194, 20)
        Me.LCampoRicerca.TabIndex = 12
        Me.LCampoRicerca.Text = "RICERCA"
        Me.LCampoRicerca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LRigaRighe
        '
        Me.LRigaRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LRigaRighe.Font = New System.Drawing.Font("Bitstream Vera Sans Mono", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRigaRighe.Location = New System.Drawing.Point(786, 575)
        Me.LRigaRighe.Name = "LRigaRighe"
        Me.LRigaRighe.Size = New System.Drawing.Size(140, 20)
        Me.LRigaRighe.TabIndex = 13
        Me.LRigaRighe.Text = "..."
        '
        'DsMasCon
        '
        Me.DsMasCon.DataSetName = "NewDataSet"
        Me.DsMasCon.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1, Me.DataTable2, Me.DataTable3, Me.DataTable4})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.DataTable1.TableName = "TMAS"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "CodiceMastro"
        Me.DataColumn1.DefaultValue = ""
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "NomeMastro"
        Me.DataColumn2.DefaultValue = ""
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3, Me.DataColumn4})
        Me.DataTable2.TableName = "TCON"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "CodiceConto"
        Me.DataColumn3.DefaultValue = ""
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "NomeConto"
        Me.DataColumn4.DefaultValue = ""
        '
        'DataTable3
        '
        Me.DataTable3.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn10})
        Me.DataTable3.TableName = "ANA"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Nominativo"
        Me.DataColumn5.DefaultValue = ""
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "NatoIl"
        Me.DataColumn6.DefaultValue = ""
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "CodiceFiscale"
        Me.DataColumn7.DefaultValue = ""
        '
        'DataColumn10
        '
        Me.DataColumn10.Caption = "DataScomparso"
        Me.DataColumn10.ColumnName = "DataScomparso"
        Me.DataColumn10.DefaultValue = ""
        '
        'DataTable4
        '
        Me.DataTable4.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn8, Me.DataColumn9})
        Me.DataTable4.TableName = "AUS"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Codice"
        Me.DataColumn8.DefaultValue = ""
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Descrizione"
        Me.DataColumn9.DefaultValue = ""
        '
        'DgV
        '
        Me.DgV.AllowUserToAddRows = False
        Me.DgV.AllowUserToDeleteRows = False
        Me.DgV.AllowUserToResizeColumns = False
        Me.DgV.AllowUserToResizeRows = False
        Me.DgV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgV.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgV.CausesValidation = False
        Me.DgV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DgV.ColumnHeadersHeight = 20
        Me.DgV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgV.Dock = System.Windows.Forms.DockStyle.Top
        Me.DgV.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.DgV.EnableHeadersVisualStyles = False
        Me.DgV.Location = New System.Drawing.Point(0, 0)
        Me.DgV.MultiSelect = False
        Me.DgV.Name = "DgV"
        Me.DgV.ReadOnly = True
        Me.DgV.RowHeadersWidth = 18
        Me.DgV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DgV.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DgV.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DgV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgV.ShowCellErrors = False
        Me.DgV.ShowCellToolTips = False
        Me.DgV.ShowEditingIcon = False
        Me.DgV.ShowRowErrors = False
        Me.DgV.Size = New System.Drawing.Size(856, 566)
        Me.DgV.TabIndex = 1
        '
        'ChAlfabetica
        '
        Me.ChAlfabetica.AutoSize = True
        Me.ChAlfabetica.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChAlfabetica.Location = New System.Drawing.Point(514, 575)
        Me.ChAlfabetica.Name = "ChAlfabetica"
        Me.ChAlfabetica.Size = New System.Drawing.Size(162, 21)
        Me.ChAlfabetica.TabIndex = 16
        Me.ChAlfabetica.Text = "Alfabetica (F4)"
        Me.ChAlfabetica.UseVisualStyleBackColor = True
        Me.ChAlfabetica.Visible = False
        '
        'RicercaConti
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightGray
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(856, 599)
        Me.Controls.Add(Me.ChAlfabetica)
        Me.Controls.Add(Me.DgV)
        Me.Controls.Add(Me.LRigaRighe)
        Me.Controls.Add(Me.LCampoRicerca)
        Me.Controls.Add(Me.txtRicerca)
        Me.Font = New System.Drawing.Font("Bitstream Vera Sans Mono", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(5, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RicercaConti"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        CType(Me.DsMasCon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRicerca As System.Windows.Forms.TextBox
    Friend WithEvents LCampoRicerca As System.Windows.Forms.Label
    Friend WithEvents DsMasCon As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DgV As System.Windows.Forms.DataGridView
    Friend WithEvents ChAlfabetica As System.Windows.Forms.CheckBox
    Friend WithEvents DataTable3 As System.Data.DataTable
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataTable4 As System.Data.DataTable
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents LRigaRighe As System.Windows.Forms.Label
End Class
