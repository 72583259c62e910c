Partial Class fIns
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fIns))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TipoFornitura.ReadOnly = True
        Me.TipoFornitura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TipoFornitura.Width = 180
        Me.MeseRiferimento.DataPropertyName = "MeseAnno"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.MeseRiferimento.DefaultCellStyle = DataGridViewCellStyle1
        Me.MeseRiferimento.HeaderText = "Mese Anno"
        Me.MeseRiferimento.Name = "MeseRiferimento"
        Me.MeseRiferimento.ReadOnly = True
        Me.MeseRiferimento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MeseRiferimento.Width = 150
        Me.CodiceC.DataPropertyName = "Codice"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.CodiceC.DefaultCellStyle = DataGridViewCellStyle2
        Me.CodiceC.HeaderText = "Codice"
        Me.CodiceC.Name = "CodiceC"
        Me.CodiceC.ReadOnly = True
        Me.CodiceC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.QtaC.DataPropertyName = "Qta"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.QtaC.DefaultCellStyle = DataGridViewCellStyle3
        Me.QtaC.HeaderText = "Qta"
        Me.QtaC.Name = "QtaC"
        Me.QtaC.ReadOnly = True
        Me.QtaC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.QtaC.Width = 51
        Me.ValoreRigo.DataPropertyName = "TotaleRigo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.ValoreRigo.DefaultCellStyle = DataGridViewCellStyle4
        Me.ValoreRigo.HeaderText = "Totale Rigo"
        Me.ValoreRigo.Name = "ValoreRigo"
        Me.ValoreRigo.ReadOnly = True
        Me.ValoreRigo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ValoreRigo.Width = 95
        Me.Categoria.DataPropertyName = "TipoCategoria"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.Categoria.DefaultCellStyle = DataGridViewCellStyle5
        Me.Categoria.HeaderText = "Categoria"
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Width = 270
        '
        'ButtConsulta
        '
        Me.ButtConsulta.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtConsulta.Image = My.Resources.Resources.Consultazione
        Me.ButtConsulta.Location = New System.Drawing.Point(375, 51)
        Me.ButtConsulta.Name = "ButtConsulta"
        Me.ButtConsulta.Size = New System.Drawing.Size(40, 40)
        Me.ButtConsulta.TabIndex = 6
        Me.ButtConsulta.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(206, 65)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 15)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "a"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(31, 65)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 15)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Da"
        '
        'dDataA
        '
        Me.dDataA.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDataA.Location = New System.Drawing.Point(227, 58)
        Me.dDataA.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.dDataA.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dDataA.Name = "dDataA"
        Me.dDataA.ShowUpDown = True
        Me.dDataA.Size = New System.Drawing.Size(124, 29)
        Me.dDataA.TabIndex = 3
        Me.dDataA.Value = New Date(2023, 12, 31, 0, 0, 0, 0)
        '
        'dDataDa
        '
        Me.dDataDa.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataDa.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDataDa.Location = New System.Drawing.Point(59, 58)
        Me.dDataDa.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.dDataDa.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.dDataDa.Name = "dDataDa"
        Me.dDataDa.ShowUpDown = True
        Me.dDataDa.Size = New System.Drawing.Size(125, 29)
        Me.dDataDa.TabIndex = 2
        Me.dDataDa.Value = New Date(2019, 1, 1, 0, 0, 0, 0)
        '
        'Label_Totali
        '
        Me.Label_Totali.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Totali.AutoSize = True
        Me.Label_Totali.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Totali.Enabled = False
        Me.Label_Totali.Font = New System.Drawing.Font("Courier New", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Totali.Location = New System.Drawing.Point(916, 4)
        Me.Label_Totali.Name = "Label_Totali"
        Me.Label_Totali.Size = New System.Drawing.Size(96, 27)
        Me.Label_Totali.TabIndex = 1
        Me.Label_Totali.Text = "Totali"
        '
        'L_tot_gen
        '
        Me.L_tot_gen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_tot_gen.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_tot_gen.Location = New System.Drawing.Point(749, 526)
        Me.L_tot_gen.Name = "L_tot_gen"
        Me.L_tot_gen.Size = New System.Drawing.Size(65, 19)
        Me.L_tot_gen.TabIndex = 40
        Me.L_tot_gen.Text = "Tot. Gen"
        Me.L_tot_gen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L_tot_gen.Visible = False
        '
        'ButtHome
        '
        Me.ButtHome.BackColor = System.Drawing.Color.FloralWhite
        Me.ButtHome.Enabled = False
        Me.ButtHome.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtHome.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ButtHome.Location = New System.Drawing.Point(83, 1)
        Me.ButtHome.Name = "ButtHome"
        Me.ButtHome.Size = New System.Drawing.Size(101, 24)
        Me.ButtHome.TabIndex = 5
        Me.ButtHome.TabStop = False
        Me.ButtHome.Text = "HOME"
        Me.ToolTip1.SetToolTip(Me.ButtHome, "Pagina iniziale - Calendario - Login")
        Me.ButtHome.UseVisualStyleBackColor = False
        '
        'ButtTotali
        '
        Me.ButtTotali.BackColor = System.Drawing.Color.PowderBlue
        Me.ButtTotali.Enabled = False
        Me.ButtTotali.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtTotali.ForeColor = System.Drawing.Color.Black
        Me.ButtTotali.Location = New System.Drawing.Point(400, 1)
        Me.ButtTotali.Name = "ButtTotali"
        Me.ButtTotali.Size = New System.Drawing.Size(101, 24)
        Me.ButtTotali.TabIndex = 2
        Me.ButtTotali.TabStop = False
        Me.ButtTotali.Text = "CONSULTA"
        Me.ButtTotali.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 50
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 1000
        '
        'Butt_Menu
        '
        Me.Butt_Menu.BackColor = System.Drawing.Color.LemonChiffon
        Me.Butt_Menu.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Menu.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Butt_Menu.Location = New System.Drawing.Point(697, 1)
        Me.Butt_Menu.Name = "Butt_Menu"
        Me.Butt_Menu.Size = New System.Drawing.Size(101, 24)
        Me.Butt_Menu.TabIndex = 121
        Me.Butt_Menu.TabStop = False
        Me.Butt_Menu.Text = "VARI"
        Me.Butt_Menu.UseVisualStyleBackColor = False
        Me.Butt_Menu.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 3000
        '
        'fIns
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1014, 683)
        Me.Controls.Add(Me.Butt_Menu)
        Me.Controls.Add(Me.Label_Ora)
        Me.Controls.Add(Me.ButtTotali)
        Me.Controls.Add(Me.ButtHome)
        Me.Controls.Add(Me.ButtExit)
        Me.Controls.Add(Me.ButtScheda)
        Me.Controls.Add(Me.ButtUtente)
        Me.Controls.Add(Me.ButtAusili)
        Me.Controls.Add(Me.PanelBase)
        Me.Controls.Add(Me.PanelAusili)
        Me.Controls.Add(Me.PanelSchedaUtente)
        Me.Controls.Add(Me.PanelTotali)
        Me.Controls.Add(Me.PanelUtente)
        Me.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "fIns"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelBase.ResumeLayout(False)
        Me.PanelBase.PerformLayout()
        Me.PanelUtente.ResumeLayout(False)
        Me.PanelUtente.PerformLayout()
        Me.Panel_Menu.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel_INC.ResumeLayout(False)
        Me.Panel_INC.PerformLayout()
        Me.PanelSchedaUtente.ResumeLayout(False)
        Me.PanelSchedaUtente.PerformLayout()
        CType(Me.DgvDistr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvScheda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAusili.ResumeLayout(False)
        Me.PanelAusili.PerformLayout()
        CType(Me.DgvDistr_INS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTotali.ResumeLayout(False)
        Me.PanelTotali.PerformLayout()
        Me.PanelCons_Utenti.ResumeLayout(False)
        Me.PanelCons_Utenti.PerformLayout()
        CType(Me.DgvTotFarmaco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvMov, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
