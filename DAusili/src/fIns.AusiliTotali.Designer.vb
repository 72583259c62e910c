Partial Class fIns
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.ButtSalvaDistr_INS.Text = "Salva Distribuzione"
        Me.ButtSalvaDistr_INS.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(916, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 27)
        Me.Label14.Text = "Ausili"
        Me.Label14.Font = New System.Drawing.Font("Courier New", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(5, 67)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 20)
        Me.Label22.Text = "Codice"
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'tCodiceFAR
        '
        Me.tCodiceFAR.Location = New System.Drawing.Point(120, 62)
        Me.tCodiceFAR.Name = "tCodiceFAR"
        Me.tCodiceFAR.Size = New System.Drawing.Size(200, 26)
        Me.tCodiceFAR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(5, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 20)
        Me.Label21.Text = "Descrizione"
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'tDescrizioneFAR
        '
        Me.tDescrizioneFAR.Location = New System.Drawing.Point(120, 99)
        Me.tDescrizioneFAR.Name = "tDescrizioneFAR"
        Me.tDescrizioneFAR.Size = New System.Drawing.Size(880, 26)
        Me.tDescrizioneFAR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(5, 141)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(110, 20)
        Me.Label71.Text = "U.M."
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ComboUmFAR
        '
        Me.ComboUmFAR.Location = New System.Drawing.Point(120, 136)
        Me.ComboUmFAR.Name = "ComboUmFAR"
        Me.ComboUmFAR.Size = New System.Drawing.Size(100, 26)
        Me.ComboUmFAR.Items.AddRange(New Object() {"PZ", "CONF", "FL", "KG", "LT", "MT"})
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(240, 141)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 20)
        Me.Label41.Text = "Pz Conf."
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'tPzConfezioneFAR
        '
        Me.tPzConfezioneFAR.Location = New System.Drawing.Point(345, 136)
        Me.tPzConfezioneFAR.Name = "tPzConfezioneFAR"
        Me.tPzConfezioneFAR.Size = New System.Drawing.Size(80, 26)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(450, 141)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 20)
        Me.Label19.Text = "Valore"
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'tValoreFAR
        '
        Me.tValoreFAR.Location = New System.Drawing.Point(525, 136)
        Me.tValoreFAR.Name = "tValoreFAR"
        Me.tValoreFAR.Size = New System.Drawing.Size(120, 26)
        Me.tValoreFAR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(650, 141)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 20)
        Me.Label20.Text = "€"
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label_Cons_Ausilio_MM
        '
        Me.Label_Cons_Ausilio_MM.Location = New System.Drawing.Point(5, 180)
        Me.Label_Cons_Ausilio_MM.Name = "Label_Cons_Ausilio_MM"
        Me.Label_Cons_Ausilio_MM.Size = New System.Drawing.Size(600, 20)
        Me.Label_Cons_Ausilio_MM.Text = ""
        Me.Label_Cons_Ausilio_MM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ButtNuovoAusilio
        '
        Me.ButtNuovoAusilio.Location = New System.Drawing.Point(17, 228)
        Me.ButtNuovoAusilio.Name = "ButtNuovoAusilio"
        Me.ButtNuovoAusilio.Size = New System.Drawing.Size(131, 28)
        Me.ButtNuovoAusilio.Text = "Nuovo Ausilio"
        Me.ButtNuovoAusilio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtNuovoAusilio.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtNuovoAusilio.UseVisualStyleBackColor = False
        '
        'ButtSalvaAusilio
        '
        Me.ButtSalvaAusilio.Location = New System.Drawing.Point(163, 228)
        Me.ButtSalvaAusilio.Name = "ButtSalvaAusilio"
        Me.ButtSalvaAusilio.Size = New System.Drawing.Size(131, 28)
        Me.ButtSalvaAusilio.Text = "Salva Ausilio"
        Me.ButtSalvaAusilio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtSalvaAusilio.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtSalvaAusilio.UseVisualStyleBackColor = False
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(305, 308)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(120, 17)
        Me.Label76.Text = "pezzi a confezione"
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(305, 339)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(120, 17)
        Me.Label77.Text = "pezzi al mese"
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label_Pos
        '
        Me.Label_Pos.Location = New System.Drawing.Point(5, 431)
        Me.Label_Pos.Name = "Label_Pos"
        Me.Label_Pos.Size = New System.Drawing.Size(75, 19)
        Me.Label_Pos.Text = ""
        Me.Label_Pos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ChTotaliPerFarmaco
        '
        Me.ChTotaliPerFarmaco.Location = New System.Drawing.Point(425, 62)
        Me.ChTotaliPerFarmaco.Name = "ChTotaliPerFarmaco"
        Me.ChTotaliPerFarmaco.Size = New System.Drawing.Size(190, 22)
        Me.ChTotaliPerFarmaco.Text = "Totali per Ausilio"
        Me.ChTotaliPerFarmaco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label_Data_Da
        '
        Me.Label_Data_Da.Location = New System.Drawing.Point(620, 65)
        Me.Label_Data_Da.Name = "Label_Data_Da"
        Me.Label_Data_Da.Size = New System.Drawing.Size(120, 20)
        Me.Label_Data_Da.Text = ""
        Me.Label_Data_Da.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Prog_Cons_x_Farmaco
        '
        Me.Prog_Cons_x_Farmaco.Location = New System.Drawing.Point(2, 95)
        Me.Prog_Cons_x_Farmaco.Name = "Prog_Cons_x_Farmaco"
        Me.Prog_Cons_x_Farmaco.Size = New System.Drawing.Size(740, 8)
        '
        'DgvMov
        '
        Me.DgvMov.Location = New System.Drawing.Point(2, 105)
        Me.DgvMov.Name = "DgvMov"
        Me.DgvMov.AllowUserToAddRows = False
        Me.DgvMov.AllowUserToDeleteRows = False
        Me.DgvMov.ReadOnly = True
        Me.DgvMov.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Categoria, Me.DataMovC, Me.TipoFornitura, Me.MeseRiferimento, Me.CodiceC, Me.QtaC, Me.ValoreRigo})
        Me.DataMovC.DataPropertyName = "Data"
        Me.DataMovC.HeaderText = "Data"
        Me.DataMovC.Name = "DataMovC"
        Me.DataMovC.ReadOnly = True
        Me.TipoFornitura.DataPropertyName = "TipoFornitura"
        Me.TipoFornitura.HeaderText = "Tipo Fornitura"
        Me.TipoFornitura.Name = "TipoFornitura"
        '
        'DgvTotFarmaco
        '
        Me.DgvTotFarmaco.Location = New System.Drawing.Point(2, 105)
        Me.DgvTotFarmaco.Name = "DgvTotFarmaco"
        Me.DgvTotFarmaco.AllowUserToAddRows = False
        Me.DgvTotFarmaco.AllowUserToDeleteRows = False
        Me.DgvTotFarmaco.ReadOnly = True
        Me.DgvTotFarmaco.Visible = False
        Me.DgvTotFarmaco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodiceFarmacoC, Me.DescrizioneC, Me.Qta_C, Me.nAssistiti, Me.Tot_RigoC})
        Me.CodiceFarmacoC.HeaderText = "Codice"
        Me.CodiceFarmacoC.Name = "CodiceFarmacoC"
        Me.CodiceFarmacoC.Width = 110
        Me.DescrizioneC.HeaderText = "Descrizione"
        Me.DescrizioneC.Name = "DescrizioneC"
        Me.DescrizioneC.Width = 330
        Me.Qta_C.HeaderText = "Qta"
        Me.Qta_C.Name = "Qta_C"
        Me.Qta_C.Width = 80
        Me.nAssistiti.HeaderText = "Assistiti"
        Me.nAssistiti.Name = "nAssistiti"
        Me.nAssistiti.Width = 80
        Me.Tot_RigoC.HeaderText = "Totale €"
        Me.Tot_RigoC.Name = "Tot_RigoC"
        Me.Tot_RigoC.Width = 110
        '
        'Lista_Mov
        '
        Me.Lista_Mov.Location = New System.Drawing.Point(2, 530)
        Me.Lista_Mov.Name = "Lista_Mov"
        Me.Lista_Mov.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'PanelCons_Utenti
        '
        Me.PanelCons_Utenti.Location = New System.Drawing.Point(2, 105)
        Me.PanelCons_Utenti.Name = "PanelCons_Utenti"
        Me.PanelCons_Utenti.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelCons_Utenti.Visible = False
        Me.PanelCons_Utenti.Controls.Add(Me.Label_Prescritto)
        Me.PanelCons_Utenti.Controls.Add(Me.Button2)
        Me.PanelCons_Utenti.Controls.Add(Me.ListaUtenti_Categoria)
        '
        'Label_Prescritto
        '
        Me.Label_Prescritto.Location = New System.Drawing.Point(3, 3)
        Me.Label_Prescritto.Name = "Label_Prescritto"
        Me.Label_Prescritto.Size = New System.Drawing.Size(600, 20)
        Me.Label_Prescritto.Text = ""
        Me.Label_Prescritto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(610, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 26)
        Me.Button2.Text = "Chiudi"
        Me.Button2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ListaUtenti_Categoria
        '
        Me.ListaUtenti_Categoria.Location = New System.Drawing.Point(3, 30)
        Me.ListaUtenti_Categoria.Name = "ListaUtenti_Categoria"
        Me.ListaUtenti_Categoria.Size = New System.Drawing.Size(725, 380)
        Me.ListaUtenti_Categoria.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(750, 78)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(255, 20)
        Me.Label72.Text = "Utenti per categoria"
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'R_Diabetici
        '
        Me.R_Diabetici.Location = New System.Drawing.Point(750, 105)
        Me.R_Diabetici.Name = "R_Diabetici"
        Me.R_Diabetici.Size = New System.Drawing.Size(205, 22)
        Me.R_Diabetici.Text = "DIABETICO"
        Me.R_Diabetici.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelDiabetici
        '
        Me.LabelDiabetici.Location = New System.Drawing.Point(955, 105)
        Me.LabelDiabetici.Name = "LabelDiabetici"
        Me.LabelDiabetici.Size = New System.Drawing.Size(55, 22)
        Me.LabelDiabetici.Text = "0"
        Me.LabelDiabetici.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDiabetici.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_MaterialeDiMedicazione
        '
        Me.R_MaterialeDiMedicazione.Location = New System.Drawing.Point(750, 129)
        Me.R_MaterialeDiMedicazione.Name = "R_MaterialeDiMedicazione"
        Me.R_MaterialeDiMedicazione.Size = New System.Drawing.Size(205, 22)
        Me.R_MaterialeDiMedicazione.Text = "MATERIALE DI MEDICAZIONE"
        Me.R_MaterialeDiMedicazione.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelMaterialeMedicazione
        '
        Me.LabelMaterialeMedicazione.Location = New System.Drawing.Point(955, 129)
        Me.LabelMaterialeMedicazione.Name = "LabelMaterialeMedicazione"
        Me.LabelMaterialeMedicazione.Size = New System.Drawing.Size(55, 22)
        Me.LabelMaterialeMedicazione.Text = "0"
        Me.LabelMaterialeMedicazione.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMaterialeMedicazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_IRC_Non_Dializzati
        '
        Me.R_IRC_Non_Dializzati.Location = New System.Drawing.Point(750, 153)
        Me.R_IRC_Non_Dializzati.Name = "R_IRC_Non_Dializzati"
        Me.R_IRC_Non_Dializzati.Size = New System.Drawing.Size(205, 22)
        Me.R_IRC_Non_Dializzati.Text = "I.R.C. NON DIALIZZATO"
        Me.R_IRC_Non_Dializzati.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelIRCNonDializzati
        '
        Me.LabelIRCNonDializzati.Location = New System.Drawing.Point(955, 153)
        Me.LabelIRCNonDializzati.Name = "LabelIRCNonDializzati"
        Me.LabelIRCNonDializzati.Size = New System.Drawing.Size(55, 22)
        Me.LabelIRCNonDializzati.Text = "0"
        Me.LabelIRCNonDializzati.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIRCNonDializzati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_IRC_Dializzati
        '
        Me.R_IRC_Dializzati.Location = New System.Drawing.Point(750, 177)
        Me.R_IRC_Dializzati.Name = "R_IRC_Dializzati"
        Me.R_IRC_Dializzati.Size = New System.Drawing.Size(205, 22)
        Me.R_IRC_Dializzati.Text = "I.R.C. DIALIZZATO"
        Me.R_IRC_Dializzati.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelIRCDializzati
        '
        Me.LabelIRCDializzati.Location = New System.Drawing.Point(955, 177)
        Me.LabelIRCDializzati.Name = "LabelIRCDializzati"
        Me.LabelIRCDializzati.Size = New System.Drawing.Size(55, 22)
        Me.LabelIRCDializzati.Text = "0"
        Me.LabelIRCDializzati.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIRCDializzati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_MorboCeliaco
        '
        Me.R_MorboCeliaco.Location = New System.Drawing.Point(750, 201)
        Me.R_MorboCeliaco.Name = "R_MorboCeliaco"
        Me.R_MorboCeliaco.Size = New System.Drawing.Size(205, 22)
        Me.R_MorboCeliaco.Text = "MORBO CELIACO"
        Me.R_MorboCeliaco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelMorboCaliaco
        '
        Me.LabelMorboCaliaco.Location = New System.Drawing.Point(955, 201)
        Me.LabelMorboCaliaco.Name = "LabelMorboCaliaco"
        Me.LabelMorboCaliaco.Size = New System.Drawing.Size(55, 22)
        Me.LabelMorboCaliaco.Text = "0"
        Me.LabelMorboCaliaco.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMorboCaliaco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_Talassemici
        '
        Me.R_Talassemici.Location = New System.Drawing.Point(750, 225)
        Me.R_Talassemici.Name = "R_Talassemici"
        Me.R_Talassemici.Size = New System.Drawing.Size(205, 22)
        Me.R_Talassemici.Text = "TALASSEMICO"
        Me.R_Talassemici.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelTalassemici
        '
        Me.LabelTalassemici.Location = New System.Drawing.Point(955, 225)
        Me.LabelTalassemici.Name = "LabelTalassemici"
        Me.LabelTalassemici.Size = New System.Drawing.Size(55, 22)
        Me.LabelTalassemici.Text = "0"
        Me.LabelTalassemici.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTalassemici.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_MalattiaMetabolica
        '
        Me.R_MalattiaMetabolica.Location = New System.Drawing.Point(750, 249)
        Me.R_MalattiaMetabolica.Name = "R_MalattiaMetabolica"
        Me.R_MalattiaMetabolica.Size = New System.Drawing.Size(205, 22)
        Me.R_MalattiaMetabolica.Text = "MALATTIA METABOLICA"
        Me.R_MalattiaMetabolica.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelMalattiaMetabolica
        '
        Me.LabelMalattiaMetabolica.Location = New System.Drawing.Point(955, 249)
        Me.LabelMalattiaMetabolica.Name = "LabelMalattiaMetabolica"
        Me.LabelMalattiaMetabolica.Size = New System.Drawing.Size(55, 22)
        Me.LabelMalattiaMetabolica.Text = "0"
        Me.LabelMalattiaMetabolica.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMalattiaMetabolica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_Incontinenti
        '
        Me.R_Incontinenti.Location = New System.Drawing.Point(750, 273)
        Me.R_Incontinenti.Name = "R_Incontinenti"
        Me.R_Incontinenti.Size = New System.Drawing.Size(205, 22)
        Me.R_Incontinenti.Text = "INCONTINENTE"
        Me.R_Incontinenti.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelIncontinenti
        '
        Me.LabelIncontinenti.Location = New System.Drawing.Point(955, 273)
        Me.LabelIncontinenti.Name = "LabelIncontinenti"
        Me.LabelIncontinenti.Size = New System.Drawing.Size(55, 22)
        Me.LabelIncontinenti.Text = "0"
        Me.LabelIncontinenti.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIncontinenti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_Cateteri_Stomie
        '
        Me.R_Cateteri_Stomie.Location = New System.Drawing.Point(750, 297)
        Me.R_Cateteri_Stomie.Name = "R_Cateteri_Stomie"
        Me.R_Cateteri_Stomie.Size = New System.Drawing.Size(205, 22)
        Me.R_Cateteri_Stomie.Text = "CATETERI STOMIE"
        Me.R_Cateteri_Stomie.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'LabelCateteriStomie
        '
        Me.LabelCateteriStomie.Location = New System.Drawing.Point(955, 297)
        Me.LabelCateteriStomie.Name = "LabelCateteriStomie"
        Me.LabelCateteriStomie.Size = New System.Drawing.Size(55, 22)
        Me.LabelCateteriStomie.Text = "0"
        Me.LabelCateteriStomie.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCateteriStomie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R_TUTTO
        '
        Me.R_TUTTO.Location = New System.Drawing.Point(750, 321)
        Me.R_TUTTO.Name = "R_TUTTO"
        Me.R_TUTTO.Size = New System.Drawing.Size(205, 22)
        Me.R_TUTTO.Text = "TUTTE"
        Me.R_TUTTO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R_TUTTO.Checked = True
        '
        'ButtCalcolaUtenti
        '
        Me.ButtCalcolaUtenti.Location = New System.Drawing.Point(750, 351)
        Me.ButtCalcolaUtenti.Name = "ButtCalcolaUtenti"
        Me.ButtCalcolaUtenti.Size = New System.Drawing.Size(255, 28)
        Me.ButtCalcolaUtenti.Text = "Calcola Utenti"
        Me.ButtCalcolaUtenti.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtCalcolaUtenti.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtCalcolaUtenti.UseVisualStyleBackColor = False
        '
        'Ch_Caricati_Attivi
        '
        Me.Ch_Caricati_Attivi.Location = New System.Drawing.Point(750, 381)
        Me.Ch_Caricati_Attivi.Name = "Ch_Caricati_Attivi"
        Me.Ch_Caricati_Attivi.Size = New System.Drawing.Size(255, 22)
        Me.Ch_Caricati_Attivi.Text = "Solo Caricati Attivi"
        Me.Ch_Caricati_Attivi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ButtSalvaTotaliTesto
        '
        Me.ButtSalvaTotaliTesto.Location = New System.Drawing.Point(750, 411)
        Me.ButtSalvaTotaliTesto.Name = "ButtSalvaTotaliTesto"
        Me.ButtSalvaTotaliTesto.Size = New System.Drawing.Size(255, 28)
        Me.ButtSalvaTotaliTesto.Text = "Salva Totali in Testo"
        Me.ButtSalvaTotaliTesto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtSalvaTotaliTesto.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtSalvaTotaliTesto.UseVisualStyleBackColor = False
        '
        'Butt_Lista_Scadenze
        '
        Me.Butt_Lista_Scadenze.Location = New System.Drawing.Point(750, 441)
        Me.Butt_Lista_Scadenze.Name = "Butt_Lista_Scadenze"
        Me.Butt_Lista_Scadenze.Size = New System.Drawing.Size(255, 28)
        Me.Butt_Lista_Scadenze.Text = "Lista Scadenze"
        Me.Butt_Lista_Scadenze.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Butt_Lista_Scadenze.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Lista_Scadenze.UseVisualStyleBackColor = False
        '
        'Butt_Lettere
        '
        Me.Butt_Lettere.Location = New System.Drawing.Point(750, 471)
        Me.Butt_Lettere.Name = "Butt_Lettere"
        Me.Butt_Lettere.Size = New System.Drawing.Size(255, 28)
        Me.Butt_Lettere.Text = "Lettere"
        Me.Butt_Lettere.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Butt_Lettere.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Lettere.UseVisualStyleBackColor = False
        '
        'ButtCancellaMese
        '
        Me.ButtCancellaMese.Location = New System.Drawing.Point(750, 555)
        Me.ButtCancellaMese.Name = "ButtCancellaMese"
        Me.ButtCancellaMese.Size = New System.Drawing.Size(160, 28)
        Me.ButtCancellaMese.Text = "Cancella Mesi"
        Me.ButtCancellaMese.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtCancellaMese.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtCancellaMese.UseVisualStyleBackColor = False
        '
        'Ch_Canc_Mese
        '
        Me.Ch_Canc_Mese.Location = New System.Drawing.Point(915, 558)
        Me.Ch_Canc_Mese.Name = "Ch_Canc_Mese"
        Me.Ch_Canc_Mese.Size = New System.Drawing.Size(95, 22)
        Me.Ch_Canc_Mese.Text = "Abilita"
        Me.Ch_Canc_Mese.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'L_Tot_Gen_val
        '
        Me.L_Tot_Gen_val.Location = New System.Drawing.Point(815, 526)
        Me.L_Tot_Gen_val.Name = "L_Tot_Gen_val"
        Me.L_Tot_Gen_val.Size = New System.Drawing.Size(190, 19)
        Me.L_Tot_Gen_val.Text = "0,00"
        Me.L_Tot_Gen_val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Tot_Gen_val.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L_Tot_Gen_val.Visible = False
        '
        'PanelTotali
        '
        Me.PanelTotali.Location = New System.Drawing.Point(0, 0)
        Me.PanelTotali.Name = "PanelTotali"
        Me.PanelTotali.Size = New System.Drawing.Size(1014, 683)
        Me.PanelTotali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTotali.Visible = False
        Me.PanelTotali.Controls.Add(Me.Label_Totali)
        Me.PanelTotali.Controls.Add(Me.Label24)
        Me.PanelTotali.Controls.Add(Me.dDataDa)
        Me.PanelTotali.Controls.Add(Me.Label25)
        Me.PanelTotali.Controls.Add(Me.dDataA)
        Me.PanelTotali.Controls.Add(Me.ButtConsulta)
        Me.PanelTotali.Controls.Add(Me.ChTotaliPerFarmaco)
        Me.PanelTotali.Controls.Add(Me.Label_Data_Da)
        Me.PanelTotali.Controls.Add(Me.Prog_Cons_x_Farmaco)
        Me.PanelTotali.Controls.Add(Me.DgvMov)
        Me.PanelTotali.Controls.Add(Me.DgvTotFarmaco)
        Me.PanelTotali.Controls.Add(Me.Lista_Mov)
        Me.PanelTotali.Controls.Add(Me.PanelCons_Utenti)
        Me.PanelTotali.Controls.Add(Me.Label72)
        Me.PanelTotali.Controls.Add(Me.R_TUTTO)
        Me.PanelTotali.Controls.Add(Me.R_Diabetici)
        Me.PanelTotali.Controls.Add(Me.LabelDiabetici)
        Me.PanelTotali.Controls.Add(Me.R_MaterialeDiMedicazione)
        Me.PanelTotali.Controls.Add(Me.LabelMaterialeMedicazione)
        Me.PanelTotali.Controls.Add(Me.R_IRC_Non_Dializzati)
        Me.PanelTotali.Controls.Add(Me.LabelIRCNonDializzati)
        Me.PanelTotali.Controls.Add(Me.R_IRC_Dializzati)
        Me.PanelTotali.Controls.Add(Me.LabelIRCDializzati)
        Me.PanelTotali.Controls.Add(Me.R_MorboCeliaco)
        Me.PanelTotali.Controls.Add(Me.LabelMorboCaliaco)
        Me.PanelTotali.Controls.Add(Me.R_Talassemici)
        Me.PanelTotali.Controls.Add(Me.LabelTalassemici)
        Me.PanelTotali.Controls.Add(Me.R_MalattiaMetabolica)
        Me.PanelTotali.Controls.Add(Me.LabelMalattiaMetabolica)
        Me.PanelTotali.Controls.Add(Me.R_Incontinenti)
        Me.PanelTotali.Controls.Add(Me.LabelIncontinenti)
        Me.PanelTotali.Controls.Add(Me.R_Cateteri_Stomie)
        Me.PanelTotali.Controls.Add(Me.LabelCateteriStomie)
        Me.PanelTotali.Controls.Add(Me.ButtCalcolaUtenti)
        Me.PanelTotali.Controls.Add(Me.Ch_Caricati_Attivi)
        Me.PanelTotali.Controls.Add(Me.ButtSalvaTotaliTesto)
        Me.PanelTotali.Controls.Add(Me.Butt_Lista_Scadenze)
        Me.PanelTotali.Controls.Add(Me.Butt_Lettere)
        Me.PanelTotali.Controls.Add(Me.ButtCancellaMese)
        Me.PanelTotali.Controls.Add(Me.Ch_Canc_Mese)
        Me.PanelTotali.Controls.Add(Me.L_tot_gen)
        Me.PanelTotali.Controls.Add(Me.L_Tot_Gen_val)
    End Sub

End Class
