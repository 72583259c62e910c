Partial Class fIns
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fIns))
        Me.ToolTip1.SetToolTip(Me.ComboCAT, "Aggiungi Nuova Categoria!")
        Me.Lista_CAT.BackColor = System.Drawing.Color.White
        Me.Lista_CAT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lista_CAT.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lista_CAT.ItemHeight = 18
        Me.Lista_CAT.Location = New System.Drawing.Point(116, 2)
        Me.Lista_CAT.Name = "Lista_CAT"
        Me.Lista_CAT.Size = New System.Drawing.Size(308, 72)
        Me.Lista_CAT.TabIndex = 0
        Me.Label12.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 25)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "NUOVA"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(4, 149)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(89, 16)
        Me.Label44.TabIndex = 44
        Me.Label44.Text = "Data partenza"
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(4, 115)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 16)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "Inizio fornitura"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.BackColor = System.Drawing.Color.Gainsboro
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(503, 43)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(78, 76)
        Me.Label39.TabIndex = 32
        Me.Label39.Text = "Periodi"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Panel_INC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_INC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_INC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_INC.Controls.Add(Me.Ch_Blocco_n_FS)
        Me.Panel_INC.Controls.Add(Me.Label_FATER_SESAT)
        Me.Panel_INC.Controls.Add(Me.tTelConsegna)
        Me.Panel_INC.Controls.Add(Me.Label26)
        Me.Panel_INC.Controls.Add(Me.tnFater_Sesat)
        Me.Panel_INC.Controls.Add(Me.Label45)
        Me.Panel_INC.Controls.Add(Me.LBRiattivazione)
        Me.Panel_INC.Controls.Add(Me.LBValiditaSospensione)
        Me.Panel_INC.Controls.Add(Me.LBVariazioneIndirizzo)
        Me.Panel_INC.Controls.Add(Me.LBVariazioneAusili)
        Me.Panel_INC.Controls.Add(Me.LBPrimaFornitura)
        Me.Panel_INC.Controls.Add(Me.LdRiattivazione)
        Me.Panel_INC.Controls.Add(Me.LdValiditaSospensione)
        Me.Panel_INC.Controls.Add(Me.LdVariazioneIndirizzo)
        Me.Panel_INC.Controls.Add(Me.LdVariazioneAusili)
        Me.Panel_INC.Controls.Add(Me.ldPrimaFornitura)
        Me.Panel_INC.Controls.Add(Me.Label63)
        Me.Panel_INC.Controls.Add(Me.Label62)
        Me.Panel_INC.Controls.Add(Me.Label61)
        Me.Panel_INC.Controls.Add(Me.Label60)
        Me.Panel_INC.Controls.Add(Me.Label59)
        Me.Panel_INC.Controls.Add(Me.tNotaDestinatario)
        Me.Panel_INC.Controls.Add(Me.tIndirizzoDestinatario)
        Me.Panel_INC.Controls.Add(Me.tAltroDestinatario)
        Me.Panel_INC.Controls.Add(Me.dDataOGGI)
        Me.Panel_INC.Controls.Add(Me.Label58)
        Me.Panel_INC.Controls.Add(Me.Label57)
        Me.Panel_INC.Controls.Add(Me.Label56)
        Me.Panel_INC.Controls.Add(Me.Label55)
        Me.Panel_INC.Controls.Add(Me.Label9)
        Me.Panel_INC.ForeColor = System.Drawing.Color.Black
        Me.Panel_INC.Location = New System.Drawing.Point(614, 42)
        Me.Panel_INC.Name = "Panel_INC"
        Me.Panel_INC.Size = New System.Drawing.Size(395, 550)
        Me.Panel_INC.TabIndex = 105
        Me.Panel_INC.Visible = False
        Me.Ch_Blocco_n_FS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ch_Blocco_n_FS.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch_Blocco_n_FS.BackColor = System.Drawing.Color.Gainsboro
        Me.Ch_Blocco_n_FS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ch_Blocco_n_FS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ch_Blocco_n_FS.ForeColor = System.Drawing.Color.Black
        Me.Ch_Blocco_n_FS.Location = New System.Drawing.Point(291, 87)
        Me.Ch_Blocco_n_FS.Name = "Ch_Blocco_n_FS"
        Me.Ch_Blocco_n_FS.Size = New System.Drawing.Size(100, 26)
        Me.Ch_Blocco_n_FS.TabIndex = 101
        Me.Ch_Blocco_n_FS.TabStop = False
        Me.Ch_Blocco_n_FS.Text = "Automatico"
        Me.Ch_Blocco_n_FS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Ch_Blocco_n_FS, "Blocca il numero non fa progressione numerica!")
        Me.Ch_Blocco_n_FS.UseVisualStyleBackColor = False
        Me.Label_FATER_SESAT.CausesValidation = False
        Me.Label_FATER_SESAT.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FATER_SESAT.Location = New System.Drawing.Point(4, 41)
        Me.Label_FATER_SESAT.Name = "Label_FATER_SESAT"
        Me.Label_FATER_SESAT.Size = New System.Drawing.Size(387, 32)
        Me.Label_FATER_SESAT.TabIndex = 100
        Me.Label_FATER_SESAT.Text = "FATER"
        Me.Label_FATER_SESAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tTelConsegna.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tTelConsegna.BackColor = System.Drawing.Color.White
        Me.tTelConsegna.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tTelConsegna.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tTelConsegna.Location = New System.Drawing.Point(1, 297)
        Me.tTelConsegna.MaxLength = 40
        Me.tTelConsegna.Name = "tTelConsegna"
        Me.tTelConsegna.Size = New System.Drawing.Size(391, 26)
        Me.tTelConsegna.TabIndex = 98
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(2, 279)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(215, 17)
        Me.Label26.TabIndex = 99
        Me.Label26.Text = "Telefono della consegna"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tnFater_Sesat.BackColor = System.Drawing.Color.White
        Me.tnFater_Sesat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tnFater_Sesat.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tnFater_Sesat.Location = New System.Drawing.Point(33, 84)
        Me.tnFater_Sesat.MaxLength = 7
        Me.tnFater_Sesat.Name = "tnFater_Sesat"
        Me.tnFater_Sesat.Size = New System.Drawing.Size(97, 29)
        Me.tnFater_Sesat.TabIndex = 0
        Me.Label45.CausesValidation = False
        Me.Label45.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(2, 92)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 17)
        Me.Label45.TabIndex = 27
        Me.Label45.Text = "N°"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBRiattivazione.BackColor = System.Drawing.Color.Transparent
        Me.LBRiattivazione.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBRiattivazione.Image = CType(resources.GetObject("LBRiattivazione.Image"), System.Drawing.Image)
        Me.LBRiattivazione.Location = New System.Drawing.Point(248, 476)
        Me.LBRiattivazione.Name = "LBRiattivazione"
        Me.LBRiattivazione.Size = New System.Drawing.Size(16, 14)
        Me.LBRiattivazione.TabIndex = 8
        Me.LBRiattivazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBValiditaSospensione.BackColor = System.Drawing.Color.Transparent
        Me.LBValiditaSospensione.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBValiditaSospensione.Image = CType(resources.GetObject("LBValiditaSospensione.Image"), System.Drawing.Image)
        Me.LBValiditaSospensione.Location = New System.Drawing.Point(248, 510)
        Me.LBValiditaSospensione.Name = "LBValiditaSospensione"
        Me.LBValiditaSospensione.Size = New System.Drawing.Size(16, 14)
        Me.LBValiditaSospensione.TabIndex = 9
        Me.LBValiditaSospensione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBVariazioneIndirizzo.BackColor = System.Drawing.Color.Transparent
        Me.LBVariazioneIndirizzo.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBVariazioneIndirizzo.Image = CType(resources.GetObject("LBVariazioneIndirizzo.Image"), System.Drawing.Image)
        Me.LBVariazioneIndirizzo.Location = New System.Drawing.Point(248, 443)
        Me.LBVariazioneIndirizzo.Name = "LBVariazioneIndirizzo"
        Me.LBVariazioneIndirizzo.Size = New System.Drawing.Size(16, 14)
        Me.LBVariazioneIndirizzo.TabIndex = 7
        Me.LBVariazioneIndirizzo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBVariazioneAusili.BackColor = System.Drawing.Color.Transparent
        Me.LBVariazioneAusili.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBVariazioneAusili.Image = CType(resources.GetObject("LBVariazioneAusili.Image"), System.Drawing.Image)
        Me.LBVariazioneAusili.Location = New System.Drawing.Point(248, 410)
        Me.LBVariazioneAusili.Name = "LBVariazioneAusili"
        Me.LBVariazioneAusili.Size = New System.Drawing.Size(16, 14)
        Me.LBVariazioneAusili.TabIndex = 6
        Me.LBVariazioneAusili.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBPrimaFornitura.BackColor = System.Drawing.Color.Transparent
        Me.LBPrimaFornitura.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBPrimaFornitura.Image = CType(resources.GetObject("LBPrimaFornitura.Image"), System.Drawing.Image)
        Me.LBPrimaFornitura.Location = New System.Drawing.Point(248, 376)
        Me.LBPrimaFornitura.Name = "LBPrimaFornitura"
        Me.LBPrimaFornitura.Size = New System.Drawing.Size(16, 14)
        Me.LBPrimaFornitura.TabIndex = 5
        Me.LBPrimaFornitura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LdRiattivazione.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LdRiattivazione.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LdRiattivazione.Location = New System.Drawing.Point(269, 473)
        Me.LdRiattivazione.Name = "LdRiattivazione"
        Me.LdRiattivazione.Size = New System.Drawing.Size(108, 23)
        Me.LdRiattivazione.TabIndex = 20
        Me.LdRiattivazione.Text = "_"
        Me.LdRiattivazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LdValiditaSospensione.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LdValiditaSospensione.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LdValiditaSospensione.Location = New System.Drawing.Point(269, 507)
        Me.LdValiditaSospensione.Name = "LdValiditaSospensione"
        Me.LdValiditaSospensione.Size = New System.Drawing.Size(108, 23)
        Me.LdValiditaSospensione.TabIndex = 19
        Me.LdValiditaSospensione.Text = "_"
        Me.LdValiditaSospensione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LdVariazioneIndirizzo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LdVariazioneIndirizzo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LdVariazioneIndirizzo.Location = New System.Drawing.Point(269, 440)
        Me.LdVariazioneIndirizzo.Name = "LdVariazioneIndirizzo"
        Me.LdVariazioneIndirizzo.Size = New System.Drawing.Size(108, 23)
        Me.LdVariazioneIndirizzo.TabIndex = 18
        Me.LdVariazioneIndirizzo.Text = "_"
        Me.LdVariazioneIndirizzo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LdVariazioneAusili.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LdVariazioneAusili.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LdVariazioneAusili.Location = New System.Drawing.Point(269, 407)
        Me.LdVariazioneAusili.Name = "LdVariazioneAusili"
        Me.LdVariazioneAusili.Size = New System.Drawing.Size(108, 23)
        Me.LdVariazioneAusili.TabIndex = 17
        Me.LdVariazioneAusili.Text = "_"
        Me.LdVariazioneAusili.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ldPrimaFornitura.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ldPrimaFornitura.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldPrimaFornitura.Location = New System.Drawing.Point(269, 371)
        Me.ldPrimaFornitura.Name = "ldPrimaFornitura"
        Me.ldPrimaFornitura.Size = New System.Drawing.Size(108, 23)
        Me.ldPrimaFornitura.TabIndex = 16
        Me.ldPrimaFornitura.Text = "_"
        Me.ldPrimaFornitura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label63.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(3, 474)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(125, 17)
        Me.Label63.TabIndex = 15
        Me.Label63.Text = "RIATTIVAZIONE"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label62.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(4, 508)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(215, 17)
        Me.Label62.TabIndex = 14
        Me.Label62.Text = "VALIDITA' / SOSPENSIONE"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label61.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(3, 374)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(143, 17)
        Me.Label61.TabIndex = 13
        Me.Label61.Text = "PRIMA FORNITURA"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label60.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(3, 441)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(188, 17)
        Me.Label60.TabIndex = 12
        Me.Label60.Text = "VARIAZIONE INDIRIZZO"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label59.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(2, 408)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(161, 17)
        Me.Label59.TabIndex = 11
        Me.Label59.Text = "VARIAZIONE AUSILI"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tNotaDestinatario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tNotaDestinatario.BackColor = System.Drawing.Color.White
        Me.tNotaDestinatario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tNotaDestinatario.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tNotaDestinatario.Location = New System.Drawing.Point(1, 233)
        Me.tNotaDestinatario.MaxLength = 120
        Me.tNotaDestinatario.Multiline = True
        Me.tNotaDestinatario.Name = "tNotaDestinatario"
        Me.tNotaDestinatario.Size = New System.Drawing.Size(391, 44)
        Me.tNotaDestinatario.TabIndex = 3
        Me.tIndirizzoDestinatario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tIndirizzoDestinatario.BackColor = System.Drawing.Color.White
        Me.tIndirizzoDestinatario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tIndirizzoDestinatario.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tIndirizzoDestinatario.Location = New System.Drawing.Point(1, 183)
        Me.tIndirizzoDestinatario.MaxLength = 120
        Me.tIndirizzoDestinatario.Name = "tIndirizzoDestinatario"
        Me.tIndirizzoDestinatario.Size = New System.Drawing.Size(391, 26)
        Me.tIndirizzoDestinatario.TabIndex = 2
        Me.tAltroDestinatario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tAltroDestinatario.BackColor = System.Drawing.Color.White
        Me.tAltroDestinatario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tAltroDestinatario.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tAltroDestinatario.Location = New System.Drawing.Point(1, 138)
        Me.tAltroDestinatario.MaxLength = 120
        Me.tAltroDestinatario.Name = "tAltroDestinatario"
        Me.tAltroDestinatario.Size = New System.Drawing.Size(391, 26)
        Me.tAltroDestinatario.TabIndex = 1
        Me.dDataOGGI.Checked = False
        Me.dDataOGGI.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataOGGI.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDataOGGI.Location = New System.Drawing.Point(268, 330)
        Me.dDataOGGI.MaxDate = New Date(2099, 1, 31, 0, 0, 0, 0)
        Me.dDataOGGI.MinDate = New Date(2008, 1, 1, 0, 0, 0, 0)
        Me.dDataOGGI.Name = "dDataOGGI"
        Me.dDataOGGI.ShowUpDown = True
        Me.dDataOGGI.Size = New System.Drawing.Size(124, 29)
        Me.dDataOGGI.TabIndex = 4
        Me.dDataOGGI.TabStop = False
        Me.dDataOGGI.Value = New Date(2010, 1, 1, 12, 25, 0, 0)
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(2, 215)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(152, 17)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Nota di consegna"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(2, 167)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(176, 16)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "Indirizzo ed località"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(2, 121)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(192, 16)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "Nome altro Destinatario"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label55.BackColor = System.Drawing.Color.AliceBlue
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label55.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(0, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(393, 23)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = " DESTINAZIONE DIVERSA DALL'UTENTE"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.BackColor = System.Drawing.Color.LightGray
        Me.Label9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 328)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(392, 32)
        Me.Label9.TabIndex = 97
        Me.Label9.Text = "OGGI IL"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tCodiceFiscale.BackColor = System.Drawing.Color.White
        Me.tCodiceFiscale.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tCodiceFiscale.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCodiceFiscale.Location = New System.Drawing.Point(115, 34)
        Me.tCodiceFiscale.MaxLength = 16
        Me.tCodiceFiscale.Name = "tCodiceFiscale"
        Me.tCodiceFiscale.Size = New System.Drawing.Size(217, 31)
        Me.tCodiceFiscale.TabIndex = 0
        Me.tCodiceFiscale.TabStop = False
        Me.ComboSesso.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboSesso.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSesso.Items.AddRange(New Object() {"", "M", "F"})
        Me.ComboSesso.Location = New System.Drawing.Point(115, 129)
        Me.ComboSesso.MaxLength = 1
        Me.ComboSesso.Name = "ComboSesso"
        Me.ComboSesso.Size = New System.Drawing.Size(44, 30)
        Me.ComboSesso.TabIndex = 3
        Me.tTelefono.BackColor = System.Drawing.Color.White
        Me.tTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tTelefono.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tTelefono.Location = New System.Drawing.Point(115, 303)
        Me.tTelefono.MaxLength = 60
        Me.tTelefono.Multiline = True
        Me.tTelefono.Name = "tTelefono"
        Me.tTelefono.Size = New System.Drawing.Size(482, 26)
        Me.tTelefono.TabIndex = 10
        Me.tNota.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tNota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tNota.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tNota.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tNota.ForeColor = System.Drawing.Color.Red
        Me.tNota.Location = New System.Drawing.Point(115, 331)
        Me.tNota.MaxLength = 255
        Me.tNota.Multiline = True
        Me.tNota.Name = "tNota"
        Me.tNota.Size = New System.Drawing.Size(482, 90)
        Me.tNota.TabIndex = 11
        Me.ChAttivoAN.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChAttivoAN.CausesValidation = False
        Me.ChAttivoAN.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChAttivoAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChAttivoAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChAttivoAN.Location = New System.Drawing.Point(614, 605)
        Me.ChAttivoAN.Name = "ChAttivoAN"
        Me.ChAttivoAN.Size = New System.Drawing.Size(196, 25)
        Me.ChAttivoAN.TabIndex = 6
        Me.ChAttivoAN.TabStop = False
        Me.ChAttivoAN.Text = "Categorie non Attiva"
        Me.ChAttivoAN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChAttivoAN.Visible = False
        Me.dDataScomparso.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataScomparso.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dDataScomparso.Location = New System.Drawing.Point(474, 188)
        Me.dDataScomparso.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.dDataScomparso.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dDataScomparso.Name = "dDataScomparso"
        Me.dDataScomparso.ShowUpDown = True
        Me.dDataScomparso.Size = New System.Drawing.Size(124, 29)
        Me.dDataScomparso.TabIndex = 7
        Me.dDataScomparso.TabStop = False
        Me.dDataScomparso.Value = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.dDataScomparso.Visible = False
        Me.ChScomparso.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChScomparso.BackColor = System.Drawing.Color.Gainsboro
        Me.ChScomparso.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChScomparso.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChScomparso.ForeColor = System.Drawing.Color.Black
        Me.ChScomparso.Location = New System.Drawing.Point(337, 191)
        Me.ChScomparso.Name = "ChScomparso"
        Me.ChScomparso.Size = New System.Drawing.Size(124, 26)
        Me.ChScomparso.TabIndex = 6
        Me.ChScomparso.TabStop = False
        Me.ChScomparso.Text = "Scomparso il"
        Me.ChScomparso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChScomparso.UseVisualStyleBackColor = False
        Me.ButtCancellaAnagrafica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtCancellaAnagrafica.BackColor = System.Drawing.Color.Coral
        Me.ButtCancellaAnagrafica.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtCancellaAnagrafica.ForeColor = System.Drawing.Color.Black
        Me.ButtCancellaAnagrafica.Location = New System.Drawing.Point(742, 649)
        Me.ButtCancellaAnagrafica.Name = "ButtCancellaAnagrafica"
        Me.ButtCancellaAnagrafica.Size = New System.Drawing.Size(160, 28)
        Me.ButtCancellaAnagrafica.TabIndex = 13
        Me.ButtCancellaAnagrafica.Text = "Canc Anagrafica"
        Me.ButtCancellaAnagrafica.UseVisualStyleBackColor = False
        Me.ButtCancellaAnagrafica.Visible = False
        Me.ButtSalvaAnagrafica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtSalvaAnagrafica.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtSalvaAnagrafica.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtSalvaAnagrafica.ForeColor = System.Drawing.Color.Black
        Me.ButtSalvaAnagrafica.Location = New System.Drawing.Point(605, 649)
        Me.ButtSalvaAnagrafica.Name = "ButtSalvaAnagrafica"
        Me.ButtSalvaAnagrafica.Size = New System.Drawing.Size(129, 28)
        Me.ButtSalvaAnagrafica.TabIndex = 12
        Me.ButtSalvaAnagrafica.Text = "Salva Tutto"
        Me.ButtSalvaAnagrafica.UseVisualStyleBackColor = False
        Me.ButtSalvaAnagrafica.Visible = False
        Me.tNAutorizzazione.BackColor = System.Drawing.Color.White
        Me.tNAutorizzazione.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tNAutorizzazione.Location = New System.Drawing.Point(115, 66)
        Me.tNAutorizzazione.MaxLength = 15
        Me.tNAutorizzazione.Name = "tNAutorizzazione"
        Me.tNAutorizzazione.Size = New System.Drawing.Size(128, 31)
        Me.tNAutorizzazione.TabIndex = 1
        Me.tNAutorizzazione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tResidenteIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tResidenteIN.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tResidenteIN.Location = New System.Drawing.Point(115, 259)
        Me.tResidenteIN.MaxLength = 60
        Me.tResidenteIN.Name = "tResidenteIN"
        Me.tResidenteIN.Size = New System.Drawing.Size(482, 26)
        Me.tResidenteIN.TabIndex = 9
        Me.tIndirizzo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tIndirizzo.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tIndirizzo.Location = New System.Drawing.Point(115, 217)
        Me.tIndirizzo.MaxLength = 60
        Me.tIndirizzo.Name = "tIndirizzo"
        Me.tIndirizzo.Size = New System.Drawing.Size(482, 26)
        Me.tIndirizzo.TabIndex = 8
        Me.dNatoIL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dNatoIL.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dNatoIL.Location = New System.Drawing.Point(115, 188)
        Me.dNatoIL.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.dNatoIL.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dNatoIL.Name = "dNatoIL"
        Me.dNatoIL.ShowUpDown = True
        Me.dNatoIL.Size = New System.Drawing.Size(124, 29)
        Me.dNatoIL.TabIndex = 5
        Me.dNatoIL.Value = New Date(1900, 1, 1, 17, 11, 0, 0)
        Me.tNatoA.BackColor = System.Drawing.Color.White
        Me.tNatoA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tNatoA.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tNatoA.Location = New System.Drawing.Point(115, 160)
        Me.tNatoA.MaxLength = 60
        Me.tNatoA.Name = "tNatoA"
        Me.tNatoA.Size = New System.Drawing.Size(482, 26)
        Me.tNatoA.TabIndex = 4
        Me.tNominativo.BackColor = System.Drawing.Color.White
        Me.tNominativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tNominativo.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tNominativo.Location = New System.Drawing.Point(115, 98)
        Me.tNominativo.MaxLength = 60
        Me.tNominativo.Name = "tNominativo"
        Me.tNominativo.Size = New System.Drawing.Size(482, 29)
        Me.tNominativo.TabIndex = 2
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(3, 135)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 16)
        Me.Label54.TabIndex = 104
        Me.Label54.Text = "Sesso"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(4, 309)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(62, 16)
        Me.Label40.TabIndex = 103
        Me.Label40.Text = "Telefono/i"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(3, 338)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 16)
        Me.Label37.TabIndex = 102
        Me.Label37.Text = "Nota"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "Autorizzazione N°"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 265)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Residente In"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 16)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "Nato il"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "Nato a"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L_Nominativo_e_OK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.L_Nominativo_e_OK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Nominativo_e_OK.Location = New System.Drawing.Point(3, 99)
        Me.L_Nominativo_e_OK.Name = "L_Nominativo_e_OK"
        Me.L_Nominativo_e_OK.Size = New System.Drawing.Size(112, 27)
        Me.L_Nominativo_e_OK.TabIndex = 84
        Me.L_Nominativo_e_OK.Text = "Nome Utente"
        Me.L_Nominativo_e_OK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.L_Nominativo_e_OK, "Utente a Video ok - Colore Verde")
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 18)
        Me.Label10.TabIndex = 96
        Me.Label10.Text = "Codice Fiscale"
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 16)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "Indirizzo, n°"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Indir_Comune.AutoSize = True
        Me.Label_Indir_Comune.BackColor = System.Drawing.Color.LightGray
        Me.Label_Indir_Comune.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Indir_Comune.ForeColor = System.Drawing.Color.Black
        Me.Label_Indir_Comune.Location = New System.Drawing.Point(116, 242)
        Me.Label_Indir_Comune.Name = "Label_Indir_Comune"
        Me.Label_Indir_Comune.Size = New System.Drawing.Size(15, 16)
        Me.Label_Indir_Comune.TabIndex = 8
        Me.Label_Indir_Comune.Text = "_"
        Me.Label_Indir_Comune.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label_Indir_Comune, "Dati COMUNE - Un click cambia indirizzo!")
        Me.Label_Residente_Comune.AutoSize = True
        Me.Label_Residente_Comune.BackColor = System.Drawing.Color.LightGray
        Me.Label_Residente_Comune.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Residente_Comune.Location = New System.Drawing.Point(116, 286)
        Me.Label_Residente_Comune.Name = "Label_Residente_Comune"
        Me.Label_Residente_Comune.Size = New System.Drawing.Size(15, 16)
        Me.Label_Residente_Comune.TabIndex = 10
        Me.Label_Residente_Comune.Text = "_"
        Me.Label_Residente_Comune.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label_Residente_Comune, "Dati COMUNE - Un Click cambia Residenza !")
        Me.ButtAusili.BackColor = System.Drawing.Color.LemonChiffon
        Me.ButtAusili.Enabled = False
        Me.ButtAusili.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtAusili.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ButtAusili.Location = New System.Drawing.Point(507, 1)
        Me.ButtAusili.Name = "ButtAusili"
        Me.ButtAusili.Size = New System.Drawing.Size(101, 24)
        Me.ButtAusili.TabIndex = 3
        Me.ButtAusili.TabStop = False
        Me.ButtAusili.Text = "AUSILI"
        Me.ButtAusili.UseVisualStyleBackColor = False
        Me.ButtUtente.BackColor = System.Drawing.Color.PowderBlue
        Me.ButtUtente.Enabled = False
        Me.ButtUtente.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtUtente.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ButtUtente.Location = New System.Drawing.Point(186, 1)
        Me.ButtUtente.Name = "ButtUtente"
        Me.ButtUtente.Size = New System.Drawing.Size(101, 24)
        Me.ButtUtente.TabIndex = 0
        Me.ButtUtente.TabStop = False
        Me.ButtUtente.Text = "UTENTE"
        Me.ButtUtente.UseVisualStyleBackColor = False
        Me.ButtScheda.BackColor = System.Drawing.Color.PowderBlue
        Me.ButtScheda.Enabled = False
        Me.ButtScheda.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtScheda.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ButtScheda.Location = New System.Drawing.Point(293, 1)
        Me.ButtScheda.Name = "ButtScheda"
        Me.ButtScheda.Size = New System.Drawing.Size(101, 24)
        Me.ButtScheda.TabIndex = 1
        Me.ButtScheda.TabStop = False
        Me.ButtScheda.Text = "SCHEDA"
        Me.ButtScheda.UseVisualStyleBackColor = False
        Me.ButtExit.BackColor = System.Drawing.Color.LemonChiffon
        Me.ButtExit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtExit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ButtExit.Location = New System.Drawing.Point(4, 1)
        Me.ButtExit.Name = "ButtExit"
        Me.ButtExit.Size = New System.Drawing.Size(78, 24)
        Me.ButtExit.TabIndex = 4
        Me.ButtExit.TabStop = False
        Me.ButtExit.Text = "USCITA"
        Me.ButtExit.UseVisualStyleBackColor = False
        Me.PanelSchedaUtente.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelSchedaUtente.Controls.Add(Me.Label1)
        Me.PanelSchedaUtente.Controls.Add(Me.Label_Mov_Esiste_2)
        Me.PanelSchedaUtente.Controls.Add(Me.dData_Emissione)
        Me.PanelSchedaUtente.Controls.Add(Me.tPeriodi_2)
        Me.PanelSchedaUtente.Controls.Add(Me.Label65)
        Me.PanelSchedaUtente.Controls.Add(Me.LabelUltimaFornitura)
        Me.PanelSchedaUtente.Controls.Add(Me.Label64)
        Me.PanelSchedaUtente.Controls.Add(Me.LabelMesePartenza)
        Me.PanelSchedaUtente.Controls.Add(Me.ChIntegrazione)
        Me.PanelSchedaUtente.Controls.Add(Me.Button1)
        Me.PanelSchedaUtente.Controls.Add(Me.DgvDistr)
        Me.PanelSchedaUtente.Controls.Add(Me.DgvScheda)
        Me.PanelSchedaUtente.Controls.Add(Me.Label17)
        Me.PanelSchedaUtente.Controls.Add(Me.LUM)
        Me.PanelSchedaUtente.Controls.Add(Me.LTipoFornitura)
        Me.PanelSchedaUtente.Controls.Add(Me.LValore)
        Me.PanelSchedaUtente.Controls.Add(Me.Label47)
        Me.PanelSchedaUtente.Controls.Add(Me.LTipoCategoria)
        Me.PanelSchedaUtente.Controls.Add(Me.LPzCF)
        Me.PanelSchedaUtente.Controls.Add(Me.Label42)
        Me.PanelSchedaUtente.Controls.Add(Me.tMesePartenza)
        Me.PanelSchedaUtente.Controls.Add(Me.LTotaleScheda)
        Me.PanelSchedaUtente.Controls.Add(Me.TQtaRichiesta)
        Me.PanelSchedaUtente.Controls.Add(Me.Label50)
        Me.PanelSchedaUtente.Controls.Add(Me.Label33)
        Me.PanelSchedaUtente.Controls.Add(Me.Label34)
        Me.PanelSchedaUtente.Controls.Add(Me.TDesFarmaco)
        Me.PanelSchedaUtente.Controls.Add(Me.ChStampaAnteprima)
        Me.PanelSchedaUtente.Controls.Add(Me.TCodFarmaco)
        Me.PanelSchedaUtente.Controls.Add(Me.Label35)
        Me.PanelSchedaUtente.Controls.Add(Me.ChFornituraNormale)
        Me.PanelSchedaUtente.Controls.Add(Me.dData_Mov)
        Me.PanelSchedaUtente.Controls.Add(Me.ButtStampa)
        Me.PanelSchedaUtente.Controls.Add(Me.Label51)
        Me.PanelSchedaUtente.Controls.Add(Me.tNomeScheda)
        Me.PanelSchedaUtente.Controls.Add(Me.BSalvaNomeScheda)
        Me.PanelSchedaUtente.Controls.Add(Me.ButtSchedaVuota)
        Me.PanelSchedaUtente.Controls.Add(Me.ListaSH)
        Me.PanelSchedaUtente.Controls.Add(Me.ButtSalvaScheda)
        Me.PanelSchedaUtente.Controls.Add(Me.BDelScheda)
        Me.PanelSchedaUtente.Controls.Add(Me.Label11)
        Me.PanelSchedaUtente.Controls.Add(Me.Label18)
        Me.PanelSchedaUtente.Controls.Add(Me.Label68)
        Me.PanelSchedaUtente.Controls.Add(Me.Label66)
        Me.PanelSchedaUtente.Controls.Add(Me.Label53)
        Me.PanelSchedaUtente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSchedaUtente.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelSchedaUtente.Location = New System.Drawing.Point(0, 0)
        Me.PanelSchedaUtente.Name = "PanelSchedaUtente"
        Me.PanelSchedaUtente.Size = New System.Drawing.Size(1014, 683)
        Me.PanelSchedaUtente.TabIndex = 115
        Me.PanelSchedaUtente.Visible = False
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.CausesValidation = False
        Me.Label1.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 374)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 21)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Mese di Partenza"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        Me.Label_Mov_Esiste_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Mov_Esiste_2.AutoSize = True
        Me.Label_Mov_Esiste_2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mov_Esiste_2.ForeColor = System.Drawing.Color.Red
        Me.Label_Mov_Esiste_2.Location = New System.Drawing.Point(863, 530)
        Me.Label_Mov_Esiste_2.Name = "Label_Mov_Esiste_2"
        Me.Label_Mov_Esiste_2.Size = New System.Drawing.Size(84, 18)
        Me.Label_Mov_Esiste_2.TabIndex = 98
        Me.Label_Mov_Esiste_2.Text = "INSERITO!"
        Me.Label_Mov_Esiste_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Mov_Esiste_2.Visible = False
        Me.dData_Emissione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dData_Emissione.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dData_Emissione.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dData_Emissione.Location = New System.Drawing.Point(887, 550)
        Me.dData_Emissione.MaxDate = New Date(2099, 1, 31, 0, 0, 0, 0)
        Me.dData_Emissione.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
    End Sub
End Class
