Partial Class fIns
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim MonthCalendar1 As System.Windows.Forms.MonthCalendar
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PanelBase = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Tc = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label_Ora = New System.Windows.Forms.Label()
        Me.PanelUtente = New System.Windows.Forms.Panel()
        Me.Panel_Menu = New System.Windows.Forms.Panel()
        Me.Butt_Statistica = New System.Windows.Forms.Button()
        Me.Butt_Mov = New System.Windows.Forms.Button()
        Me.Butt_Comune = New System.Windows.Forms.Button()
        Me.ButtCopiaDati = New System.Windows.Forms.Button()
        Me.List_Mov_Scomparso = New System.Windows.Forms.ListBox()
        Me.Ch_Blocco_nAutorizzazione = New System.Windows.Forms.CheckBox()
        Me.dScadenza = New System.Windows.Forms.DateTimePicker()
        Me.txt_Scadenza = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.ChNoCODICE = New System.Windows.Forms.CheckBox()
        Me.LabelCodiceFiscale = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label_Mov_Esiste = New System.Windows.Forms.Label()
        Me.tQuota = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboTipoFornitura = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tPeriodi = New System.Windows.Forms.TextBox()
        Me.dDataPartenza = New System.Windows.Forms.DateTimePicker()
        Me.ButtCancellaCategoria = New System.Windows.Forms.Button()
        Me.ComboInizioFornitura = New System.Windows.Forms.ComboBox()
        Me.ButtSalvaCategoria = New System.Windows.Forms.Button()
        Me.ComboCAT = New System.Windows.Forms.ComboBox()
        Me.Lista_CAT = New System.Windows.Forms.ListBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel_INC = New System.Windows.Forms.Panel()
        Me.Ch_Blocco_n_FS = New System.Windows.Forms.CheckBox()
        Me.Label_FATER_SESAT = New System.Windows.Forms.Label()
        Me.tTelConsegna = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tnFater_Sesat = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LBRiattivazione = New System.Windows.Forms.Label()
        Me.LBValiditaSospensione = New System.Windows.Forms.Label()
        Me.LBVariazioneIndirizzo = New System.Windows.Forms.Label()
        Me.LBVariazioneAusili = New System.Windows.Forms.Label()
        Me.LBPrimaFornitura = New System.Windows.Forms.Label()
        Me.LdRiattivazione = New System.Windows.Forms.Label()
        Me.LdValiditaSospensione = New System.Windows.Forms.Label()
        Me.LdVariazioneIndirizzo = New System.Windows.Forms.Label()
        Me.LdVariazioneAusili = New System.Windows.Forms.Label()
        Me.ldPrimaFornitura = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.tNotaDestinatario = New System.Windows.Forms.TextBox()
        Me.tIndirizzoDestinatario = New System.Windows.Forms.TextBox()
        Me.tAltroDestinatario = New System.Windows.Forms.TextBox()
        Me.dDataOGGI = New System.Windows.Forms.DateTimePicker()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tCodiceFiscale = New System.Windows.Forms.TextBox()
        Me.ComboSesso = New System.Windows.Forms.ComboBox()
        Me.tTelefono = New System.Windows.Forms.TextBox()
        Me.tNota = New System.Windows.Forms.TextBox()
        Me.ChAttivoAN = New System.Windows.Forms.CheckBox()
        Me.dDataScomparso = New System.Windows.Forms.DateTimePicker()
        Me.ChScomparso = New System.Windows.Forms.CheckBox()
        Me.ButtCancellaAnagrafica = New System.Windows.Forms.Button()
        Me.ButtSalvaAnagrafica = New System.Windows.Forms.Button()
        Me.tNAutorizzazione = New System.Windows.Forms.TextBox()
        Me.tResidenteIN = New System.Windows.Forms.TextBox()
        Me.tIndirizzo = New System.Windows.Forms.TextBox()
        Me.dNatoIL = New System.Windows.Forms.DateTimePicker()
        Me.tNatoA = New System.Windows.Forms.TextBox()
        Me.tNominativo = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.L_Nominativo_e_OK = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_Indir_Comune = New System.Windows.Forms.Label()
        Me.Label_Residente_Comune = New System.Windows.Forms.Label()
        Me.ButtAusili = New System.Windows.Forms.Button()
        Me.ButtUtente = New System.Windows.Forms.Button()
        Me.ButtScheda = New System.Windows.Forms.Button()
        Me.ButtExit = New System.Windows.Forms.Button()
        Me.PanelSchedaUtente = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_Mov_Esiste_2 = New System.Windows.Forms.Label()
        Me.dData_Emissione = New System.Windows.Forms.DateTimePicker()
        Me.tPeriodi_2 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.LabelUltimaFornitura = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.LabelMesePartenza = New System.Windows.Forms.Label()
        Me.ChIntegrazione = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DgvDistr = New System.Windows.Forms.DataGridView()
        Me.MM_Part = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceAusilio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtaAnnua = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MM_24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvScheda = New System.Windows.Forms.DataGridView()
        Me.Codice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descriz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezzoU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaleRigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LUM = New System.Windows.Forms.Label()
        Me.LTipoFornitura = New System.Windows.Forms.Label()
        Me.LValore = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.LTipoCategoria = New System.Windows.Forms.Label()
        Me.LPzCF = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tMesePartenza = New System.Windows.Forms.TextBox()
        Me.LTotaleScheda = New System.Windows.Forms.Label()
        Me.TQtaRichiesta = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TDesFarmaco = New System.Windows.Forms.TextBox()
        Me.ChStampaAnteprima = New System.Windows.Forms.CheckBox()
        Me.TCodFarmaco = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ChFornituraNormale = New System.Windows.Forms.CheckBox()
        Me.dData_Mov = New System.Windows.Forms.DateTimePicker()
        Me.ButtStampa = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.tNomeScheda = New System.Windows.Forms.TextBox()
        Me.BSalvaNomeScheda = New System.Windows.Forms.Button()
        Me.ButtSchedaVuota = New System.Windows.Forms.Button()
        Me.ListaSH = New System.Windows.Forms.ListBox()
        Me.ButtSalvaScheda = New System.Windows.Forms.Button()
        Me.BDelScheda = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PanelAusili = New System.Windows.Forms.Panel()
        Me.Label_Conf = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_CF = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ButtCancellaAusilio = New System.Windows.Forms.Button()
        Me.DgvDistr_INS = New System.Windows.Forms.DataGridView()
        Me.QtaAnnua_INS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.M24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodFarQta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceFAR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.tQtaPrescrittaAlMese = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.tQtaTotalePrescritta = New System.Windows.Forms.TextBox()
        Me.ButtNuovaDistr = New System.Windows.Forms.Button()
        Me.ButtSalvaDistr_INS = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.ComboUmFAR = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.tPzConfezioneFAR = New System.Windows.Forms.TextBox()
        Me.ButtNuovoAusilio = New System.Windows.Forms.Button()
        Me.ButtSalvaAusilio = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tValoreFAR = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tDescrizioneFAR = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tCodiceFAR = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label_Cons_Ausilio_MM = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label_Pos = New System.Windows.Forms.Label()
        Me.PanelTotali = New System.Windows.Forms.Panel()
        Me.Prog_Cons_x_Farmaco = New System.Windows.Forms.ProgressBar()
        Me.Butt_Lista_Scadenze = New System.Windows.Forms.Button()
        Me.R_Cateteri_Stomie = New System.Windows.Forms.RadioButton()
        Me.LabelCateteriStomie = New System.Windows.Forms.Label()
        Me.Butt_Lettere = New System.Windows.Forms.Button()
        Me.Ch_Caricati_Attivi = New System.Windows.Forms.CheckBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label_Data_Da = New System.Windows.Forms.Label()
        Me.Ch_Canc_Mese = New System.Windows.Forms.CheckBox()
        Me.Lista_Mov = New System.Windows.Forms.ListBox()
        Me.PanelCons_Utenti = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label_Prescritto = New System.Windows.Forms.Label()
        Me.ListaUtenti_Categoria = New System.Windows.Forms.ListBox()
        Me.ButtSalvaTotaliTesto = New System.Windows.Forms.Button()
        Me.L_Tot_Gen_val = New System.Windows.Forms.Label()
        Me.R_TUTTO = New System.Windows.Forms.RadioButton()
        Me.R_Diabetici = New System.Windows.Forms.RadioButton()
        Me.R_MaterialeDiMedicazione = New System.Windows.Forms.RadioButton()
        Me.R_IRC_Non_Dializzati = New System.Windows.Forms.RadioButton()
        Me.R_IRC_Dializzati = New System.Windows.Forms.RadioButton()
        Me.R_MorboCeliaco = New System.Windows.Forms.RadioButton()
        Me.R_Talassemici = New System.Windows.Forms.RadioButton()
        Me.R_MalattiaMetabolica = New System.Windows.Forms.RadioButton()
        Me.R_Incontinenti = New System.Windows.Forms.RadioButton()
        Me.ButtCalcolaUtenti = New System.Windows.Forms.Button()
        Me.LabelIncontinenti = New System.Windows.Forms.Label()
        Me.LabelMalattiaMetabolica = New System.Windows.Forms.Label()
        Me.LabelTalassemici = New System.Windows.Forms.Label()
        Me.LabelMorboCaliaco = New System.Windows.Forms.Label()
        Me.LabelIRCDializzati = New System.Windows.Forms.Label()
        Me.LabelIRCNonDializzati = New System.Windows.Forms.Label()
        Me.LabelMaterialeMedicazione = New System.Windows.Forms.Label()
        Me.LabelDiabetici = New System.Windows.Forms.Label()
        Me.ButtCancellaMese = New System.Windows.Forms.Button()
        Me.ChTotaliPerFarmaco = New System.Windows.Forms.CheckBox()
        Me.DgvTotFarmaco = New System.Windows.Forms.DataGridView()
        Me.CodiceFarmacoC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrizioneC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qta_C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nAssistiti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tot_RigoC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvMov = New System.Windows.Forms.DataGridView()
        Me.DataMovC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoFornitura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeseRiferimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtaC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValoreRigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtConsulta = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dDataA = New System.Windows.Forms.DateTimePicker()
        Me.dDataDa = New System.Windows.Forms.DateTimePicker()
        Me.Label_Totali = New System.Windows.Forms.Label()
        Me.L_tot_gen = New System.Windows.Forms.Label()
        Me.ButtHome = New System.Windows.Forms.Button()
        Me.ButtTotali = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Butt_Menu = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.PanelBase.SuspendLayout()
        Me.PanelUtente.SuspendLayout()
        Me.Panel_Menu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel_INC.SuspendLayout()
        Me.PanelSchedaUtente.SuspendLayout()
        CType(Me.DgvDistr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvScheda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAusili.SuspendLayout()
        CType(Me.DgvDistr_INS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTotali.SuspendLayout()
        Me.PanelCons_Utenti.SuspendLayout()
        CType(Me.DgvTotFarmaco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvMov, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MonthCalendar1
        '
        MonthCalendar1.BackColor = System.Drawing.Color.White
        MonthCalendar1.CausesValidation = False
        MonthCalendar1.Cursor = System.Windows.Forms.Cursors.Hand
        MonthCalendar1.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        MonthCalendar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MonthCalendar1.ForeColor = System.Drawing.Color.Black
        MonthCalendar1.Location = New System.Drawing.Point(179, 104)
        MonthCalendar1.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        MonthCalendar1.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        MonthCalendar1.MinDate = New Date(1960, 1, 1, 0, 0, 0, 0)
        MonthCalendar1.Name = "MonthCalendar1"
        MonthCalendar1.ShowTodayCircle = False
        MonthCalendar1.TabIndex = 10
        MonthCalendar1.TabStop = False
        MonthCalendar1.TitleBackColor = System.Drawing.Color.DarkSlateGray
        MonthCalendar1.TitleForeColor = System.Drawing.Color.White
        MonthCalendar1.TrailingForeColor = System.Drawing.Color.LightGray
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.CausesValidation = False
        Me.Label13.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(716, 654)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(278, 19)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Ver - 08.04.075 - upgrade 22-04-2024"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label13, "dal 2010 al 2022")
        '
        'PanelBase
        '
        Me.PanelBase.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelBase.Controls.Add(Me.Label31)
        Me.PanelBase.Controls.Add(Me.Label29)
        Me.PanelBase.Controls.Add(Me.Label30)
        Me.PanelBase.Controls.Add(Me.Label86)
        Me.PanelBase.Controls.Add(Me.Label84)
        Me.PanelBase.Controls.Add(Me.Label83)
        Me.PanelBase.Controls.Add(Me.Label82)
        Me.PanelBase.Controls.Add(Me.Label81)
        Me.PanelBase.Controls.Add(Me.Label80)
        Me.PanelBase.Controls.Add(Me.Label79)
        Me.PanelBase.Controls.Add(Me.Label78)
        Me.PanelBase.Controls.Add(Me.Label74)
        Me.PanelBase.Controls.Add(Me.Label13)
        Me.PanelBase.Controls.Add(Me.Tc)
        Me.PanelBase.Controls.Add(MonthCalendar1)
        Me.PanelBase.Controls.Add(Me.Label27)
        Me.PanelBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBase.Location = New System.Drawing.Point(0, 0)
        Me.PanelBase.Name = "PanelBase"
        Me.PanelBase.Size = New System.Drawing.Size(1014, 683)
        Me.PanelBase.TabIndex = 0
        Me.PanelBase.TabStop = True
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.BackColor = System.Drawing.Color.Navy
        Me.Label31.CausesValidation = False
        Me.Label31.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Yellow
        Me.Label31.Location = New System.Drawing.Point(5, 651)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(128, 23)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "Versione DEMO"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label31.UseMnemonic = False
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.CausesValidation = False
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(656, 405)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(239, 38)
        Me.Label29.TabIndex = 38
        Me.Label29.Text = "Il software fa una copia di emergenza su PC2 di lavoro alle 12:15"
        Me.Label29.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label30.Location = New System.Drawing.Point(655, 335)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(154, 19)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "CATETERI STOMIE"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label86.Location = New System.Drawing.Point(655, 314)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(131, 19)
        Me.Label86.TabIndex = 35
        Me.Label86.Text = "INCONTINENTE"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label84.Location = New System.Drawing.Point(655, 285)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(124, 19)
        Me.Label84.TabIndex = 33
        Me.Label84.Text = "TALASSEMICO"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label83.Location = New System.Drawing.Point(655, 186)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(184, 19)
        Me.Label83.TabIndex = 32
        Me.Label83.Text = "I.R.C. NON DIALIZZATO"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label82.Location = New System.Drawing.Point(655, 211)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(236, 19)
        Me.Label82.TabIndex = 31
        Me.Label82.Text = "MATERIALE DI MEDICAZIONE"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label81.Location = New System.Drawing.Point(655, 235)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(196, 19)
        Me.Label81.TabIndex = 30
        Me.Label81.Text = "MALATTIA METABOLICA"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label80.Location = New System.Drawing.Point(655, 259)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(146, 19)
        Me.Label80.TabIndex = 29
        Me.Label80.Text = "MORBO CELIACO"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label79.Location = New System.Drawing.Point(655, 137)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(97, 19)
        Me.Label79.TabIndex = 28
        Me.Label79.Text = "DIABETICO"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(655, 105)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(228, 19)
        Me.Label78.TabIndex = 27
        Me.Label78.Text = "RILASCIO MATERIALI PER ..."
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label74.Location = New System.Drawing.Point(655, 162)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(144, 19)
        Me.Label74.TabIndex = 26
        Me.Label74.Text = "I.R.C. DIALIZZATO"
        '
        'Tc
        '
        Me.Tc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Tc.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tc.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Tc.Location = New System.Drawing.Point(57, 57)
        Me.Tc.MaxLength = 30
        Me.Tc.Name = "Tc"
        Me.Tc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(167)
        Me.Tc.Size = New System.Drawing.Size(130, 22)
        Me.Tc.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 15)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = "LOGIN"
        '
        'Label_Ora
        '
        Me.Label_Ora.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Ora.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Ora.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Ora.ForeColor = System.Drawing.Color.Black
        Me.Label_Ora.Location = New System.Drawing.Point(838, 5)
        Me.Label_Ora.Name = "Label_Ora"
        Me.Label_Ora.Size = New System.Drawing.Size(74, 19)
        Me.Label_Ora.TabIndex = 37
        Me.Label_Ora.Text = "09:00:00"
        Me.Label_Ora.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelUtente
        '
        Me.PanelUtente.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelUtente.Controls.Add(Me.Panel_Menu)
        Me.PanelUtente.Controls.Add(Me.List_Mov_Scomparso)
        Me.PanelUtente.Controls.Add(Me.Ch_Blocco_nAutorizzazione)
        Me.PanelUtente.Controls.Add(Me.dScadenza)
        Me.PanelUtente.Controls.Add(Me.txt_Scadenza)
        Me.PanelUtente.Controls.Add(Me.Label75)
        Me.PanelUtente.Controls.Add(Me.ChNoCODICE)
        Me.PanelUtente.Controls.Add(Me.LabelCodiceFiscale)
        Me.PanelUtente.Controls.Add(Me.Label16)
        Me.PanelUtente.Controls.Add(Me.Panel2)
        Me.PanelUtente.Controls.Add(Me.Panel_INC)
        Me.PanelUtente.Controls.Add(Me.tCodiceFiscale)
        Me.PanelUtente.Controls.Add(Me.ComboSesso)
        Me.PanelUtente.Controls.Add(Me.tTelefono)
        Me.PanelUtente.Controls.Add(Me.tNota)
        Me.PanelUtente.Controls.Add(Me.ChAttivoAN)
        Me.PanelUtente.Controls.Add(Me.dDataScomparso)
        Me.PanelUtente.Controls.Add(Me.ChScomparso)
        Me.PanelUtente.Controls.Add(Me.ButtCancellaAnagrafica)
        Me.PanelUtente.Controls.Add(Me.ButtSalvaAnagrafica)
        Me.PanelUtente.Controls.Add(Me.tNAutorizzazione)
        Me.PanelUtente.Controls.Add(Me.tResidenteIN)
        Me.PanelUtente.Controls.Add(Me.tIndirizzo)
        Me.PanelUtente.Controls.Add(Me.dNatoIL)
        Me.PanelUtente.Controls.Add(Me.tNatoA)
        Me.PanelUtente.Controls.Add(Me.tNominativo)
        Me.PanelUtente.Controls.Add(Me.Label54)
        Me.PanelUtente.Controls.Add(Me.Label40)
        Me.PanelUtente.Controls.Add(Me.Label37)
        Me.PanelUtente.Controls.Add(Me.Label6)
        Me.PanelUtente.Controls.Add(Me.Label5)
        Me.PanelUtente.Controls.Add(Me.Label3)
        Me.PanelUtente.Controls.Add(Me.Label2)
        Me.PanelUtente.Controls.Add(Me.L_Nominativo_e_OK)
        Me.PanelUtente.Controls.Add(Me.Label10)
        Me.PanelUtente.Controls.Add(Me.Label4)
        Me.PanelUtente.Controls.Add(Me.Label_Indir_Comune)
        Me.PanelUtente.Controls.Add(Me.Label_Residente_Comune)
        Me.PanelUtente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUtente.Location = New System.Drawing.Point(0, 0)
        Me.PanelUtente.Name = "PanelUtente"
        Me.PanelUtente.Size = New System.Drawing.Size(1014, 683)
        Me.PanelUtente.TabIndex = 0
        Me.PanelUtente.Visible = False
        '
        'Panel_Menu
        '
        Me.Panel_Menu.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel_Menu.Controls.Add(Me.Butt_Statistica)
        Me.Panel_Menu.Controls.Add(Me.Butt_Mov)
        Me.Panel_Menu.Controls.Add(Me.Butt_Comune)
        Me.Panel_Menu.Controls.Add(Me.ButtCopiaDati)
        Me.Panel_Menu.Location = New System.Drawing.Point(689, 28)
        Me.Panel_Menu.Name = "Panel_Menu"
        Me.Panel_Menu.Size = New System.Drawing.Size(128, 139)
        Me.Panel_Menu.TabIndex = 0
        Me.Panel_Menu.Visible = False
        '
        'Butt_Statistica
        '
        Me.Butt_Statistica.BackColor = System.Drawing.Color.LemonChiffon
        Me.Butt_Statistica.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Statistica.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Butt_Statistica.Location = New System.Drawing.Point(4, 4)
        Me.Butt_Statistica.Name = "Butt_Statistica"
        Me.Butt_Statistica.Size = New System.Drawing.Size(118, 26)
        Me.Butt_Statistica.TabIndex = 0
        Me.Butt_Statistica.TabStop = False
        Me.Butt_Statistica.Text = "STATISTICA"
        Me.Butt_Statistica.UseVisualStyleBackColor = False
        '
        'Butt_Mov
        '
        Me.Butt_Mov.BackColor = System.Drawing.Color.LemonChiffon
        Me.Butt_Mov.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Mov.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Butt_Mov.Location = New System.Drawing.Point(4, 69)
        Me.Butt_Mov.Name = "Butt_Mov"
        Me.Butt_Mov.Size = New System.Drawing.Size(118, 26)
        Me.Butt_Mov.TabIndex = 0
        Me.Butt_Mov.TabStop = False
        Me.Butt_Mov.Text = "MOVIMENTI"
        Me.ToolTip1.SetToolTip(Me.Butt_Mov, "Verifica anagrafiche")
        Me.Butt_Mov.UseVisualStyleBackColor = False
        '
        'Butt_Comune
        '
        Me.Butt_Comune.BackColor = System.Drawing.Color.LemonChiffon
        Me.Butt_Comune.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_Comune.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Butt_Comune.Location = New System.Drawing.Point(4, 37)
        Me.Butt_Comune.Name = "Butt_Comune"
        Me.Butt_Comune.Size = New System.Drawing.Size(118, 26)
        Me.Butt_Comune.TabIndex = 0
        Me.Butt_Comune.TabStop = False
        Me.Butt_Comune.Text = "COMUNE"
        Me.ToolTip1.SetToolTip(Me.Butt_Comune, "Verifica anagrafiche")
        Me.Butt_Comune.UseVisualStyleBackColor = False
        '
        'ButtCopiaDati
        '
        Me.ButtCopiaDati.BackColor = System.Drawing.Color.LemonChiffon
        Me.ButtCopiaDati.Enabled = False
        Me.ButtCopiaDati.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtCopiaDati.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ButtCopiaDati.Location = New System.Drawing.Point(4, 109)
        Me.ButtCopiaDati.Name = "ButtCopiaDati"
        Me.ButtCopiaDati.Size = New System.Drawing.Size(118, 26)
        Me.ButtCopiaDati.TabIndex = 0
        Me.ButtCopiaDati.TabStop = False
        Me.ButtCopiaDati.Text = "COPIA DATI"
        Me.ButtCopiaDati.UseVisualStyleBackColor = False
        '
        'List_Mov_Scomparso
        '
        Me.List_Mov_Scomparso.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List_Mov_Scomparso.FormattingEnabled = True
        Me.List_Mov_Scomparso.ItemHeight = 16
        Me.List_Mov_Scomparso.Location = New System.Drawing.Point(374, 221)
        Me.List_Mov_Scomparso.Name = "List_Mov_Scomparso"
        Me.List_Mov_Scomparso.Size = New System.Drawing.Size(223, 388)
        Me.List_Mov_Scomparso.TabIndex = 113
        Me.List_Mov_Scomparso.Visible = False
        '
        'Ch_Blocco_nAutorizzazione
        '
        Me.Ch_Blocco_nAutorizzazione.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch_Blocco_nAutorizzazione.BackColor = System.Drawing.Color.Gainsboro
        Me.Ch_Blocco_nAutorizzazione.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ch_Blocco_nAutorizzazione.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ch_Blocco_nAutorizzazione.ForeColor = System.Drawing.Color.Black
        Me.Ch_Blocco_nAutorizzazione.Location = New System.Drawing.Point(497, 70)
        Me.Ch_Blocco_nAutorizzazione.Name = "Ch_Blocco_nAutorizzazione"
        Me.Ch_Blocco_nAutorizzazione.Size = New System.Drawing.Size(100, 26)
        Me.Ch_Blocco_nAutorizzazione.TabIndex = 112
        Me.Ch_Blocco_nAutorizzazione.TabStop = False
        Me.Ch_Blocco_nAutorizzazione.Text = "Automatico"
        Me.Ch_Blocco_nAutorizzazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Ch_Blocco_nAutorizzazione, "Blocca il numero non fa progressione numerica!")
        Me.Ch_Blocco_nAutorizzazione.UseVisualStyleBackColor = False
        '
        'dScadenza
        '
        Me.dScadenza.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dScadenza.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dScadenza.Location = New System.Drawing.Point(77, 432)
        Me.dScadenza.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.dScadenza.MinDate = New Date(2011, 1, 1, 0, 0, 0, 0)
        Me.dScadenza.Name = "dScadenza"
        Me.dScadenza.ShowUpDown = True
        Me.dScadenza.Size = New System.Drawing.Size(124, 29)
        Me.dScadenza.TabIndex = 12
        Me.dScadenza.Value = New Date(2011, 1, 1, 0, 0, 0, 0)
        '
        'txt_Scadenza
        '
        Me.txt_Scadenza.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txt_Scadenza.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Scadenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Scadenza.ForeColor = System.Drawing.Color.Red
        Me.txt_Scadenza.Location = New System.Drawing.Point(206, 427)
        Me.txt_Scadenza.MaxLength = 60
        Me.txt_Scadenza.Multiline = True
        Me.txt_Scadenza.Name = "txt_Scadenza"
        Me.txt_Scadenza.Size = New System.Drawing.Size(388, 39)
        Me.txt_Scadenza.TabIndex = 13
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.DimGray
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(4, 425)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(593, 43)
        Me.Label75.TabIndex = 109
        Me.Label75.Text = "Scadenza"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChNoCODICE
        '
        Me.ChNoCODICE.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChNoCODICE.CausesValidation = False
        Me.ChNoCODICE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChNoCODICE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChNoCODICE.Location = New System.Drawing.Point(811, 605)
        Me.ChNoCODICE.Name = "ChNoCODICE"
        Me.ChNoCODICE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChNoCODICE.Size = New System.Drawing.Size(196, 25)
        Me.ChNoCODICE.TabIndex = 7
        Me.ChNoCODICE.TabStop = False
        Me.ChNoCODICE.Text = "Non stampa il Codice Farmaco"
        Me.ChNoCODICE.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChNoCODICE.Visible = False
        '
        'LabelCodiceFiscale
        '
        Me.LabelCodiceFiscale.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCodiceFiscale.Location = New System.Drawing.Point(338, 38)
        Me.LabelCodiceFiscale.Name = "LabelCodiceFiscale"
        Me.LabelCodiceFiscale.Size = New System.Drawing.Size(239, 22)
        Me.LabelCodiceFiscale.TabIndex = 108
        Me.LabelCodiceFiscale.Text = "_"
        Me.ToolTip1.SetToolTip(Me.LabelCodiceFiscale, "Un Click - Assegna Codice Fiscale anche se errato!")
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Font = New System.Drawing.Font("Courier New", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(916, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 27)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "Utente"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.Label_Mov_Esiste)
        Me.Panel2.Controls.Add(Me.tQuota)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.ComboTipoFornitura)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.tPeriodi)
        Me.Panel2.Controls.Add(Me.dDataPartenza)
        Me.Panel2.Controls.Add(Me.ButtCancellaCategoria)
        Me.Panel2.Controls.Add(Me.ComboInizioFornitura)
        Me.Panel2.Controls.Add(Me.ButtSalvaCategoria)
        Me.Panel2.Controls.Add(Me.ComboCAT)
        Me.Panel2.Controls.Add(Me.Lista_CAT)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Location = New System.Drawing.Point(3, 472)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(594, 207)
        Me.Panel2.TabIndex = 106
        '
        'Label_Mov_Esiste
        '
        Me.Label_Mov_Esiste.AutoSize = True
        Me.Label_Mov_Esiste.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Mov_Esiste.ForeColor = System.Drawing.Color.Red
        Me.Label_Mov_Esiste.Location = New System.Drawing.Point(451, 147)
        Me.Label_Mov_Esiste.Name = "Label_Mov_Esiste"
        Me.Label_Mov_Esiste.Size = New System.Drawing.Size(84, 18)
        Me.Label_Mov_Esiste.TabIndex = 45
        Me.Label_Mov_Esiste.Text = "INSERITO!"
        Me.Label_Mov_Esiste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Mov_Esiste.Visible = False
        '
        'tQuota
        '
        Me.tQuota.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tQuota.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tQuota.Location = New System.Drawing.Point(503, 6)
        Me.tQuota.MaxLength = 15
        Me.tQuota.Name = "tQuota"
        Me.tQuota.Size = New System.Drawing.Size(87, 26)
        Me.tQuota.TabIndex = 1
        Me.tQuota.Text = "0"
        Me.tQuota.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tQuota.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(444, 10)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(54, 16)
        Me.Label38.TabIndex = 29
        Me.Label38.Text = "Quota €"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label38.Visible = False
        '
        'ComboTipoFornitura
        '
        Me.ComboTipoFornitura.BackColor = System.Drawing.Color.White
        Me.ComboTipoFornitura.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTipoFornitura.ForeColor = System.Drawing.Color.Black
        Me.ComboTipoFornitura.Items.AddRange(New Object() {"", "MENSILE", "BIMESTRALE", "TRIMESTRALE", "QUADRIMESTRALE", "SEMESTRALE", "ANNUALE"})
        Me.ComboTipoFornitura.Location = New System.Drawing.Point(116, 78)
        Me.ComboTipoFornitura.MaxLength = 30
        Me.ComboTipoFornitura.Name = "ComboTipoFornitura"
        Me.ComboTipoFornitura.Size = New System.Drawing.Size(194, 30)
        Me.ComboTipoFornitura.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Tipo fornitura"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tPeriodi
        '
        Me.tPeriodi.BackColor = System.Drawing.Color.White
        Me.tPeriodi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tPeriodi.Font = New System.Drawing.Font("Courier New", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tPeriodi.Location = New System.Drawing.Point(514, 69)
        Me.tPeriodi.MaxLength = 2
        Me.tPeriodi.Name = "tPeriodi"
        Me.tPeriodi.Size = New System.Drawing.Size(60, 42)
        Me.tPeriodi.TabIndex = 5
        Me.tPeriodi.Text = "3"
        Me.tPeriodi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dDataPartenza
        '
        Me.dDataPartenza.CalendarTitleForeColor = System.Drawing.Color.WhiteSmoke
        Me.dDataPartenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dDataPartenza.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataPartenza.Location = New System.Drawing.Point(116, 142)
        Me.dDataPartenza.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.dDataPartenza.MinDate = New Date(2007, 1, 1, 0, 0, 0, 0)
        Me.dDataPartenza.Name = "dDataPartenza"
        Me.dDataPartenza.ShowUpDown = True
        Me.dDataPartenza.Size = New System.Drawing.Size(328, 29)
        Me.dDataPartenza.TabIndex = 4
        '
        'ButtCancellaCategoria
        '
        Me.ButtCancellaCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtCancellaCategoria.BackColor = System.Drawing.Color.Coral
        Me.ButtCancellaCategoria.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtCancellaCategoria.ForeColor = System.Drawing.Color.Black
        Me.ButtCancellaCategoria.Location = New System.Drawing.Point(165, 175)
        Me.ButtCancellaCategoria.Name = "ButtCancellaCategoria"
        Me.ButtCancellaCategoria.Size = New System.Drawing.Size(152, 28)
        Me.ButtCancellaCategoria.TabIndex = 9
        Me.ButtCancellaCategoria.Text = "Canc Categoria"
        Me.ButtCancellaCategoria.UseVisualStyleBackColor = False
        Me.ButtCancellaCategoria.Visible = False
        '
        'ComboInizioFornitura
        '
        Me.ComboInizioFornitura.BackColor = System.Drawing.Color.White
        Me.ComboInizioFornitura.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboInizioFornitura.ForeColor = System.Drawing.Color.Black
        Me.ComboInizioFornitura.ItemHeight = 22
        Me.ComboInizioFornitura.Location = New System.Drawing.Point(116, 110)
        Me.ComboInizioFornitura.MaxDropDownItems = 30
        Me.ComboInizioFornitura.MaxLength = 15
        Me.ComboInizioFornitura.Name = "ComboInizioFornitura"
        Me.ComboInizioFornitura.Size = New System.Drawing.Size(228, 30)
        Me.ComboInizioFornitura.TabIndex = 3
        '
        'ButtSalvaCategoria
        '
        Me.ButtSalvaCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtSalvaCategoria.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtSalvaCategoria.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtSalvaCategoria.ForeColor = System.Drawing.Color.Black
        Me.ButtSalvaCategoria.Location = New System.Drawing.Point(5, 175)
        Me.ButtSalvaCategoria.Name = "ButtSalvaCategoria"
        Me.ButtSalvaCategoria.Size = New System.Drawing.Size(152, 28)
        Me.ButtSalvaCategoria.TabIndex = 8
        Me.ButtSalvaCategoria.Text = "Salva Categoria"
        Me.ButtSalvaCategoria.UseVisualStyleBackColor = False
        Me.ButtSalvaCategoria.Visible = False
        '
        'ComboCAT
        '
        Me.ComboCAT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboCAT.DropDownWidth = 250
        Me.ComboCAT.ForeColor = System.Drawing.Color.Black
        Me.ComboCAT.Items.AddRange(New Object() {"DIABETICO", "MATERIALE DI MEDICAZIONE", "I.R.C. NON DIALIZZATO", "I.R.C. DIALIZZATO", "MORBO CELIACO", "TALASSEMICO", "MALATTIA METABOLICA", "INCONTINENTE", "CATETERI STOMIE"})
        Me.ComboCAT.Location = New System.Drawing.Point(75, 2)
        Me.ComboCAT.MaxDropDownItems = 12
        Me.ComboCAT.Name = "ComboCAT"
        Me.ComboCAT.Size = New System.Drawing.Size(18, 26)
        Me.ComboCAT.TabIndex = 9
        Me.ComboCAT.TabStop = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
