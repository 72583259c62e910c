<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lettera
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lettera))
        Me.Butt_Salva_Lettera = New System.Windows.Forms.Button()
        Me.Pic_Intesta = New System.Windows.Forms.PictureBox()
        Me.ChListaBox_Elenco = New System.Windows.Forms.CheckedListBox()
        Me.Label_Messaggio = New System.Windows.Forms.Label()
        Me.Label_Tipo_Patologia = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Butt_Stampa = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Ch_Preview = New System.Windows.Forms.CheckBox()
        Me.Label_Da_a = New System.Windows.Forms.Label()
        Me.ButtSalvaElencoTesto = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Pic_Intesta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Butt_Salva_Lettera
        '
        Me.Butt_Salva_Lettera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Butt_Salva_Lettera.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Butt_Salva_Lettera.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Salva_Lettera.ForeColor = System.Drawing.Color.Black
        Me.Butt_Salva_Lettera.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Butt_Salva_Lettera.Location = New System.Drawing.Point(693, 1)
        Me.Butt_Salva_Lettera.Name = "Butt_Salva_Lettera"
        Me.Butt_Salva_Lettera.Size = New System.Drawing.Size(159, 38)
        Me.Butt_Salva_Lettera.TabIndex = 42
        Me.Butt_Salva_Lettera.Text = "SALVA"
        Me.Butt_Salva_Lettera.UseVisualStyleBackColor = False
        '
        'Pic_Intesta
        '
        Me.Pic_Intesta.Location = New System.Drawing.Point(3, 3)
        Me.Pic_Intesta.Name = "Pic_Intesta"
        Me.Pic_Intesta.Size = New System.Drawing.Size(290, 290)
        Me.Pic_Intesta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Intesta.TabIndex = 45
        Me.Pic_Intesta.TabStop = False
        '
        'ChListaBox_Elenco
        '
        Me.ChListaBox_Elenco.BackColor = System.Drawing.Color.White
        Me.ChListaBox_Elenco.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ChListaBox_Elenco.CheckOnClick = True
        Me.ChListaBox_Elenco.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChListaBox_Elenco.ForeColor = System.Drawing.Color.Black
        Me.ChListaBox_Elenco.FormattingEnabled = True
        Me.ChListaBox_Elenco.IntegralHeight = False
        Me.ChListaBox_Elenco.Location = New System.Drawing.Point(11, 66)
        Me.ChListaBox_Elenco.Name = "ChListaBox_Elenco"
        Me.ChListaBox_Elenco.Size = New System.Drawing.Size(998, 94)
        Me.ChListaBox_Elenco.TabIndex = 46
        '
        'Label_Messaggio
        '
        Me.Label_Messaggio.BackColor = System.Drawing.Color.White
        Me.Label_Messaggio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label_Messaggio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Messaggio.ForeColor = System.Drawing.Color.Black
        Me.Label_Messaggio.Location = New System.Drawing.Point(0, 640)
        Me.Label_Messaggio.Name = "Label_Messaggio"
        Me.Label_Messaggio.Size = New System.Drawing.Size(1016, 23)
        Me.Label_Messaggio.TabIndex = 47
        Me.Label_Messaggio.Text = "..."
        Me.Label_Messaggio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Tipo_Patologia
        '
        Me.Label_Tipo_Patologia.AutoSize = True
        Me.Label_Tipo_Patologia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Tipo_Patologia.Location = New System.Drawing.Point(8, 28)
        Me.Label_Tipo_Patologia.Name = "Label_Tipo_Patologia"
        Me.Label_Tipo_Patologia.Size = New System.Drawing.Size(83, 16)
        Me.Label_Tipo_Patologia.TabIndex = 48
        Me.Label_Tipo_Patologia.Text = "PATOLOGIA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(420, 19)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "SCRITTURA E STAMPA DI LETTERE PER CATEGORIA"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(1, 1)
        Me.RichTextBox1.MaxLength = 45000
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(960, 9)
        Me.RichTextBox1.TabIndex = 50
        Me.RichTextBox1.Text = ""
        '
        'Butt_Stampa
        '
        Me.Butt_Stampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Butt_Stampa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Butt_Stampa.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Stampa.ForeColor = System.Drawing.Color.Black
        Me.Butt_Stampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Butt_Stampa.Location = New System.Drawing.Point(857, 1)
        Me.Butt_Stampa.Name = "Butt_Stampa"
        Me.Butt_Stampa.Size = New System.Drawing.Size(159, 38)
        Me.Butt_Stampa.TabIndex = 51
        Me.Butt_Stampa.Text = "STAMPA"
        Me.Butt_Stampa.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Pic_Intesta)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 164)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(992, 544)
        Me.Panel1.TabIndex = 52
        '
        'Ch_Preview
        '
        Me.Ch_Preview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ch_Preview.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch_Preview.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ch_Preview.ForeColor = System.Drawing.Color.Black
        Me.Ch_Preview.Location = New System.Drawing.Point(859, 42)
        Me.Ch_Preview.Name = "Ch_Preview"
        Me.Ch_Preview.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ch_Preview.Size = New System.Drawing.Size(157, 20)
        Me.Ch_Preview.TabIndex = 79
        Me.Ch_Preview.TabStop = False
        Me.Ch_Preview.Text = "Stampa Anteprima"
        Me.Ch_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ch_Preview.UseVisualStyleBackColor = False
        '
        'Label_Da_a
        '
        Me.Label_Da_a.AutoSize = True
        Me.Label_Da_a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Da_a.Location = New System.Drawing.Point(8, 46)
        Me.Label_Da_a.Name = "Label_Da_a"
        Me.Label_Da_a.Size = New System.Drawing.Size(69, 16)
        Me.Label_Da_a.TabIndex = 80
        Me.Label_Da_a.Text = "Da ... a ..."
        '
        'ButtSalvaElencoTesto
        '
        Me.ButtSalvaElencoTesto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtSalvaElencoTesto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtSalvaElencoTesto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtSalvaElencoTesto.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtSalvaElencoTesto.ForeColor = System.Drawing.Color.Black
        Me.ButtSalvaElencoTesto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtSalvaElencoTesto.Location = New System.Drawing.Point(529, 1)
        Me.ButtSalvaElencoTesto.Name = "ButtSalvaElencoTesto"
        Me.ButtSalvaElencoTesto.Size = New System.Drawing.Size(158, 38)
        Me.ButtSalvaElencoTesto.TabIndex = 81
        Me.ButtSalvaElencoTesto.Text = "SALVA ELENCO"
        Me.ToolTip1.SetToolTip(Me.ButtSalvaElencoTesto, "Salva i elenco in formato Testo!")
        Me.ButtSalvaElencoTesto.UseVisualStyleBackColor = False
        '
        'Lettera
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1016, 663)
        Me.Controls.Add(Me.ButtSalvaElencoTesto)
        Me.Controls.Add(Me.Label_Da_a)
        Me.Controls.Add(Me.Ch_Preview)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Butt_Stampa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_Tipo_Patologia)
        Me.Controls.Add(Me.Label_Messaggio)
        Me.Controls.Add(Me.Butt_Salva_Lettera)
        Me.Controls.Add(Me.ChListaBox_Elenco)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Lettera"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "           L E T T E R A "
        CType(Me.Pic_Intesta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Butt_Salva_Lettera As System.Windows.Forms.Button
    Friend WithEvents Pic_Intesta As System.Windows.Forms.PictureBox
    Friend WithEvents ChListaBox_Elenco As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label_Messaggio As System.Windows.Forms.Label
    Friend WithEvents Label_Tipo_Patologia As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Butt_Stampa As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Ch_Preview As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Da_a As System.Windows.Forms.Label
    Friend WithEvents ButtSalvaElencoTesto As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
