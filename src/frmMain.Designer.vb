Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuApri = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNuovoC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNuovoA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSalva = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLeggiDitta = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEsci = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuStampa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBollo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRelazione = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDichiara = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtTmax = New System.Windows.Forms.TextBox()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.TabDatiAn = New System.Windows.Forms.TabPage()
        Me.Den_CFIVA = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.btnCopiaUtente = New System.Windows.Forms.Button()
        Me.btnCopiaInstallatore = New System.Windows.Forms.Button()
        Me.ChkDellaDitta = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.ISPESL_sede = New System.Windows.Forms.TextBox()
        Me.ISPESL_indirizzo = New System.Windows.Forms.TextBox()
        Me.ISPESL_CAP = New System.Windows.Forms.TextBox()
        Me.cmbSedi = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Denunciante_CAP = New System.Windows.Forms.TextBox()
        Me.Denunciante_Prov = New System.Windows.Forms.TextBox()
        Me.Utente_CAP = New System.Windows.Forms.TextBox()
        Me.Utente_prov = New System.Windows.Forms.TextBox()
        Me.Ditta_CAP = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Ditta_Prov = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Impianto_CAP = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtProt = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Denunciante_citta = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Denunciante_indirizzo = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Denunciante_nome = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Denunciante_cognome = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Denunciante_qualifica = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Utente_citta = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Utente_CFIVA = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Utente_indir = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Utente_resp = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Ditta_Titolare_nome = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Ditta_cognome = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Ditta_citta = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Ditta_indirizzo = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Ditta_nomeDitta = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Impianto_Prov = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Impianto_Citta = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Impianto_indirizzo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabDatiImp = New System.Windows.Forms.TabPage()
        Me.lblFSMan = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TxtAppunti = New System.Windows.Forms.TextBox()
        Me.TxtPmin = New System.Windows.Forms.TextBox()
        Me.TxtHi3 = New System.Windows.Forms.TextBox()
        Me.txtSovra = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBlkPompe = New System.Windows.Forms.CheckBox()
        Me.Check2Circ = New System.Windows.Forms.CheckBox()
        Me.CheckMono = New System.Windows.Forms.CheckBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.CheckRelazione = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TxtBollVsicBar = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.TxtBollVsDN = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TxtBollBar = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TxtBollLt = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CheckBoxRisc = New System.Windows.Forms.CheckBox()
        Me.CheckModulare = New System.Windows.Forms.CheckBox()
        Me.CmbDest = New System.Windows.Forms.ComboBox()
        Me.pnlGenA = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtH2oAp = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtHi = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TxtAnno = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Rbtn2 = New System.Windows.Forms.RadioButton()
        Me.Rbtn1 = New System.Windows.Forms.RadioButton()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.CmbPrexV = New System.Windows.Forms.ComboBox()
        Me.TabCald = New System.Windows.Forms.TabPage()
        Me.Check3vieOK = New System.Windows.Forms.CheckBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckSistPrimario = New System.Windows.Forms.CheckBox()
        Me.CheckIntPrimario = New System.Windows.Forms.CheckBox()
        Me.CheckIntComb = New System.Windows.Forms.CheckBox()
        Me.GroupPrePre = New System.Windows.Forms.GroupBox()
        Me.txtVolPrePre = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CmbCondividi = New System.Windows.Forms.ComboBox()
        Me.lblCondividi = New System.Windows.Forms.Label()
        Me.PnlCldAperto = New System.Windows.Forms.Panel()
        Me.lblContVA = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.lblNcald = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.BtnPrev = New System.Windows.Forms.Button()
        Me.LblProbl = New System.Windows.Forms.Label()
        Me.Cnt2 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Cnt1 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.UpDowNmValv = New System.Windows.Forms.NumericUpDown()
        Me.TxtVasoL = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtMtsopraVaso = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TxtH2o = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TxtVasiBl = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.btnSolido = New System.Windows.Forms.Button()
        Me.btnScaricoTermico = New System.Windows.Forms.Button()
        Me.btnEliminaCaldaia = New System.Windows.Forms.Button()
        Me.btnAggiungiUguale = New System.Windows.Forms.Button()
        Me.btnAggCaldaia = New System.Windows.Forms.Button()
        Me.TxtNota2 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TxtNota1 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ChkFlussostato = New System.Windows.Forms.CheckBox()
        Me.ChkTerm2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RbtVs3 = New System.Windows.Forms.RadioButton()
        Me.RbtVs2 = New System.Windows.Forms.RadioButton()
        Me.RbtVs1 = New System.Windows.Forms.RadioButton()
        Me.GroupTipoVaso = New System.Windows.Forms.GroupBox()
        Me.RbtV2 = New System.Windows.Forms.RadioButton()
        Me.RbtV3 = New System.Windows.Forms.RadioButton()
        Me.RbtV1 = New System.Windows.Forms.RadioButton()
        Me.TxtBolloCld = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CmbTipoCald = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TxtKWResi = New System.Windows.Forms.TextBox()
        Me.TxtKWfoc = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TxtMatricola = New System.Windows.Forms.TextBox()
        Me.TxtCostruttore = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CmbComb = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.lblPressV = New System.Windows.Forms.Label()
        Me.lbPrecarica = New System.Windows.Forms.Label()
        Me.txtNumCirc = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.CmbDnVsic = New System.Windows.Forms.ComboBox()
        Me.Qvlvkg = New System.Windows.Forms.Label()
        Me.TabCirc = New System.Windows.Forms.TabPage()
        Me.lblMemoCirc = New System.Windows.Forms.Label()
        Me.BtnUguali = New System.Windows.Forms.Button()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.C6x = New System.Windows.Forms.CheckBox()
        Me.C6g = New System.Windows.Forms.TextBox()
        Me.C6f = New System.Windows.Forms.TextBox()
        Me.C6e = New System.Windows.Forms.TextBox()
        Me.C6d = New System.Windows.Forms.TextBox()
        Me.C6c = New System.Windows.Forms.TextBox()
        Me.C6b = New System.Windows.Forms.TextBox()
        Me.C6a = New System.Windows.Forms.TextBox()
        Me.C5x = New System.Windows.Forms.CheckBox()
        Me.C5g = New System.Windows.Forms.TextBox()
        Me.C5f = New System.Windows.Forms.TextBox()
        Me.C5e = New System.Windows.Forms.TextBox()
        Me.C5d = New System.Windows.Forms.TextBox()
        Me.C5c = New System.Windows.Forms.TextBox()
        Me.C5b = New System.Windows.Forms.TextBox()
        Me.C5a = New System.Windows.Forms.TextBox()
        Me.C4x = New System.Windows.Forms.CheckBox()
        Me.C4g = New System.Windows.Forms.TextBox()
        Me.C4f = New System.Windows.Forms.TextBox()
        Me.C4e = New System.Windows.Forms.TextBox()
        Me.C4d = New System.Windows.Forms.TextBox()
        Me.C4c = New System.Windows.Forms.TextBox()
        Me.C4b = New System.Windows.Forms.TextBox()
        Me.C4a = New System.Windows.Forms.TextBox()
        Me.C3x = New System.Windows.Forms.CheckBox()
        Me.C3g = New System.Windows.Forms.TextBox()
        Me.C3f = New System.Windows.Forms.TextBox()
        Me.C3e = New System.Windows.Forms.TextBox()
        Me.C3d = New System.Windows.Forms.TextBox()
        Me.C3c = New System.Windows.Forms.TextBox()
        Me.C3b = New System.Windows.Forms.TextBox()
        Me.C3a = New System.Windows.Forms.TextBox()
        Me.C2x = New System.Windows.Forms.CheckBox()
        Me.C2g = New System.Windows.Forms.TextBox()
        Me.C2f = New System.Windows.Forms.TextBox()
        Me.C2e = New System.Windows.Forms.TextBox()
        Me.C2d = New System.Windows.Forms.TextBox()
        Me.C2c = New System.Windows.Forms.TextBox()
        Me.C2b = New System.Windows.Forms.TextBox()
        Me.C2a = New System.Windows.Forms.TextBox()
        Me.C1x = New System.Windows.Forms.CheckBox()
        Me.C1g = New System.Windows.Forms.TextBox()
        Me.C1f = New System.Windows.Forms.TextBox()
        Me.C1e = New System.Windows.Forms.TextBox()
        Me.C1d = New System.Windows.Forms.TextBox()
        Me.C1c = New System.Windows.Forms.TextBox()
        Me.C1b = New System.Windows.Forms.TextBox()
        Me.C1a = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabDatiAn.SuspendLayout()
        Me.TabDatiImp.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.pnlGenA.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabCald.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupPrePre.SuspendLayout()
        Me.PnlCldAperto.SuspendLayout()
        CType(Me.UpDowNmValv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupTipoVaso.SuspendLayout()
        Me.TabCirc.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.mnuStampa, Me.InfoToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(778, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuApri, Me.mnuNuovoC, Me.mnuNuovoA, Me.ToolStripSeparator3, Me.mnuSalva, Me.mnuSaveAs, Me.ToolStripSeparator4, Me.mnuLeggiDitta, Me.ToolStripSeparator5, Me.mnuEsci, Me.ToolStripSeparator9})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(35, 20)
        Me.FileMenu.Text = "&File"
        '
        'mnuApri
        '
        Me.mnuApri.Image = CType(resources.GetObject("mnuApri.Image"), System.Drawing.Image)
        Me.mnuApri.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuApri.Name = "mnuApri"
        Me.mnuApri.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuApri.Size = New System.Drawing.Size(247, 22)
        Me.mnuApri.Text = "&Apri"
        '
        'mnuNuovoC
        '
        Me.mnuNuovoC.Image = CType(resources.GetObject("mnuNuovoC.Image"), System.Drawing.Image)
        Me.mnuNuovoC.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuNuovoC.Name = "mnuNuovoC"
        Me.mnuNuovoC.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNuovoC.Size = New System.Drawing.Size(247, 22)
        Me.mnuNuovoC.Text = "Nuovo &CHIUSO"
        '
        'mnuNuovoA
        '
        Me.mnuNuovoA.Image = CType(resources.GetObject("mnuNuovoA.Image"), System.Drawing.Image)
        Me.mnuNuovoA.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuNuovoA.Name = "mnuNuovoA"
        Me.mnuNuovoA.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuNuovoA.Size = New System.Drawing.Size(247, 22)
        Me.mnuNuovoA.Text = "Nuovo &APERTO"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(244, 6)
        '
        'mnuSalva
        '
        Me.mnuSalva.Image = CType(resources.GetObject("mnuSalva.Image"), System.Drawing.Image)
        Me.mnuSalva.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuSalva.Name = "mnuSalva"
        Me.mnuSalva.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSalva.Size = New System.Drawing.Size(247, 22)
        Me.mnuSalva.Text = "&Salva"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Image = CType(resources.GetObject("mnuSaveAs.Image"), System.Drawing.Image)
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuSaveAs.Size = New System.Drawing.Size(247, 22)
        Me.mnuSaveAs.Text = "Salva &con nome ..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(244, 6)
        '
        'mnuLeggiDitta
        '
        Me.mnuLeggiDitta.Image = CType(resources.GetObject("mnuLeggiDitta.Image"), System.Drawing.Image)
        Me.mnuLeggiDitta.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuLeggiDitta.Name = "mnuLeggiDitta"
        Me.mnuLeggiDitta.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuLeggiDitta.Size = New System.Drawing.Size(247, 22)
        Me.mnuLeggiDitta.Text = "Importa dati installatore"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(244, 6)
        '
        'mnuEsci
        '
        Me.mnuEsci.Name = "mnuEsci"
        Me.mnuEsci.Size = New System.Drawing.Size(247, 22)
        Me.mnuEsci.Text = "E&sci"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(244, 6)
        '
        'mnuStampa
        '
        Me.mnuStampa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBollo, Me.mnuRelazione, Me.mnuDichiara, Me.mnuPDF})
        Me.mnuStampa.Name = "mnuStampa"
        Me.mnuStampa.Size = New System.Drawing.Size(55, 20)
        Me.mnuStampa.Text = "Stampa"
        '
        'mnuBollo
        '
        Me.mnuBollo.Image = CType(resources.GetObject("mnuBollo.Image"), System.Drawing.Image)
        Me.mnuBollo.Name = "mnuBollo"
        Me.mnuBollo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnuBollo.Size = New System.Drawing.Size(274, 22)
        Me.mnuBollo.Text = "Stampa Bollo (RTF)"
        '
        'mnuRelazione
        '
        Me.mnuRelazione.Image = CType(resources.GetObject("mnuRelazione.Image"), System.Drawing.Image)
        Me.mnuRelazione.Name = "mnuRelazione"
        Me.mnuRelazione.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuRelazione.Size = New System.Drawing.Size(274, 22)
        Me.mnuRelazione.Text = "Stampa la relazione (RTF)"
        '
        'mnuDichiara
        '
        Me.mnuDichiara.Name = "mnuDichiara"
        Me.mnuDichiara.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDichiara.Size = New System.Drawing.Size(274, 22)
        Me.mnuDichiara.Text = "Stampa la dichiarazione (RTF)"
        '
        'mnuPDF
        '
        Me.mnuPDF.Image = CType(resources.GetObject("mnuPDF.Image"), System.Drawing.Image)
        Me.mnuPDF.Name = "mnuPDF"
        Me.mnuPDF.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPDF.Size = New System.Drawing.Size(274, 22)
        Me.mnuPDF.Text = "Stampa i moduli (PDF)"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'HelpMenu
        '
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(24, 20)
        Me.HelpMenu.Text = "&?"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 700)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(778, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel.Text = "Stato"
        '
        'ToolTip
        '
        Me.ToolTip.AutomaticDelay = 50
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 50
        Me.ToolTip.ReshowDelay = 10
        '
        'TxtTmax
        '
        Me.TxtTmax.Location = New System.Drawing.Point(395, 118)
        Me.TxtTmax.Name = "TxtTmax"
        Me.TxtTmax.Size = New System.Drawing.Size(80, 22)
        Me.TxtTmax.TabIndex = 17
        Me.TxtTmax.Tag = "INT"
        Me.ToolTip.SetToolTip(Me.TxtTmax, "In commercio: 90-95-100")
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.TabDatiAn)
        Me.Tab.Controls.Add(Me.TabDatiImp)
        Me.Tab.Controls.Add(Me.TabCald)
        Me.Tab.Controls.Add(Me.TabCirc)
        Me.Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab.Location = New System.Drawing.Point(0, 22)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(776, 675)
        Me.Tab.TabIndex = 9
        '
        'TabDatiAn
        '
        Me.TabDatiAn.BackColor = System.Drawing.Color.Silver
        Me.TabDatiAn.Controls.Add(Me.Den_CFIVA)
        Me.TabDatiAn.Controls.Add(Me.Label42)
        Me.TabDatiAn.Controls.Add(Me.btnCopiaUtente)
        Me.TabDatiAn.Controls.Add(Me.btnCopiaInstallatore)
        Me.TabDatiAn.Controls.Add(Me.ChkDellaDitta)
        Me.TabDatiAn.Controls.Add(Me.Label80)
        Me.TabDatiAn.Controls.Add(Me.Label79)
        Me.TabDatiAn.Controls.Add(Me.ISPESL_sede)
        Me.TabDatiAn.Controls.Add(Me.ISPESL_indirizzo)
        Me.TabDatiAn.Controls.Add(Me.ISPESL_CAP)
        Me.TabDatiAn.Controls.Add(Me.cmbSedi)
        Me.TabDatiAn.Controls.Add(Me.Label33)
        Me.TabDatiAn.Controls.Add(Me.Label29)
        Me.TabDatiAn.Controls.Add(Me.Label15)
        Me.TabDatiAn.Controls.Add(Me.Label21)
        Me.TabDatiAn.Controls.Add(Me.Label13)
        Me.TabDatiAn.Controls.Add(Me.Denunciante_CAP)
        Me.TabDatiAn.Controls.Add(Me.Denunciante_Prov)
        Me.TabDatiAn.Controls.Add(Me.Utente_CAP)
        Me.TabDatiAn.Controls.Add(Me.Utente_prov)
        Me.TabDatiAn.Controls.Add(Me.Ditta_CAP)
        Me.TabDatiAn.Controls.Add(Me.Label3)
        Me.TabDatiAn.Controls.Add(Me.Ditta_Prov)
        Me.TabDatiAn.Controls.Add(Me.Label5)
        Me.TabDatiAn.Controls.Add(Me.Impianto_CAP)
        Me.TabDatiAn.Controls.Add(Me.Label32)
        Me.TabDatiAn.Controls.Add(Me.txtProt)
        Me.TabDatiAn.Controls.Add(Me.Label31)
        Me.TabDatiAn.Controls.Add(Me.Denunciante_citta)
        Me.TabDatiAn.Controls.Add(Me.Label30)
        Me.TabDatiAn.Controls.Add(Me.Denunciante_indirizzo)
        Me.TabDatiAn.Controls.Add(Me.Label16)
        Me.TabDatiAn.Controls.Add(Me.Denunciante_nome)
        Me.TabDatiAn.Controls.Add(Me.Label17)
        Me.TabDatiAn.Controls.Add(Me.Denunciante_cognome)
        Me.TabDatiAn.Controls.Add(Me.Label18)
        Me.TabDatiAn.Controls.Add(Me.Label19)
        Me.TabDatiAn.Controls.Add(Me.Denunciante_qualifica)
        Me.TabDatiAn.Controls.Add(Me.Label20)
        Me.TabDatiAn.Controls.Add(Me.Utente_citta)
        Me.TabDatiAn.Controls.Add(Me.Label22)
        Me.TabDatiAn.Controls.Add(Me.Utente_CFIVA)
        Me.TabDatiAn.Controls.Add(Me.Label23)
        Me.TabDatiAn.Controls.Add(Me.Utente_indir)
        Me.TabDatiAn.Controls.Add(Me.Label24)
        Me.TabDatiAn.Controls.Add(Me.Label25)
        Me.TabDatiAn.Controls.Add(Me.Utente_resp)
        Me.TabDatiAn.Controls.Add(Me.Label26)
        Me.TabDatiAn.Controls.Add(Me.Ditta_Titolare_nome)
        Me.TabDatiAn.Controls.Add(Me.Label27)
        Me.TabDatiAn.Controls.Add(Me.Ditta_cognome)
        Me.TabDatiAn.Controls.Add(Me.Label28)
        Me.TabDatiAn.Controls.Add(Me.Ditta_citta)
        Me.TabDatiAn.Controls.Add(Me.Label14)
        Me.TabDatiAn.Controls.Add(Me.Label11)
        Me.TabDatiAn.Controls.Add(Me.Ditta_indirizzo)
        Me.TabDatiAn.Controls.Add(Me.Label12)
        Me.TabDatiAn.Controls.Add(Me.Label9)
        Me.TabDatiAn.Controls.Add(Me.Ditta_nomeDitta)
        Me.TabDatiAn.Controls.Add(Me.Label10)
        Me.TabDatiAn.Controls.Add(Me.Impianto_Prov)
        Me.TabDatiAn.Controls.Add(Me.Label7)
        Me.TabDatiAn.Controls.Add(Me.Impianto_Citta)
        Me.TabDatiAn.Controls.Add(Me.Label8)
        Me.TabDatiAn.Controls.Add(Me.Impianto_indirizzo)
        Me.TabDatiAn.Controls.Add(Me.Label6)
        Me.TabDatiAn.Controls.Add(Me.Label4)
        Me.TabDatiAn.Controls.Add(Me.Label2)
        Me.TabDatiAn.Controls.Add(Me.Label1)
        Me.TabDatiAn.Location = New System.Drawing.Point(4, 25)
        Me.TabDatiAn.Name = "TabDatiAn"
        Me.TabDatiAn.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDatiAn.Size = New System.Drawing.Size(768, 646)
        Me.TabDatiAn.TabIndex = 0
        Me.TabDatiAn.Text = "Dati anagrafici"
        '
        'Den_CFIVA
        '
        Me.Den_CFIVA.Location = New System.Drawing.Point(602, 575)
        Me.Den_CFIVA.Name = "Den_CFIVA"
        Me.Den_CFIVA.Size = New System.Drawing.Size(143, 22)
        Me.Den_CFIVA.TabIndex = 88
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(543, 578)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(50, 16)
        Me.Label42.TabIndex = 87
        Me.Label42.Text = "IVA/CF"
        '
        'btnCopiaUtente
        '
        Me.btnCopiaUtente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopiaUtente.Location = New System.Drawing.Point(602, 369)
        Me.btnCopiaUtente.Name = "btnCopiaUtente"
        Me.btnCopiaUtente.Size = New System.Drawing.Size(143, 23)
        Me.btnCopiaUtente.TabIndex = 86
        Me.btnCopiaUtente.Text = "Copia ind.  su Denunc."
        Me.btnCopiaUtente.UseVisualStyleBackColor = True
        '
        'btnCopiaInstallatore
        '
        Me.btnCopiaInstallatore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopiaInstallatore.Location = New System.Drawing.Point(602, 210)
        Me.btnCopiaInstallatore.Name = "btnCopiaInstallatore"
        Me.btnCopiaInstallatore.Size = New System.Drawing.Size(143, 23)
        Me.btnCopiaInstallatore.TabIndex = 85
        Me.btnCopiaInstallatore.Text = "Copia su Denunciante"
        Me.btnCopiaInstallatore.UseVisualStyleBackColor = True
        '
        'ChkDellaDitta
        '
        Me.ChkDellaDitta.AutoSize = True
        Me.ChkDellaDitta.Location = New System.Drawing.Point(475, 507)
        Me.ChkDellaDitta.Name = "ChkDellaDitta"
        Me.ChkDellaDitta.Size = New System.Drawing.Size(154, 20)
        Me.ChkDellaDitta.TabIndex = 84
        Me.ChkDellaDitta.Text = "Aggiungi Della Ditta .."
        Me.ChkDellaDitta.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(656, 619)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(35, 16)
        Me.Label80.TabIndex = 83
        Me.Label80.Text = "CAP"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(656, 448)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(35, 16)
        Me.Label79.TabIndex = 82
        Me.Label79.Text = "CAP"
        '
        'ISPESL_sede
        '
        Me.ISPESL_sede.Location = New System.Drawing.Point(119, 12)
        Me.ISPESL_sede.Name = "ISPESL_sede"
        Me.ISPESL_sede.Size = New System.Drawing.Size(329, 22)
        Me.ISPESL_sede.TabIndex = 81
        '
        'ISPESL_indirizzo
        '
        Me.ISPESL_indirizzo.Location = New System.Drawing.Point(119, 48)
        Me.ISPESL_indirizzo.Name = "ISPESL_indirizzo"
        Me.ISPESL_indirizzo.Size = New System.Drawing.Size(329, 22)
        Me.ISPESL_indirizzo.TabIndex = 80
        '
        'ISPESL_CAP
        '
        Me.ISPESL_CAP.Location = New System.Drawing.Point(690, 51)
        Me.ISPESL_CAP.Name = "ISPESL_CAP"
        Me.ISPESL_CAP.Size = New System.Drawing.Size(55, 22)
        Me.ISPESL_CAP.TabIndex = 79
        Me.ISPESL_CAP.Tag = "INT"
        '
        'cmbSedi
        '
        Me.cmbSedi.FormattingEnabled = True
        Me.cmbSedi.Location = New System.Drawing.Point(466, 11)
        Me.cmbSedi.Name = "cmbSedi"
        Me.cmbSedi.Size = New System.Drawing.Size(172, 24)
        Me.cmbSedi.TabIndex = 77
        Me.cmbSedi.Text = "Cambia"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(-2, 155)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(762, 8)
        Me.Label33.TabIndex = 76
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(0, 484)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(762, 8)
        Me.Label29.TabIndex = 75
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(0, 335)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(762, 10)
        Me.Label15.TabIndex = 74
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(564, 619)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 16)
        Me.Label21.TabIndex = 73
        Me.Label21.Text = "Prov."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(564, 449)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 16)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "Prov."
        '
        'Denunciante_CAP
        '
        Me.Denunciante_CAP.Location = New System.Drawing.Point(690, 616)
        Me.Denunciante_CAP.Name = "Denunciante_CAP"
        Me.Denunciante_CAP.Size = New System.Drawing.Size(55, 22)
        Me.Denunciante_CAP.TabIndex = 71
        Me.Denunciante_CAP.Tag = "INT"
        '
        'Denunciante_Prov
        '
        Me.Denunciante_Prov.Location = New System.Drawing.Point(602, 616)
        Me.Denunciante_Prov.Name = "Denunciante_Prov"
        Me.Denunciante_Prov.Size = New System.Drawing.Size(36, 22)
        Me.Denunciante_Prov.TabIndex = 70
        '
        'Utente_CAP
        '
        Me.Utente_CAP.Location = New System.Drawing.Point(690, 445)
        Me.Utente_CAP.Name = "Utente_CAP"
        Me.Utente_CAP.Size = New System.Drawing.Size(55, 22)
        Me.Utente_CAP.TabIndex = 69
        Me.Utente_CAP.Tag = "INT"
        '
        'Utente_prov
        '
        Me.Utente_prov.Location = New System.Drawing.Point(602, 445)
        Me.Utente_prov.Name = "Utente_prov"
        Me.Utente_prov.Size = New System.Drawing.Size(36, 22)
        Me.Utente_prov.TabIndex = 68
        '
        'Ditta_CAP
        '
        Me.Ditta_CAP.Location = New System.Drawing.Point(690, 263)
        Me.Ditta_CAP.Name = "Ditta_CAP"
        Me.Ditta_CAP.Size = New System.Drawing.Size(55, 22)
        Me.Ditta_CAP.TabIndex = 67
        Me.Ditta_CAP.Tag = "INT"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(656, 264)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "CAP"
        '
        'Ditta_Prov
        '
        Me.Ditta_Prov.Location = New System.Drawing.Point(602, 263)
        Me.Ditta_Prov.Name = "Ditta_Prov"
        Me.Ditta_Prov.Size = New System.Drawing.Size(36, 22)
        Me.Ditta_Prov.TabIndex = 65
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(564, 265)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 16)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "Prov."
        '
        'Impianto_CAP
        '
        Me.Impianto_CAP.Location = New System.Drawing.Point(690, 122)
        Me.Impianto_CAP.Name = "Impianto_CAP"
        Me.Impianto_CAP.Size = New System.Drawing.Size(55, 22)
        Me.Impianto_CAP.TabIndex = 63
        Me.Impianto_CAP.Tag = "INT"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(656, 123)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 16)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "CAP"
        '
        'txtProt
        '
        Me.txtProt.Location = New System.Drawing.Point(625, 86)
        Me.txtProt.Name = "txtProt"
        Me.txtProt.Size = New System.Drawing.Size(120, 22)
        Me.txtProt.TabIndex = 61
        Me.txtProt.Tag = My.Resources.Resources.String1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(564, 89)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 16)
        Me.Label31.TabIndex = 60
        Me.Label31.Text = "Rif. INAIL"
        '
        'Denunciante_citta
        '
        Me.Denunciante_citta.Location = New System.Drawing.Point(119, 613)
        Me.Denunciante_citta.Name = "Denunciante_citta"
        Me.Denunciante_citta.Size = New System.Drawing.Size(329, 22)
        Me.Denunciante_citta.TabIndex = 57
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 616)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 16)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "Città"
        '
        'Denunciante_indirizzo
        '
        Me.Denunciante_indirizzo.Location = New System.Drawing.Point(119, 578)
        Me.Denunciante_indirizzo.Name = "Denunciante_indirizzo"
        Me.Denunciante_indirizzo.Size = New System.Drawing.Size(329, 22)
        Me.Denunciante_indirizzo.TabIndex = 53
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 581)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 16)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = "Indirizzo"
        '
        'Denunciante_nome
        '
        Me.Denunciante_nome.Location = New System.Drawing.Point(546, 539)
        Me.Denunciante_nome.Name = "Denunciante_nome"
        Me.Denunciante_nome.Size = New System.Drawing.Size(199, 22)
        Me.Denunciante_nome.TabIndex = 51
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(486, 542)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 16)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Nome"
        '
        'Denunciante_cognome
        '
        Me.Denunciante_cognome.Location = New System.Drawing.Point(119, 542)
        Me.Denunciante_cognome.Name = "Denunciante_cognome"
        Me.Denunciante_cognome.Size = New System.Drawing.Size(329, 22)
        Me.Denunciante_cognome.TabIndex = 49
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 545)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 16)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "Cognome"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(638, 505)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 16)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "DENUNCIANTE"
        '
        'Denunciante_qualifica
        '
        Me.Denunciante_qualifica.Location = New System.Drawing.Point(119, 505)
        Me.Denunciante_qualifica.Name = "Denunciante_qualifica"
        Me.Denunciante_qualifica.Size = New System.Drawing.Size(329, 22)
        Me.Denunciante_qualifica.TabIndex = 45
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 508)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 16)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "Qualifica"
        '
        'Utente_citta
        '
        Me.Utente_citta.Location = New System.Drawing.Point(119, 442)
        Me.Utente_citta.Name = "Utente_citta"
        Me.Utente_citta.Size = New System.Drawing.Size(329, 22)
        Me.Utente_citta.TabIndex = 41
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 445)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(34, 16)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Città"
        '
        'Utente_CFIVA
        '
        Me.Utente_CFIVA.Location = New System.Drawing.Point(602, 406)
        Me.Utente_CFIVA.Name = "Utente_CFIVA"
        Me.Utente_CFIVA.Size = New System.Drawing.Size(143, 22)
        Me.Utente_CFIVA.TabIndex = 39
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(543, 409)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 16)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "IVA/CF"
        '
        'Utente_indir
        '
        Me.Utente_indir.Location = New System.Drawing.Point(119, 406)
        Me.Utente_indir.Name = "Utente_indir"
        Me.Utente_indir.Size = New System.Drawing.Size(329, 22)
        Me.Utente_indir.TabIndex = 37
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 409)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Indirizzo"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(672, 353)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 16)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "UTENTE"
        '
        'Utente_resp
        '
        Me.Utente_resp.Location = New System.Drawing.Point(119, 371)
        Me.Utente_resp.Name = "Utente_resp"
        Me.Utente_resp.Size = New System.Drawing.Size(329, 22)
        Me.Utente_resp.TabIndex = 33
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 374)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(74, 16)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Ditta utente"
        '
        'Ditta_Titolare_nome
        '
        Me.Ditta_Titolare_nome.Location = New System.Drawing.Point(546, 299)
        Me.Ditta_Titolare_nome.Name = "Ditta_Titolare_nome"
        Me.Ditta_Titolare_nome.Size = New System.Drawing.Size(199, 22)
        Me.Ditta_Titolare_nome.TabIndex = 31
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(454, 302)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 16)
        Me.Label27.TabIndex = 30
        Me.Label27.Text = "Nome titolare"
        '
        'Ditta_cognome
        '
        Me.Ditta_cognome.Location = New System.Drawing.Point(119, 302)
        Me.Ditta_cognome.Name = "Ditta_cognome"
        Me.Ditta_cognome.Size = New System.Drawing.Size(329, 22)
        Me.Ditta_cognome.TabIndex = 29
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 305)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 16)
        Me.Label28.TabIndex = 28
        Me.Label28.Text = "Cognome titolare"
        '
        'Ditta_citta
        '
        Me.Ditta_citta.Location = New System.Drawing.Point(119, 264)
        Me.Ditta_citta.Name = "Ditta_citta"
        Me.Ditta_citta.Size = New System.Drawing.Size(329, 22)
        Me.Ditta_citta.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 267)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 16)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Città"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(672, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "INAIL"
        '
        'Ditta_indirizzo
        '
        Me.Ditta_indirizzo.Location = New System.Drawing.Point(119, 228)
        Me.Ditta_indirizzo.Name = "Ditta_indirizzo"
        Me.Ditta_indirizzo.Size = New System.Drawing.Size(329, 22)
        Me.Ditta_indirizzo.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 231)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Indirizzo Ditta"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(634, 191)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "INSTALLATORE"
        '
        'Ditta_nomeDitta
        '
        Me.Ditta_nomeDitta.Location = New System.Drawing.Point(119, 191)
        Me.Ditta_nomeDitta.Name = "Ditta_nomeDitta"
        Me.Ditta_nomeDitta.Size = New System.Drawing.Size(329, 22)
        Me.Ditta_nomeDitta.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 194)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Ditta"
        '
        'Impianto_Prov
        '
        Me.Impianto_Prov.Location = New System.Drawing.Point(602, 122)
        Me.Impianto_Prov.Name = "Impianto_Prov"
        Me.Impianto_Prov.Size = New System.Drawing.Size(36, 22)
        Me.Impianto_Prov.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(564, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Prov."
        '
        'Impianto_Citta
        '
        Me.Impianto_Citta.Location = New System.Drawing.Point(119, 119)
        Me.Impianto_Citta.Name = "Impianto_Citta"
        Me.Impianto_Citta.Size = New System.Drawing.Size(329, 22)
        Me.Impianto_Citta.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 122)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Città"
        '
        'Impianto_indirizzo
        '
        Me.Impianto_indirizzo.Location = New System.Drawing.Point(119, 83)
        Me.Impianto_indirizzo.Name = "Impianto_indirizzo"
        Me.Impianto_indirizzo.Size = New System.Drawing.Size(329, 22)
        Me.Impianto_indirizzo.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Indirizzo impianto"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Indir. dipartim."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(656, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "CAP"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dipartim. di"
        '
        'TabDatiImp
        '
        Me.TabDatiImp.BackColor = System.Drawing.Color.PaleGreen
        Me.TabDatiImp.Controls.Add(Me.lblFSMan)
        Me.TabDatiImp.Controls.Add(Me.Label56)
        Me.TabDatiImp.Controls.Add(Me.Label100)
        Me.TabDatiImp.Controls.Add(Me.TxtAppunti)
        Me.TabDatiImp.Controls.Add(Me.TxtPmin)
        Me.TabDatiImp.Controls.Add(Me.TxtHi3)
        Me.TabDatiImp.Controls.Add(Me.txtSovra)
        Me.TabDatiImp.Controls.Add(Me.GroupBox3)
        Me.TabDatiImp.Controls.Add(Me.Label96)
        Me.TabDatiImp.Controls.Add(Me.CheckRelazione)
        Me.TabDatiImp.Controls.Add(Me.GroupBox8)
        Me.TabDatiImp.Controls.Add(Me.CheckModulare)
        Me.TabDatiImp.Controls.Add(Me.CmbDest)
        Me.TabDatiImp.Controls.Add(Me.pnlGenA)
        Me.TabDatiImp.Controls.Add(Me.Label38)
        Me.TabDatiImp.Controls.Add(Me.TxtTmax)
        Me.TabDatiImp.Controls.Add(Me.Label37)
        Me.TabDatiImp.Controls.Add(Me.TxtHi)
        Me.TabDatiImp.Controls.Add(Me.Label36)
        Me.TabDatiImp.Controls.Add(Me.TxtAnno)
        Me.TabDatiImp.Controls.Add(Me.Label35)
        Me.TabDatiImp.Controls.Add(Me.Label34)
        Me.TabDatiImp.Controls.Add(Me.GroupBox1)
        Me.TabDatiImp.Controls.Add(Me.Label45)
        Me.TabDatiImp.Controls.Add(Me.Label72)
        Me.TabDatiImp.Controls.Add(Me.Label59)
        Me.TabDatiImp.Controls.Add(Me.CmbPrexV)
        Me.TabDatiImp.Location = New System.Drawing.Point(4, 25)
        Me.TabDatiImp.Name = "TabDatiImp"
        Me.TabDatiImp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDatiImp.Size = New System.Drawing.Size(768, 646)
        Me.TabDatiImp.TabIndex = 1
        Me.TabDatiImp.Text = "Dati impianto"
        '
        'lblFSMan
        '
        Me.lblFSMan.AutoSize = True
        Me.lblFSMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFSMan.Location = New System.Drawing.Point(430, 188)
        Me.lblFSMan.Name = "lblFSMan"
        Me.lblFSMan.Size = New System.Drawing.Size(45, 16)
        Me.lblFSMan.TabIndex = 83
        Me.lblFSMan.Text = "FSidr"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(248, 188)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(161, 16)
        Me.Label56.TabIndex = 82
        Me.Label56.Text = "Idrometro fondo scala bar"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(19, 418)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(278, 16)
        Me.Label100.TabIndex = 81
        Me.Label100.Text = "Appunti ad uso interno, non verranno stampati"
        '
        'TxtAppunti
        '
        Me.TxtAppunti.Location = New System.Drawing.Point(16, 444)
        Me.TxtAppunti.Name = "TxtAppunti"
        Me.TxtAppunti.Size = New System.Drawing.Size(733, 22)
        Me.TxtAppunti.TabIndex = 80
        '
        'TxtPmin
        '
        Me.TxtPmin.Location = New System.Drawing.Point(427, 150)
        Me.TxtPmin.Name = "TxtPmin"
        Me.TxtPmin.Size = New System.Drawing.Size(48, 22)
        Me.TxtPmin.TabIndex = 77
        Me.TxtPmin.Tag = "DEC"
        '
        'TxtHi3
        '
        Me.TxtHi3.Location = New System.Drawing.Point(703, 341)
        Me.TxtHi3.Name = "TxtHi3"
        Me.TxtHi3.Size = New System.Drawing.Size(47, 22)
        Me.TxtHi3.TabIndex = 21
        Me.TxtHi3.Tag = "DEC"
        '
        'txtSovra
        '
        Me.txtSovra.Location = New System.Drawing.Point(703, 303)
        Me.txtSovra.Name = "txtSovra"
        Me.txtSovra.Size = New System.Drawing.Size(47, 22)
        Me.txtSovra.TabIndex = 42
        Me.txtSovra.Tag = "INT"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBlkPompe)
        Me.GroupBox3.Controls.Add(Me.Check2Circ)
        Me.GroupBox3.Controls.Add(Me.CheckMono)
        Me.GroupBox3.Location = New System.Drawing.Point(264, 247)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(182, 116)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dichiarazioni"
        '
        'CheckBlkPompe
        '
        Me.CheckBlkPompe.AutoSize = True
        Me.CheckBlkPompe.Location = New System.Drawing.Point(6, 92)
        Me.CheckBlkPompe.Name = "CheckBlkPompe"
        Me.CheckBlkPompe.Size = New System.Drawing.Size(115, 20)
        Me.CheckBlkPompe.TabIndex = 3
        Me.CheckBlkPompe.Text = "Blocco pompe"
        Me.CheckBlkPompe.UseVisualStyleBackColor = True
        '
        'Check2Circ
        '
        Me.Check2Circ.AutoSize = True
        Me.Check2Circ.Location = New System.Drawing.Point(6, 57)
        Me.Check2Circ.Name = "Check2Circ"
        Me.Check2Circ.Size = New System.Drawing.Size(168, 20)
        Me.Check2Circ.TabIndex = 2
        Me.Check2Circ.Text = "Sicurezze su due circuiti"
        Me.Check2Circ.UseVisualStyleBackColor = True
        '
        'CheckMono
        '
        Me.CheckMono.AutoSize = True
        Me.CheckMono.Location = New System.Drawing.Point(6, 23)
        Me.CheckMono.Name = "CheckMono"
        Me.CheckMono.Size = New System.Drawing.Size(151, 20)
        Me.CheckMono.TabIndex = 1
        Me.CheckMono.Text = "Bruciatore monofase"
        Me.CheckMono.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(248, 150)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(163, 16)
        Me.Label96.TabIndex = 78
        Me.Label96.Text = "Tar. press. di minima (bar)"
        '
        'CheckRelazione
        '
        Me.CheckRelazione.AutoSize = True
        Me.CheckRelazione.Location = New System.Drawing.Point(30, 146)
        Me.CheckRelazione.Name = "CheckRelazione"
        Me.CheckRelazione.Size = New System.Drawing.Size(188, 20)
        Me.CheckRelazione.TabIndex = 45
        Me.CheckRelazione.Text = "Allegare Relazione tecnica"
        Me.CheckRelazione.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TxtBollVsicBar)
        Me.GroupBox8.Controls.Add(Me.Label97)
        Me.GroupBox8.Controls.Add(Me.TxtBollVsDN)
        Me.GroupBox8.Controls.Add(Me.Label95)
        Me.GroupBox8.Controls.Add(Me.TxtBollBar)
        Me.GroupBox8.Controls.Add(Me.Label81)
        Me.GroupBox8.Controls.Add(Me.TxtBollLt)
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Controls.Add(Me.CheckBoxRisc)
        Me.GroupBox8.Location = New System.Drawing.Point(557, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(193, 196)
        Me.GroupBox8.TabIndex = 44
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Utilizzo impianto"
        '
        'TxtBollVsicBar
        '
        Me.TxtBollVsicBar.Location = New System.Drawing.Point(126, 164)
        Me.TxtBollVsicBar.Name = "TxtBollVsicBar"
        Me.TxtBollVsicBar.Size = New System.Drawing.Size(61, 22)
        Me.TxtBollVsicBar.TabIndex = 10
        Me.TxtBollVsicBar.Tag = "INT"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(7, 167)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(92, 16)
        Me.Label97.TabIndex = 9
        Me.Label97.Text = "Boll. V.sic. bar"
        '
        'TxtBollVsDN
        '
        Me.TxtBollVsDN.Location = New System.Drawing.Point(126, 126)
        Me.TxtBollVsDN.Name = "TxtBollVsDN"
        Me.TxtBollVsDN.Size = New System.Drawing.Size(61, 22)
        Me.TxtBollVsDN.TabIndex = 8
        Me.TxtBollVsDN.Tag = "INT"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(7, 129)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(92, 16)
        Me.Label95.TabIndex = 7
        Me.Label95.Text = "Boll. V. sic DN"
        '
        'TxtBollBar
        '
        Me.TxtBollBar.Location = New System.Drawing.Point(126, 88)
        Me.TxtBollBar.Name = "TxtBollBar"
        Me.TxtBollBar.Size = New System.Drawing.Size(61, 22)
        Me.TxtBollBar.TabIndex = 6
        Me.TxtBollBar.Tag = "INT"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(7, 91)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(113, 16)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "Bollitore bollo bar"
        '
        'TxtBollLt
        '
        Me.TxtBollLt.Location = New System.Drawing.Point(126, 50)
        Me.TxtBollLt.Name = "TxtBollLt"
        Me.TxtBollLt.Size = New System.Drawing.Size(61, 22)
        Me.TxtBollLt.TabIndex = 4
        Me.TxtBollLt.Tag = "INT"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(7, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(67, 16)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Bollitore L"
        '
        'CheckBoxRisc
        '
        Me.CheckBoxRisc.AutoSize = True
        Me.CheckBoxRisc.Location = New System.Drawing.Point(9, 21)
        Me.CheckBoxRisc.Name = "CheckBoxRisc"
        Me.CheckBoxRisc.Size = New System.Drawing.Size(151, 20)
        Me.CheckBoxRisc.TabIndex = 1
        Me.CheckBoxRisc.Text = "Riscaldamento amb."
        Me.CheckBoxRisc.UseVisualStyleBackColor = True
        '
        'CheckModulare
        '
        Me.CheckModulare.AutoSize = True
        Me.CheckModulare.Location = New System.Drawing.Point(30, 170)
        Me.CheckModulare.Name = "CheckModulare"
        Me.CheckModulare.Size = New System.Drawing.Size(129, 20)
        Me.CheckModulare.TabIndex = 35
        Me.CheckModulare.Text = "Caldaie modulari"
        Me.CheckModulare.UseVisualStyleBackColor = True
        '
        'CmbDest
        '
        Me.CmbDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDest.FormattingEnabled = True
        Me.CmbDest.Items.AddRange(New Object() {"Abitazioni permanenti", "Abitazioni per vacanza", "Albergo", "Casa di cura", "Casa di riposo", "Caserma", "Collegio", "Impianto sportivo", "Luogo di culto", "Mostra, Museo", "Negozio, magazzino", "Ospedale", "Pubblico spettacolo", "Ristorante", "Scuola", "Stabilimento industriale", "Studio, ufficio privato", "Ufficio pubblico", "Altre non elencate"})
        Me.CmbDest.Location = New System.Drawing.Point(171, 8)
        Me.CmbDest.Name = "CmbDest"
        Me.CmbDest.Size = New System.Drawing.Size(193, 24)
        Me.CmbDest.TabIndex = 10
        '
        'pnlGenA
        '
        Me.pnlGenA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGenA.Controls.Add(Me.Label41)
        Me.pnlGenA.Controls.Add(Me.txtH2oAp)
        Me.pnlGenA.Controls.Add(Me.Label40)
        Me.pnlGenA.Controls.Add(Me.Label39)
        Me.pnlGenA.Controls.Add(Me.Label44)
        Me.pnlGenA.Location = New System.Drawing.Point(6, 472)
        Me.pnlGenA.Name = "pnlGenA"
        Me.pnlGenA.Size = New System.Drawing.Size(768, 270)
        Me.pnlGenA.TabIndex = 22
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(499, 115)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(163, 16)
        Me.Label41.TabIndex = 26
        Me.Label41.Text = "Capacità totale del vaso L"
        '
        'txtH2oAp
        '
        Me.txtH2oAp.Location = New System.Drawing.Point(703, 40)
        Me.txtH2oAp.Name = "txtH2oAp"
        Me.txtH2oAp.Size = New System.Drawing.Size(47, 22)
        Me.txtH2oAp.TabIndex = 40
        Me.txtH2oAp.Tag = "DEC"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(499, 79)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(154, 16)
        Me.Label40.TabIndex = 24
        Me.Label40.Text = "Capacità utile del vaso L"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(499, 46)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(130, 16)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = "Contenuto d'acqua L"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(44, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(115, 16)
        Me.Label44.TabIndex = 32
        Me.Label44.Text = "VASO APERTO"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(504, 344)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(187, 16)
        Me.Label38.TabIndex = 20
        Me.Label38.Text = "Metri da agg. all'altezza idrost."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(248, 121)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(132, 16)
        Me.Label37.TabIndex = 16
        Me.Label37.Text = "Temp.  max impianto"
        '
        'TxtHi
        '
        Me.TxtHi.Location = New System.Drawing.Point(395, 89)
        Me.TxtHi.Name = "TxtHi"
        Me.TxtHi.Size = New System.Drawing.Size(80, 22)
        Me.TxtHi.TabIndex = 15
        Me.TxtHi.Tag = "DEC"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(248, 92)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 16)
        Me.Label36.TabIndex = 14
        Me.Label36.Text = "Altezza idrostatica"
        '
        'TxtAnno
        '
        Me.TxtAnno.Location = New System.Drawing.Point(395, 56)
        Me.TxtAnno.Name = "TxtAnno"
        Me.TxtAnno.Size = New System.Drawing.Size(80, 22)
        Me.TxtAnno.TabIndex = 13
        Me.TxtAnno.Tag = "INT"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(248, 59)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(130, 16)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "Anno di installazione"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(28, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(121, 16)
        Me.Label34.TabIndex = 11
        Me.Label34.Text = "Destinazione locali"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Rbtn2)
        Me.GroupBox1.Controls.Add(Me.Rbtn1)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(197, 79)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Situazione impianto"
        '
        'Rbtn2
        '
        Me.Rbtn2.AutoSize = True
        Me.Rbtn2.Location = New System.Drawing.Point(18, 51)
        Me.Rbtn2.Name = "Rbtn2"
        Me.Rbtn2.Size = New System.Drawing.Size(81, 20)
        Me.Rbtn2.TabIndex = 1
        Me.Rbtn2.TabStop = True
        Me.Rbtn2.Tag = "1"
        Me.Rbtn2.Text = "Esistente"
        Me.Rbtn2.UseVisualStyleBackColor = True
        '
        'Rbtn1
        '
        Me.Rbtn1.AutoSize = True
        Me.Rbtn1.Location = New System.Drawing.Point(18, 23)
        Me.Rbtn1.Name = "Rbtn1"
        Me.Rbtn1.Size = New System.Drawing.Size(66, 20)
        Me.Rbtn1.TabIndex = 0
        Me.Rbtn1.TabStop = True
        Me.Rbtn1.Tag = "0"
        Me.Rbtn1.Text = "Nuovo"
        Me.Rbtn1.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(19, 228)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(132, 16)
        Me.Label45.TabIndex = 34
        Me.Label45.Text = "VASO CHIUSO"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(502, 270)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(191, 16)
        Me.Label72.TabIndex = 39
        Me.Label72.Text = "Taratura valvola/e di sicurezza"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(504, 306)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(189, 16)
        Me.Label59.TabIndex = 41
        Me.Label59.Text = "Sovrapressione %  di apertura"
        '
        'CmbPrexV
        '
        Me.CmbPrexV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrexV.FormattingEnabled = True
        Me.CmbPrexV.Items.AddRange(New Object() {"1", "1,5", "2", "2,25", "2,5", "2,7", "3", "3,5", "4", "4,5", "5", "5,4", "6", "7", "8"})
        Me.CmbPrexV.Location = New System.Drawing.Point(703, 261)
        Me.CmbPrexV.Name = "CmbPrexV"
        Me.CmbPrexV.Size = New System.Drawing.Size(47, 24)
        Me.CmbPrexV.TabIndex = 79
        '
        'TabCald
        '
        Me.TabCald.BackColor = System.Drawing.Color.Khaki
        Me.TabCald.Controls.Add(Me.Label83)
        Me.TabCald.Controls.Add(Me.Check3vieOK)
        Me.TabCald.Controls.Add(Me.Label98)
        Me.TabCald.Controls.Add(Me.GroupBox6)
        Me.TabCald.Controls.Add(Me.GroupPrePre)
        Me.TabCald.Controls.Add(Me.CmbCondividi)
        Me.TabCald.Controls.Add(Me.lblCondividi)
        Me.TabCald.Controls.Add(Me.PnlCldAperto)
        Me.TabCald.Controls.Add(Me.lblNcald)
        Me.TabCald.Controls.Add(Me.btnNext)
        Me.TabCald.Controls.Add(Me.BtnPrev)
        Me.TabCald.Controls.Add(Me.LblProbl)
        Me.TabCald.Controls.Add(Me.Cnt2)
        Me.TabCald.Controls.Add(Me.Label74)
        Me.TabCald.Controls.Add(Me.Cnt1)
        Me.TabCald.Controls.Add(Me.Label71)
        Me.TabCald.Controls.Add(Me.Label70)
        Me.TabCald.Controls.Add(Me.Label69)
        Me.TabCald.Controls.Add(Me.UpDowNmValv)
        Me.TabCald.Controls.Add(Me.TxtVasoL)
        Me.TabCald.Controls.Add(Me.Label66)
        Me.TabCald.Controls.Add(Me.txtMtsopraVaso)
        Me.TabCald.Controls.Add(Me.Label67)
        Me.TabCald.Controls.Add(Me.TxtH2o)
        Me.TabCald.Controls.Add(Me.Label68)
        Me.TabCald.Controls.Add(Me.Label63)
        Me.TabCald.Controls.Add(Me.Label64)
        Me.TabCald.Controls.Add(Me.Label65)
        Me.TabCald.Controls.Add(Me.TxtVasiBl)
        Me.TabCald.Controls.Add(Me.Label62)
        Me.TabCald.Controls.Add(Me.Label61)
        Me.TabCald.Controls.Add(Me.Label60)
        Me.TabCald.Controls.Add(Me.btnSolido)
        Me.TabCald.Controls.Add(Me.btnScaricoTermico)
        Me.TabCald.Controls.Add(Me.btnEliminaCaldaia)
        Me.TabCald.Controls.Add(Me.btnAggiungiUguale)
        Me.TabCald.Controls.Add(Me.btnAggCaldaia)
        Me.TabCald.Controls.Add(Me.TxtNota2)
        Me.TabCald.Controls.Add(Me.Label58)
        Me.TabCald.Controls.Add(Me.TxtNota1)
        Me.TabCald.Controls.Add(Me.Label57)
        Me.TabCald.Controls.Add(Me.ChkFlussostato)
        Me.TabCald.Controls.Add(Me.ChkTerm2)
        Me.TabCald.Controls.Add(Me.GroupBox7)
        Me.TabCald.Controls.Add(Me.GroupTipoVaso)
        Me.TabCald.Controls.Add(Me.TxtBolloCld)
        Me.TabCald.Controls.Add(Me.Label55)
        Me.TabCald.Controls.Add(Me.CmbTipoCald)
        Me.TabCald.Controls.Add(Me.Label54)
        Me.TabCald.Controls.Add(Me.TxtKWResi)
        Me.TabCald.Controls.Add(Me.TxtKWfoc)
        Me.TabCald.Controls.Add(Me.Label52)
        Me.TabCald.Controls.Add(Me.Label53)
        Me.TabCald.Controls.Add(Me.TxtMatricola)
        Me.TabCald.Controls.Add(Me.TxtCostruttore)
        Me.TabCald.Controls.Add(Me.Label48)
        Me.TabCald.Controls.Add(Me.Label47)
        Me.TabCald.Controls.Add(Me.CmbComb)
        Me.TabCald.Controls.Add(Me.Label46)
        Me.TabCald.Controls.Add(Me.Label82)
        Me.TabCald.Controls.Add(Me.lblPressV)
        Me.TabCald.Controls.Add(Me.lbPrecarica)
        Me.TabCald.Controls.Add(Me.txtNumCirc)
        Me.TabCald.Controls.Add(Me.Label85)
        Me.TabCald.Controls.Add(Me.CmbDnVsic)
        Me.TabCald.Controls.Add(Me.Qvlvkg)
        Me.TabCald.Location = New System.Drawing.Point(4, 25)
        Me.TabCald.Name = "TabCald"
        Me.TabCald.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCald.Size = New System.Drawing.Size(768, 646)
        Me.TabCald.TabIndex = 2
        Me.TabCald.Text = "Caldaie"
        '
        'Check3vieOK
        '
        Me.Check3vieOK.AutoSize = True
        Me.Check3vieOK.Location = New System.Drawing.Point(563, 259)
        Me.Check3vieOK.Name = "Check3vieOK"
        Me.Check3vieOK.Size = New System.Drawing.Size(201, 20)
        Me.Check3vieOK.TabIndex = 78
        Me.Check3vieOK.Text = "Valv. tre vie su tubaz. al  vaso"
        Me.Check3vieOK.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Red
        Me.Label98.Location = New System.Drawing.Point(559, 162)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(2, 8)
        Me.Label98.TabIndex = 77
        Me.Label98.Text = "Label98"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckSistPrimario)
        Me.GroupBox6.Controls.Add(Me.CheckIntPrimario)
        Me.GroupBox6.Controls.Add(Me.CheckIntComb)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 284)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(232, 97)
        Me.GroupBox6.TabIndex = 75
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Sicurezza temperatura"
        '
        'CheckSistPrimario
        '
        Me.CheckSistPrimario.AutoSize = True
        Me.CheckSistPrimario.Location = New System.Drawing.Point(14, 69)
        Me.CheckSistPrimario.Name = "CheckSistPrimario"
        Me.CheckSistPrimario.Size = New System.Drawing.Size(204, 20)
        Me.CheckSistPrimario.TabIndex = 6
        Me.CheckSistPrimario.Text = "Sistema. interc. fluido primario"
        Me.CheckSistPrimario.UseVisualStyleBackColor = True
        '
        'CheckIntPrimario
        '
        Me.CheckIntPrimario.AutoSize = True
        Me.CheckIntPrimario.Location = New System.Drawing.Point(14, 44)
        Me.CheckIntPrimario.Name = "CheckIntPrimario"
        Me.CheckIntPrimario.Size = New System.Drawing.Size(182, 20)
        Me.CheckIntPrimario.TabIndex = 5
        Me.CheckIntPrimario.Text = "Valv. interc. fluido primario"
        Me.CheckIntPrimario.UseVisualStyleBackColor = True
        '
        'CheckIntComb
        '
        Me.CheckIntComb.AutoSize = True
        Me.CheckIntComb.Location = New System.Drawing.Point(14, 18)
        Me.CheckIntComb.Name = "CheckIntComb"
        Me.CheckIntComb.Size = New System.Drawing.Size(192, 20)
        Me.CheckIntComb.TabIndex = 4
        Me.CheckIntComb.Text = "Intercettazione combustibile"
        Me.CheckIntComb.UseVisualStyleBackColor = True
        '
        'GroupPrePre
        '
        Me.GroupPrePre.Controls.Add(Me.txtVolPrePre)
        Me.GroupPrePre.Controls.Add(Me.Label73)
        Me.GroupPrePre.Location = New System.Drawing.Point(551, 432)
        Me.GroupPrePre.Name = "GroupPrePre"
        Me.GroupPrePre.Size = New System.Drawing.Size(199, 55)
        Me.GroupPrePre.TabIndex = 73
        Me.GroupPrePre.TabStop = False
        Me.GroupPrePre.Text = "Dati pre-pressurizzato"
        '
        'txtVolPrePre
        '
        Me.txtVolPrePre.Location = New System.Drawing.Point(136, 20)
        Me.txtVolPrePre.Name = "txtVolPrePre"
        Me.txtVolPrePre.Size = New System.Drawing.Size(50, 22)
        Me.txtVolPrePre.TabIndex = 1
        Me.txtVolPrePre.Tag = "INT"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(6, 23)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(117, 16)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "Cap. geometrica L"
        '
        'CmbCondividi
        '
        Me.CmbCondividi.FormattingEnabled = True
        Me.CmbCondividi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CmbCondividi.Items.AddRange(New Object() {"Non condividere"})
        Me.CmbCondividi.Location = New System.Drawing.Point(244, 215)
        Me.CmbCondividi.Name = "CmbCondividi"
        Me.CmbCondividi.Size = New System.Drawing.Size(302, 24)
        Me.CmbCondividi.TabIndex = 72
        '
        'lblCondividi
        '
        Me.lblCondividi.AutoSize = True
        Me.lblCondividi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondividi.Location = New System.Drawing.Point(6, 218)
        Me.lblCondividi.Name = "lblCondividi"
        Me.lblCondividi.Size = New System.Drawing.Size(269, 16)
        Me.lblCondividi.TabIndex = 71
        Me.lblCondividi.Text = "Sistema di espansione in comune con"
        '
        'PnlCldAperto
        '
        Me.PnlCldAperto.Controls.Add(Me.lblContVA)
        Me.PnlCldAperto.Controls.Add(Me.Label84)
        Me.PnlCldAperto.Location = New System.Drawing.Point(410, 538)
        Me.PnlCldAperto.Name = "PnlCldAperto"
        Me.PnlCldAperto.Size = New System.Drawing.Size(769, 405)
        Me.PnlCldAperto.TabIndex = 68
        '
        'lblContVA
        '
        Me.lblContVA.BackColor = System.Drawing.Color.Yellow
        Me.lblContVA.Location = New System.Drawing.Point(289, 94)
        Me.lblContVA.Name = "lblContVA"
        Me.lblContVA.Size = New System.Drawing.Size(367, 74)
        Me.lblContVA.TabIndex = 65
        Me.lblContVA.Text = "lblContVA"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(3, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(115, 16)
        Me.Label84.TabIndex = 67
        Me.Label84.Text = "VASO APERTO"
        '
        'lblNcald
        '
        Me.lblNcald.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNcald.ForeColor = System.Drawing.Color.Blue
        Me.lblNcald.Location = New System.Drawing.Point(439, 24)
        Me.lblNcald.Name = "lblNcald"
        Me.lblNcald.Size = New System.Drawing.Size(45, 35)
        Me.lblNcald.TabIndex = 67
        Me.lblNcald.Text = "1"
        Me.lblNcald.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(490, 24)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(47, 35)
        Me.btnNext.TabIndex = 66
        Me.btnNext.Text = ">>"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'BtnPrev
        '
        Me.BtnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrev.Location = New System.Drawing.Point(392, 24)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.Size = New System.Drawing.Size(41, 33)
        Me.BtnPrev.TabIndex = 65
        Me.BtnPrev.Text = "<<"
        Me.BtnPrev.UseVisualStyleBackColor = True
        '
        'LblProbl
        '
        Me.LblProbl.BackColor = System.Drawing.Color.Yellow
        Me.LblProbl.Location = New System.Drawing.Point(370, 514)
        Me.LblProbl.Name = "LblProbl"
        Me.LblProbl.Size = New System.Drawing.Size(367, 119)
        Me.LblProbl.TabIndex = 64
        Me.LblProbl.Text = "LblProbl"
        '
        'Cnt2
        '
        Me.Cnt2.AutoSize = True
        Me.Cnt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cnt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cnt2.Location = New System.Drawing.Point(260, 617)
        Me.Cnt2.Name = "Cnt2"
        Me.Cnt2.Size = New System.Drawing.Size(38, 16)
        Me.Cnt2.TabIndex = 59
        Me.Cnt2.Text = "Cnt2"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(14, 617)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(243, 16)
        Me.Label74.TabIndex = 58
        Me.Label74.Text = "Vaso calcolato dal contenuto d'acqua L"
        '
        'Cnt1
        '
        Me.Cnt1.AutoSize = True
        Me.Cnt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cnt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cnt1.Location = New System.Drawing.Point(259, 590)
        Me.Cnt1.Name = "Cnt1"
        Me.Cnt1.Size = New System.Drawing.Size(38, 16)
        Me.Cnt1.TabIndex = 57
        Me.Cnt1.Text = "Cnt1"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(13, 590)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(243, 16)
        Me.Label71.TabIndex = 56
        Me.Label71.Text = "Contenuto d'acqua calcolato dal vaso L"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(295, 561)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(72, 16)
        Me.Label70.TabIndex = 55
        Me.Label70.Text = "Problemi >"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(19, 561)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(56, 16)
        Me.Label69.TabIndex = 54
        Me.Label69.Text = "Controlli"
        '
        'UpDowNmValv
        '
        Me.UpDowNmValv.Location = New System.Drawing.Point(685, 326)
        Me.UpDowNmValv.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.UpDowNmValv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDowNmValv.Name = "UpDowNmValv"
        Me.UpDowNmValv.Size = New System.Drawing.Size(48, 22)
        Me.UpDowNmValv.TabIndex = 53
        Me.UpDowNmValv.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TxtVasoL
        '
        Me.TxtVasoL.Location = New System.Drawing.Point(161, 429)
        Me.TxtVasoL.Name = "TxtVasoL"
        Me.TxtVasoL.Size = New System.Drawing.Size(47, 22)
        Me.TxtVasoL.TabIndex = 52
        Me.TxtVasoL.Tag = "INT"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 432)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(105, 16)
        Me.Label66.TabIndex = 51
        Me.Label66.Text = "Capacità vaso L"
        '
        'txtMtsopraVaso
        '
        Me.txtMtsopraVaso.Location = New System.Drawing.Point(161, 454)
        Me.txtMtsopraVaso.Name = "txtMtsopraVaso"
        Me.txtMtsopraVaso.Size = New System.Drawing.Size(47, 22)
        Me.txtMtsopraVaso.TabIndex = 50
        Me.txtMtsopraVaso.Tag = "DEC"
        Me.txtMtsopraVaso.Text = "??"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(11, 457)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(117, 16)
        Me.Label67.TabIndex = 49
        Me.Label67.Text = "Metri sopra il vaso"
        '
        'TxtH2o
        '
        Me.TxtH2o.Location = New System.Drawing.Point(161, 401)
        Me.TxtH2o.Name = "TxtH2o"
        Me.TxtH2o.Size = New System.Drawing.Size(47, 22)
        Me.TxtH2o.TabIndex = 48
        Me.TxtH2o.Tag = "INT"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 404)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(82, 16)
        Me.Label68.TabIndex = 47
        Me.Label68.Text = "Litri impianto"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(502, 329)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(176, 16)
        Me.Label63.TabIndex = 45
        Me.Label63.Text = "Numero valvole di sicurezza"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(502, 362)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(177, 16)
        Me.Label64.TabIndex = 43
        Me.Label64.Text = "Portata valvola di sic. in kg/h"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(501, 302)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(98, 16)
        Me.Label65.TabIndex = 41
        Me.Label65.Text = "DN valvola sic."
        '
        'TxtVasiBl
        '
        Me.TxtVasiBl.Location = New System.Drawing.Point(161, 482)
        Me.TxtVasiBl.Name = "TxtVasiBl"
        Me.TxtVasiBl.Size = New System.Drawing.Size(47, 22)
        Me.TxtVasiBl.TabIndex = 40
        Me.TxtVasiBl.Tag = "DEC"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(13, 485)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(67, 16)
        Me.Label62.TabIndex = 39
        Me.Label62.Text = "Bollo vasi"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(11, 538)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(94, 16)
        Me.Label61.TabIndex = 37
        Me.Label61.Text = "Precarica vasi"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(11, 514)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(127, 16)
        Me.Label60.TabIndex = 35
        Me.Label60.Text = "Valvola di sicurezza"
        '
        'btnSolido
        '
        Me.btnSolido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSolido.Location = New System.Drawing.Point(563, 49)
        Me.btnSolido.Name = "btnSolido"
        Me.btnSolido.Size = New System.Drawing.Size(192, 19)
        Me.btnSolido.TabIndex = 33
        Me.btnSolido.Text = "Dettagli combustibile solido"
        Me.btnSolido.UseVisualStyleBackColor = True
        '
        'btnScaricoTermico
        '
        Me.btnScaricoTermico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScaricoTermico.Location = New System.Drawing.Point(562, 24)
        Me.btnScaricoTermico.Name = "btnScaricoTermico"
        Me.btnScaricoTermico.Size = New System.Drawing.Size(192, 19)
        Me.btnScaricoTermico.TabIndex = 32
        Me.btnScaricoTermico.Text = "Dati della valvola di scarico termico"
        Me.btnScaricoTermico.UseVisualStyleBackColor = True
        '
        'btnEliminaCaldaia
        '
        Me.btnEliminaCaldaia.BackColor = System.Drawing.SystemColors.Control
        Me.btnEliminaCaldaia.Location = New System.Drawing.Point(237, 9)
        Me.btnEliminaCaldaia.Name = "btnEliminaCaldaia"
        Me.btnEliminaCaldaia.Size = New System.Drawing.Size(108, 67)
        Me.btnEliminaCaldaia.TabIndex = 30
        Me.btnEliminaCaldaia.Text = "Elimina questa caldaia"
        Me.btnEliminaCaldaia.UseVisualStyleBackColor = True
        '
        'btnAggiungiUguale
        '
        Me.btnAggiungiUguale.BackColor = System.Drawing.Color.White
        Me.btnAggiungiUguale.Location = New System.Drawing.Point(123, 9)
        Me.btnAggiungiUguale.Name = "btnAggiungiUguale"
        Me.btnAggiungiUguale.Size = New System.Drawing.Size(108, 67)
        Me.btnAggiungiUguale.TabIndex = 29
        Me.btnAggiungiUguale.Text = "Aggiungi una caldaia uguale a questa"
        Me.btnAggiungiUguale.UseVisualStyleBackColor = True
        '
        'btnAggCaldaia
        '
        Me.btnAggCaldaia.BackColor = System.Drawing.SystemColors.Control
        Me.btnAggCaldaia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAggCaldaia.FlatAppearance.BorderSize = 2
        Me.btnAggCaldaia.Location = New System.Drawing.Point(9, 9)
        Me.btnAggCaldaia.Name = "btnAggCaldaia"
        Me.btnAggCaldaia.Size = New System.Drawing.Size(108, 67)
        Me.btnAggCaldaia.TabIndex = 28
        Me.btnAggCaldaia.Text = "Aggiungi una caldaia"
        Me.btnAggCaldaia.UseVisualStyleBackColor = False
        '
        'TxtNota2
        '
        Me.TxtNota2.Location = New System.Drawing.Point(410, 181)
        Me.TxtNota2.Name = "TxtNota2"
        Me.TxtNota2.Size = New System.Drawing.Size(203, 22)
        Me.TxtNota2.TabIndex = 27
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(333, 184)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(70, 16)
        Me.Label58.TabIndex = 26
        Me.Label58.Text = "Nota 2 RR"
        '
        'TxtNota1
        '
        Me.TxtNota1.Location = New System.Drawing.Point(90, 181)
        Me.TxtNota1.Name = "TxtNota1"
        Me.TxtNota1.Size = New System.Drawing.Size(208, 22)
        Me.TxtNota1.TabIndex = 25
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(5, 184)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 16)
        Me.Label57.TabIndex = 24
        Me.Label57.Text = "Nota 1 RR"
        '
        'ChkFlussostato
        '
        Me.ChkFlussostato.AutoSize = True
        Me.ChkFlussostato.Location = New System.Drawing.Point(563, 237)
        Me.ChkFlussostato.Name = "ChkFlussostato"
        Me.ChkFlussostato.Size = New System.Drawing.Size(96, 20)
        Me.ChkFlussostato.TabIndex = 23
        Me.ChkFlussostato.Text = "Flussostato"
        Me.ChkFlussostato.UseVisualStyleBackColor = True
        '
        'ChkTerm2
        '
        Me.ChkTerm2.AutoSize = True
        Me.ChkTerm2.Location = New System.Drawing.Point(563, 217)
        Me.ChkTerm2.Name = "ChkTerm2"
        Me.ChkTerm2.Size = New System.Drawing.Size(158, 20)
        Me.ChkTerm2.TabIndex = 22
        Me.ChkTerm2.Text = "Secondo term. blocco"
        Me.ChkTerm2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RbtVs3)
        Me.GroupBox7.Controls.Add(Me.RbtVs2)
        Me.GroupBox7.Controls.Add(Me.RbtVs1)
        Me.GroupBox7.Location = New System.Drawing.Point(296, 284)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(162, 97)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Tipo di valvola"
        '
        'RbtVs3
        '
        Me.RbtVs3.AutoSize = True
        Me.RbtVs3.Location = New System.Drawing.Point(18, 69)
        Me.RbtVs3.Name = "RbtVs3"
        Me.RbtVs3.Size = New System.Drawing.Size(81, 20)
        Me.RbtVs3.TabIndex = 2
        Me.RbtVs3.TabStop = True
        Me.RbtVs3.Tag = "5"
        Me.RbtVs3.Text = "Ordinaria"
        Me.RbtVs3.UseVisualStyleBackColor = True
        '
        'RbtVs2
        '
        Me.RbtVs2.AutoSize = True
        Me.RbtVs2.Location = New System.Drawing.Point(18, 46)
        Me.RbtVs2.Name = "RbtVs2"
        Me.RbtVs2.Size = New System.Drawing.Size(90, 20)
        Me.RbtVs2.TabIndex = 1
        Me.RbtVs2.TabStop = True
        Me.RbtVs2.Tag = "4"
        Me.RbtVs2.Text = "Controllata"
        Me.RbtVs2.UseVisualStyleBackColor = True
        '
        'RbtVs1
        '
        Me.RbtVs1.AutoSize = True
        Me.RbtVs1.Location = New System.Drawing.Point(18, 23)
        Me.RbtVs1.Name = "RbtVs1"
        Me.RbtVs1.Size = New System.Drawing.Size(89, 20)
        Me.RbtVs1.TabIndex = 0
        Me.RbtVs1.TabStop = True
        Me.RbtVs1.Tag = "3"
        Me.RbtVs1.Text = "Qualificata"
        Me.RbtVs1.UseVisualStyleBackColor = True
        '
        'GroupTipoVaso
        '
        Me.GroupTipoVaso.Controls.Add(Me.RbtV2)
        Me.GroupTipoVaso.Controls.Add(Me.RbtV3)
        Me.GroupTipoVaso.Controls.Add(Me.RbtV1)
        Me.GroupTipoVaso.Location = New System.Drawing.Point(296, 402)
        Me.GroupTipoVaso.Name = "GroupTipoVaso"
        Me.GroupTipoVaso.Size = New System.Drawing.Size(162, 97)
        Me.GroupTipoVaso.TabIndex = 20
        Me.GroupTipoVaso.TabStop = False
        Me.GroupTipoVaso.Text = "Tipo di vaso"
        '
        'RbtV2
        '
        Me.RbtV2.AutoSize = True
        Me.RbtV2.Location = New System.Drawing.Point(18, 46)
        Me.RbtV2.Name = "RbtV2"
        Me.RbtV2.Size = New System.Drawing.Size(132, 20)
        Me.RbtV2.TabIndex = 3
        Me.RbtV2.TabStop = True
        Me.RbtV2.Tag = "1"
        Me.RbtV2.Text = "Autopressurizzato"
        Me.RbtV2.UseVisualStyleBackColor = True
        '
        'RbtV3
        '
        Me.RbtV3.AutoSize = True
        Me.RbtV3.Location = New System.Drawing.Point(18, 69)
        Me.RbtV3.Name = "RbtV3"
        Me.RbtV3.Size = New System.Drawing.Size(130, 20)
        Me.RbtV3.TabIndex = 2
        Me.RbtV3.TabStop = True
        Me.RbtV3.Tag = "0"
        Me.RbtV3.Text = "Pre-pressurizzato"
        Me.RbtV3.UseVisualStyleBackColor = True
        '
        'RbtV1
        '
        Me.RbtV1.AutoSize = True
        Me.RbtV1.Location = New System.Drawing.Point(18, 23)
        Me.RbtV1.Name = "RbtV1"
        Me.RbtV1.Size = New System.Drawing.Size(102, 20)
        Me.RbtV1.TabIndex = 0
        Me.RbtV1.TabStop = True
        Me.RbtV1.Tag = "2"
        Me.RbtV1.Text = "A diaframma"
        Me.RbtV1.UseVisualStyleBackColor = True
        '
        'TxtBolloCld
        '
        Me.TxtBolloCld.Location = New System.Drawing.Point(708, 135)
        Me.TxtBolloCld.Name = "TxtBolloCld"
        Me.TxtBolloCld.Size = New System.Drawing.Size(47, 22)
        Me.TxtBolloCld.TabIndex = 14
        Me.TxtBolloCld.Tag = "DEC"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(640, 138)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(62, 16)
        Me.Label55.TabIndex = 13
        Me.Label55.Text = "Bollo bar"
        '
        'CmbTipoCald
        '
        Me.CmbTipoCald.FormattingEnabled = True
        Me.CmbTipoCald.Items.AddRange(New Object() {"Ad elementi di ghisa", "A tubi da d'acqua/fumo", "Scambiatore", "A condensazione", "Altri tipi"})
        Me.CmbTipoCald.Location = New System.Drawing.Point(324, 96)
        Me.CmbTipoCald.Name = "CmbTipoCald"
        Me.CmbTipoCald.Size = New System.Drawing.Size(155, 24)
        Me.CmbTipoCald.TabIndex = 12
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(234, 99)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(84, 16)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "Tipo caldaia"
        '
        'TxtKWResi
        '
        Me.TxtKWResi.Location = New System.Drawing.Point(708, 99)
        Me.TxtKWResi.Name = "TxtKWResi"
        Me.TxtKWResi.Size = New System.Drawing.Size(47, 22)
        Me.TxtKWResi.TabIndex = 10
        Me.TxtKWResi.Tag = "DEC"
        '
        'TxtKWfoc
        '
        Me.TxtKWfoc.Location = New System.Drawing.Point(566, 98)
        Me.TxtKWfoc.Name = "TxtKWfoc"
        Me.TxtKWfoc.Size = New System.Drawing.Size(47, 22)
        Me.TxtKWfoc.TabIndex = 9
        Me.TxtKWfoc.Tag = "DEC"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(645, 102)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 16)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "kW resi"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(485, 101)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(80, 16)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "kW focolare"
        '
        'TxtMatricola
        '
        Me.TxtMatricola.Location = New System.Drawing.Point(410, 138)
        Me.TxtMatricola.Name = "TxtMatricola"
        Me.TxtMatricola.Size = New System.Drawing.Size(203, 22)
        Me.TxtMatricola.TabIndex = 6
        '
        'TxtCostruttore
        '
        Me.TxtCostruttore.Location = New System.Drawing.Point(90, 135)
        Me.TxtCostruttore.Name = "TxtCostruttore"
        Me.TxtCostruttore.Size = New System.Drawing.Size(208, 22)
        Me.TxtCostruttore.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(311, 141)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(93, 16)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "N. di matricola"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 138)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(72, 16)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "Costruttore"
        '
        'CmbComb
        '
        Me.CmbComb.FormattingEnabled = True
        Me.CmbComb.Items.AddRange(New Object() {"Fluido solare", "Olio combustibile", "Gasolio", "Metano", "Acqua surriscaldata", "G.P.L.", "Vapore", "Altro tipo"})
        Me.CmbComb.Location = New System.Drawing.Point(90, 98)
        Me.CmbComb.Name = "CmbComb"
        Me.CmbComb.Size = New System.Drawing.Size(138, 24)
        Me.CmbComb.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(3, 101)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(86, 16)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Combustibile"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(6, 259)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(110, 16)
        Me.Label82.TabIndex = 66
        Me.Label82.Text = "VASO CHIUSO"
        '
        'lblPressV
        '
        Me.lblPressV.AutoSize = True
        Me.lblPressV.Location = New System.Drawing.Point(196, 514)
        Me.lblPressV.Name = "lblPressV"
        Me.lblPressV.Size = New System.Drawing.Size(56, 16)
        Me.lblPressV.TabIndex = 69
        Me.lblPressV.Text = "Label73"
        '
        'lbPrecarica
        '
        Me.lbPrecarica.AutoSize = True
        Me.lbPrecarica.Location = New System.Drawing.Point(196, 538)
        Me.lbPrecarica.Name = "lbPrecarica"
        Me.lbPrecarica.Size = New System.Drawing.Size(56, 16)
        Me.lbPrecarica.TabIndex = 70
        Me.lbPrecarica.Text = "Label73"
        '
        'txtNumCirc
        '
        Me.txtNumCirc.Location = New System.Drawing.Point(685, 402)
        Me.txtNumCirc.Name = "txtNumCirc"
        Me.txtNumCirc.Size = New System.Drawing.Size(51, 22)
        Me.txtNumCirc.TabIndex = 70
        Me.txtNumCirc.Tag = "INT"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(569, 405)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(110, 16)
        Me.Label85.TabIndex = 69
        Me.Label85.Text = "Numero di circuiti"
        '
        'CmbDnVsic
        '
        Me.CmbDnVsic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDnVsic.FormattingEnabled = True
        Me.CmbDnVsic.Items.AddRange(New Object() {"15", "20", "25", "32"})
        Me.CmbDnVsic.Location = New System.Drawing.Point(685, 299)
        Me.CmbDnVsic.Name = "CmbDnVsic"
        Me.CmbDnVsic.Size = New System.Drawing.Size(47, 24)
        Me.CmbDnVsic.TabIndex = 74
        '
        'Qvlvkg
        '
        Me.Qvlvkg.AutoSize = True
        Me.Qvlvkg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qvlvkg.Location = New System.Drawing.Point(681, 362)
        Me.Qvlvkg.Name = "Qvlvkg"
        Me.Qvlvkg.Size = New System.Drawing.Size(63, 16)
        Me.Qvlvkg.TabIndex = 76
        Me.Qvlvkg.Text = "Label43"
        '
        'TabCirc
        '
        Me.TabCirc.BackColor = System.Drawing.Color.Aquamarine
        Me.TabCirc.Controls.Add(Me.lblMemoCirc)
        Me.TabCirc.Controls.Add(Me.BtnUguali)
        Me.TabCirc.Controls.Add(Me.Label91)
        Me.TabCirc.Controls.Add(Me.Label90)
        Me.TabCirc.Controls.Add(Me.C6x)
        Me.TabCirc.Controls.Add(Me.C6g)
        Me.TabCirc.Controls.Add(Me.C6f)
        Me.TabCirc.Controls.Add(Me.C6e)
        Me.TabCirc.Controls.Add(Me.C6d)
        Me.TabCirc.Controls.Add(Me.C6c)
        Me.TabCirc.Controls.Add(Me.C6b)
        Me.TabCirc.Controls.Add(Me.C6a)
        Me.TabCirc.Controls.Add(Me.C5x)
        Me.TabCirc.Controls.Add(Me.C5g)
        Me.TabCirc.Controls.Add(Me.C5f)
        Me.TabCirc.Controls.Add(Me.C5e)
        Me.TabCirc.Controls.Add(Me.C5d)
        Me.TabCirc.Controls.Add(Me.C5c)
        Me.TabCirc.Controls.Add(Me.C5b)
        Me.TabCirc.Controls.Add(Me.C5a)
        Me.TabCirc.Controls.Add(Me.C4x)
        Me.TabCirc.Controls.Add(Me.C4g)
        Me.TabCirc.Controls.Add(Me.C4f)
        Me.TabCirc.Controls.Add(Me.C4e)
        Me.TabCirc.Controls.Add(Me.C4d)
        Me.TabCirc.Controls.Add(Me.C4c)
        Me.TabCirc.Controls.Add(Me.C4b)
        Me.TabCirc.Controls.Add(Me.C4a)
        Me.TabCirc.Controls.Add(Me.C3x)
        Me.TabCirc.Controls.Add(Me.C3g)
        Me.TabCirc.Controls.Add(Me.C3f)
        Me.TabCirc.Controls.Add(Me.C3e)
        Me.TabCirc.Controls.Add(Me.C3d)
        Me.TabCirc.Controls.Add(Me.C3c)
        Me.TabCirc.Controls.Add(Me.C3b)
        Me.TabCirc.Controls.Add(Me.C3a)
        Me.TabCirc.Controls.Add(Me.C2x)
        Me.TabCirc.Controls.Add(Me.C2g)
        Me.TabCirc.Controls.Add(Me.C2f)
        Me.TabCirc.Controls.Add(Me.C2e)
        Me.TabCirc.Controls.Add(Me.C2d)
        Me.TabCirc.Controls.Add(Me.C2c)
        Me.TabCirc.Controls.Add(Me.C2b)
        Me.TabCirc.Controls.Add(Me.C2a)
        Me.TabCirc.Controls.Add(Me.C1x)
        Me.TabCirc.Controls.Add(Me.C1g)
        Me.TabCirc.Controls.Add(Me.C1f)
        Me.TabCirc.Controls.Add(Me.C1e)
        Me.TabCirc.Controls.Add(Me.C1d)
        Me.TabCirc.Controls.Add(Me.C1c)
        Me.TabCirc.Controls.Add(Me.C1b)
        Me.TabCirc.Controls.Add(Me.C1a)
        Me.TabCirc.Controls.Add(Me.Label89)
        Me.TabCirc.Controls.Add(Me.Label88)
        Me.TabCirc.Controls.Add(Me.Label87)
        Me.TabCirc.Controls.Add(Me.Label86)
        Me.TabCirc.Controls.Add(Me.Label78)
        Me.TabCirc.Controls.Add(Me.Label77)
        Me.TabCirc.Controls.Add(Me.Label76)
        Me.TabCirc.Controls.Add(Me.Label75)
        Me.TabCirc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabCirc.Location = New System.Drawing.Point(4, 25)
        Me.TabCirc.Name = "TabCirc"
        Me.TabCirc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCirc.Size = New System.Drawing.Size(768, 646)
        Me.TabCirc.TabIndex = 3
        Me.TabCirc.Text = "Circuiti"
        '
        'lblMemoCirc
        '
        Me.lblMemoCirc.Location = New System.Drawing.Point(26, 11)
        Me.lblMemoCirc.Name = "lblMemoCirc"
        Me.lblMemoCirc.Size = New System.Drawing.Size(213, 61)
        Me.lblMemoCirc.TabIndex = 59
        Me.lblMemoCirc.Text = "Con vaso chiuso, questa tabella può essere utilizzata solo come promemoria"
        '
        'BtnUguali
        '
        Me.BtnUguali.BackColor = System.Drawing.Color.Silver
        Me.BtnUguali.Location = New System.Drawing.Point(674, 24)
        Me.BtnUguali.Name = "BtnUguali"
        Me.BtnUguali.Size = New System.Drawing.Size(82, 25)
        Me.BtnUguali.TabIndex = 58
        Me.BtnUguali.Text = "Procedi"
        Me.BtnUguali.UseVisualStyleBackColor = False
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Gainsboro
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(391, 11)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(264, 56)
        Me.Label91.TabIndex = 57
        Me.Label91.Text = "Se vuoi imposto tutti i valori per circuiti con vasi dello stesso tipo ed allo ste" & _
    "sso livello di quelli del generatore principale"
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.LightPink
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(5, 412)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(754, 231)
        Me.Label90.TabIndex = 56
        Me.Label90.Text = resources.GetString("Label90.Text")
        '
        'C6x
        '
        Me.C6x.AutoSize = True
        Me.C6x.Checked = True
        Me.C6x.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C6x.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C6x.Location = New System.Drawing.Point(597, 375)
        Me.C6x.Name = "C6x"
        Me.C6x.Size = New System.Drawing.Size(58, 20)
        Me.C6x.TabIndex = 55
        Me.C6x.Text = "Diafr."
        Me.C6x.UseVisualStyleBackColor = True
        '
        'C6g
        '
        Me.C6g.Location = New System.Drawing.Point(715, 375)
        Me.C6g.Name = "C6g"
        Me.C6g.Size = New System.Drawing.Size(44, 22)
        Me.C6g.TabIndex = 54
        Me.C6g.Tag = "DEC"
        '
        'C6f
        '
        Me.C6f.Location = New System.Drawing.Point(661, 375)
        Me.C6f.Name = "C6f"
        Me.C6f.Size = New System.Drawing.Size(48, 22)
        Me.C6f.TabIndex = 53
        Me.C6f.Tag = "DEC"
        '
        'C6e
        '
        Me.C6e.Location = New System.Drawing.Point(518, 375)
        Me.C6e.Name = "C6e"
        Me.C6e.Size = New System.Drawing.Size(64, 22)
        Me.C6e.TabIndex = 52
        Me.C6e.Tag = "DEC"
        '
        'C6d
        '
        Me.C6d.Location = New System.Drawing.Point(437, 375)
        Me.C6d.Name = "C6d"
        Me.C6d.Size = New System.Drawing.Size(60, 22)
        Me.C6d.TabIndex = 51
        Me.C6d.Tag = "DEC"
        '
        'C6c
        '
        Me.C6c.Location = New System.Drawing.Point(371, 375)
        Me.C6c.Name = "C6c"
        Me.C6c.Size = New System.Drawing.Size(51, 22)
        Me.C6c.TabIndex = 50
        Me.C6c.Tag = "INT"
        '
        'C6b
        '
        Me.C6b.Location = New System.Drawing.Point(300, 375)
        Me.C6b.Name = "C6b"
        Me.C6b.Size = New System.Drawing.Size(56, 22)
        Me.C6b.TabIndex = 49
        Me.C6b.Tag = "INT"
        '
        'C6a
        '
        Me.C6a.Location = New System.Drawing.Point(2, 375)
        Me.C6a.Name = "C6a"
        Me.C6a.Size = New System.Drawing.Size(290, 22)
        Me.C6a.TabIndex = 48
        '
        'C5x
        '
        Me.C5x.AutoSize = True
        Me.C5x.Checked = True
        Me.C5x.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C5x.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C5x.Location = New System.Drawing.Point(597, 326)
        Me.C5x.Name = "C5x"
        Me.C5x.Size = New System.Drawing.Size(58, 20)
        Me.C5x.TabIndex = 47
        Me.C5x.Text = "Diafr."
        Me.C5x.UseVisualStyleBackColor = True
        '
        'C5g
        '
        Me.C5g.Location = New System.Drawing.Point(715, 326)
        Me.C5g.Name = "C5g"
        Me.C5g.Size = New System.Drawing.Size(44, 22)
        Me.C5g.TabIndex = 46
        Me.C5g.Tag = "DEC"
        '
        'C5f
        '
        Me.C5f.Location = New System.Drawing.Point(661, 326)
        Me.C5f.Name = "C5f"
        Me.C5f.Size = New System.Drawing.Size(48, 22)
        Me.C5f.TabIndex = 45
        Me.C5f.Tag = "DEC"
        '
        'C5e
        '
        Me.C5e.Location = New System.Drawing.Point(518, 326)
        Me.C5e.Name = "C5e"
        Me.C5e.Size = New System.Drawing.Size(64, 22)
        Me.C5e.TabIndex = 44
        Me.C5e.Tag = "DEC"
        '
        'C5d
        '
        Me.C5d.Location = New System.Drawing.Point(437, 326)
        Me.C5d.Name = "C5d"
        Me.C5d.Size = New System.Drawing.Size(60, 22)
        Me.C5d.TabIndex = 43
        Me.C5d.Tag = "DEC"
        '
        'C5c
        '
        Me.C5c.Location = New System.Drawing.Point(371, 326)
        Me.C5c.Name = "C5c"
        Me.C5c.Size = New System.Drawing.Size(51, 22)
        Me.C5c.TabIndex = 42
        Me.C5c.Tag = "INT"
        '
        'C5b
        '
        Me.C5b.Location = New System.Drawing.Point(300, 326)
        Me.C5b.Name = "C5b"
        Me.C5b.Size = New System.Drawing.Size(56, 22)
        Me.C5b.TabIndex = 41
        Me.C5b.Tag = "INT"
        '
        'C5a
        '
        Me.C5a.Location = New System.Drawing.Point(2, 326)
        Me.C5a.Name = "C5a"
        Me.C5a.Size = New System.Drawing.Size(290, 22)
        Me.C5a.TabIndex = 40
        '
        'C4x
        '
        Me.C4x.AutoSize = True
        Me.C4x.Checked = True
        Me.C4x.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C4x.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C4x.Location = New System.Drawing.Point(597, 274)
        Me.C4x.Name = "C4x"
        Me.C4x.Size = New System.Drawing.Size(58, 20)
        Me.C4x.TabIndex = 39
        Me.C4x.Text = "Diafr."
        Me.C4x.UseVisualStyleBackColor = True
        '
        'C4g
        '
        Me.C4g.Location = New System.Drawing.Point(715, 274)
        Me.C4g.Name = "C4g"
        Me.C4g.Size = New System.Drawing.Size(44, 22)
        Me.C4g.TabIndex = 38
        Me.C4g.Tag = "DEC"
        '
        'C4f
        '
        Me.C4f.Location = New System.Drawing.Point(661, 274)
        Me.C4f.Name = "C4f"
        Me.C4f.Size = New System.Drawing.Size(48, 22)
        Me.C4f.TabIndex = 37
        Me.C4f.Tag = "DEC"
        '
        'C4e
        '
        Me.C4e.Location = New System.Drawing.Point(518, 274)
        Me.C4e.Name = "C4e"
        Me.C4e.Size = New System.Drawing.Size(64, 22)
        Me.C4e.TabIndex = 36
        Me.C4e.Tag = "DEC"
        '
        'C4d
        '
        Me.C4d.Location = New System.Drawing.Point(437, 274)
        Me.C4d.Name = "C4d"
        Me.C4d.Size = New System.Drawing.Size(60, 22)
        Me.C4d.TabIndex = 35
        Me.C4d.Tag = "DEC"
        '
        'C4c
        '
        Me.C4c.Location = New System.Drawing.Point(371, 274)
        Me.C4c.Name = "C4c"
        Me.C4c.Size = New System.Drawing.Size(51, 22)
        Me.C4c.TabIndex = 34
        Me.C4c.Tag = "INT"
        '
        'C4b
        '
        Me.C4b.Location = New System.Drawing.Point(300, 274)
        Me.C4b.Name = "C4b"
        Me.C4b.Size = New System.Drawing.Size(56, 22)
        Me.C4b.TabIndex = 33
        Me.C4b.Tag = "INT"
        '
        'C4a
        '
        Me.C4a.Location = New System.Drawing.Point(2, 274)
        Me.C4a.Name = "C4a"
        Me.C4a.Size = New System.Drawing.Size(290, 22)
        Me.C4a.TabIndex = 32
        '
        'C3x
        '
        Me.C3x.AutoSize = True
        Me.C3x.Checked = True
        Me.C3x.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C3x.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C3x.Location = New System.Drawing.Point(595, 223)
        Me.C3x.Name = "C3x"
        Me.C3x.Size = New System.Drawing.Size(58, 20)
        Me.C3x.TabIndex = 31
        Me.C3x.Tag = "6"
        Me.C3x.Text = "Diafr."
        Me.C3x.UseVisualStyleBackColor = True
        '
        'C3g
        '
        Me.C3g.Location = New System.Drawing.Point(713, 223)
        Me.C3g.Name = "C3g"
        Me.C3g.Size = New System.Drawing.Size(44, 22)
        Me.C3g.TabIndex = 30
        Me.C3g.Tag = "DEC"
        '
        'C3f
        '
        Me.C3f.Location = New System.Drawing.Point(659, 223)
        Me.C3f.Name = "C3f"
        Me.C3f.Size = New System.Drawing.Size(48, 22)
        Me.C3f.TabIndex = 29
        Me.C3f.Tag = "DEC"
        '
        'C3e
        '
        Me.C3e.Location = New System.Drawing.Point(516, 223)
        Me.C3e.Name = "C3e"
        Me.C3e.Size = New System.Drawing.Size(64, 22)
        Me.C3e.TabIndex = 28
        Me.C3e.Tag = "DEC"
        '
        'C3d
        '
        Me.C3d.Location = New System.Drawing.Point(435, 223)
        Me.C3d.Name = "C3d"
        Me.C3d.Size = New System.Drawing.Size(60, 22)
        Me.C3d.TabIndex = 27
        Me.C3d.Tag = "DEC"
        '
        'C3c
        '
        Me.C3c.Location = New System.Drawing.Point(369, 223)
        Me.C3c.Name = "C3c"
        Me.C3c.Size = New System.Drawing.Size(51, 22)
        Me.C3c.TabIndex = 26
        Me.C3c.Tag = "INT"
        '
        'C3b
        '
        Me.C3b.Location = New System.Drawing.Point(298, 223)
        Me.C3b.Name = "C3b"
        Me.C3b.Size = New System.Drawing.Size(56, 22)
        Me.C3b.TabIndex = 25
        Me.C3b.Tag = "INT"
        '
        'C3a
        '
        Me.C3a.Location = New System.Drawing.Point(0, 223)
        Me.C3a.Name = "C3a"
        Me.C3a.Size = New System.Drawing.Size(292, 22)
        Me.C3a.TabIndex = 24
        Me.C3a.Tag = "1"
        '
        'C2x
        '
        Me.C2x.AutoSize = True
        Me.C2x.Checked = True
        Me.C2x.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C2x.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C2x.Location = New System.Drawing.Point(595, 174)
        Me.C2x.Name = "C2x"
        Me.C2x.Size = New System.Drawing.Size(58, 20)
        Me.C2x.TabIndex = 23
        Me.C2x.Tag = "6"
        Me.C2x.Text = "Diafr."
        Me.C2x.UseVisualStyleBackColor = True
        '
        'C2g
        '
        Me.C2g.Location = New System.Drawing.Point(713, 174)
        Me.C2g.Name = "C2g"
        Me.C2g.Size = New System.Drawing.Size(44, 22)
        Me.C2g.TabIndex = 22
        Me.C2g.Tag = "DEC"
        '
        'C2f
        '
        Me.C2f.Location = New System.Drawing.Point(659, 174)
        Me.C2f.Name = "C2f"
        Me.C2f.Size = New System.Drawing.Size(48, 22)
        Me.C2f.TabIndex = 21
        Me.C2f.Tag = "DEC"
        '
        'C2e
        '
        Me.C2e.Location = New System.Drawing.Point(516, 174)
        Me.C2e.Name = "C2e"
        Me.C2e.Size = New System.Drawing.Size(64, 22)
        Me.C2e.TabIndex = 20
        Me.C2e.Tag = "DEC"
        '
        'C2d
        '
        Me.C2d.Location = New System.Drawing.Point(435, 174)
        Me.C2d.Name = "C2d"
        Me.C2d.Size = New System.Drawing.Size(60, 22)
        Me.C2d.TabIndex = 19
        Me.C2d.Tag = "DEC"
        '
        'C2c
        '
        Me.C2c.Location = New System.Drawing.Point(369, 174)
        Me.C2c.Name = "C2c"
        Me.C2c.Size = New System.Drawing.Size(51, 22)
        Me.C2c.TabIndex = 18
        Me.C2c.Tag = "INT"
        '
        'C2b
        '
        Me.C2b.Location = New System.Drawing.Point(298, 174)
        Me.C2b.Name = "C2b"
        Me.C2b.Size = New System.Drawing.Size(56, 22)
        Me.C2b.TabIndex = 17
        Me.C2b.Tag = "INT"
        '
        'C2a
        '
        Me.C2a.Location = New System.Drawing.Point(0, 174)
        Me.C2a.Name = "C2a"
        Me.C2a.Size = New System.Drawing.Size(292, 22)
        Me.C2a.TabIndex = 16
        Me.C2a.Tag = "1"
        '
        'C1x
        '
        Me.C1x.AutoSize = True
        Me.C1x.Checked = True
        Me.C1x.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C1x.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1x.Location = New System.Drawing.Point(595, 129)
        Me.C1x.Name = "C1x"
        Me.C1x.Size = New System.Drawing.Size(58, 20)
        Me.C1x.TabIndex = 15
        Me.C1x.Tag = "6"
        Me.C1x.Text = "Diafr."
        Me.C1x.UseVisualStyleBackColor = True
        '
        'C1g
        '
        Me.C1g.Location = New System.Drawing.Point(713, 129)
        Me.C1g.Name = "C1g"
        Me.C1g.Size = New System.Drawing.Size(44, 22)
        Me.C1g.TabIndex = 14
        Me.C1g.Tag = "DEC"
        '
        'C1f
        '
        Me.C1f.Location = New System.Drawing.Point(659, 129)
        Me.C1f.Name = "C1f"
        Me.C1f.Size = New System.Drawing.Size(48, 22)
        Me.C1f.TabIndex = 13
        Me.C1f.Tag = "DEC"
        '
        'C1e
        '
        Me.C1e.Location = New System.Drawing.Point(516, 129)
        Me.C1e.Name = "C1e"
        Me.C1e.Size = New System.Drawing.Size(64, 22)
        Me.C1e.TabIndex = 12
        Me.C1e.Tag = "DEC"
        '
        'C1d
        '
        Me.C1d.Location = New System.Drawing.Point(435, 129)
        Me.C1d.Name = "C1d"
        Me.C1d.Size = New System.Drawing.Size(60, 22)
        Me.C1d.TabIndex = 11
        Me.C1d.Tag = "DEC"
        '
        'C1c
        '
        Me.C1c.ForeColor = System.Drawing.SystemColors.WindowText
        Me.C1c.Location = New System.Drawing.Point(369, 129)
        Me.C1c.Name = "C1c"
        Me.C1c.Size = New System.Drawing.Size(51, 22)
        Me.C1c.TabIndex = 10
        Me.C1c.Tag = "INT"
        '
        'C1b
        '
        Me.C1b.Location = New System.Drawing.Point(298, 129)
        Me.C1b.Name = "C1b"
        Me.C1b.Size = New System.Drawing.Size(56, 22)
        Me.C1b.TabIndex = 9
        Me.C1b.Tag = "INT"
        '
        'C1a
        '
        Me.C1a.Location = New System.Drawing.Point(0, 129)
        Me.C1a.Name = "C1a"
        Me.C1a.Size = New System.Drawing.Size(292, 22)
        Me.C1a.TabIndex = 8
        Me.C1a.Tag = "1"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(702, 98)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(64, 16)
        Me.Label89.TabIndex = 7
        Me.Label89.Text = "Phi tubo"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(659, 98)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(44, 16)
        Me.Label88.TabIndex = 6
        Me.Label88.Text = "Bollo"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(605, 98)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 16)
        Me.Label87.TabIndex = 5
        Me.Label87.Text = "Tipo"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(507, 99)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(84, 16)
        Me.Label86.TabIndex = 4
        Me.Label86.Text = "Vaso/Valv."
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(431, 98)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(77, 16)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = "Alt. idrost."
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(368, 99)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(60, 16)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "Vaso Lt"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(292, 99)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(71, 16)
        Me.Label76.TabIndex = 1
        Me.Label76.Text = "Cont H2o"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(81, 98)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(60, 16)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "Circuito"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(104, 89)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(166, 20)
        Me.TextBox40.TabIndex = 6
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(104, 51)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(166, 20)
        Me.TextBox41.TabIndex = 5
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(19, 92)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(66, 13)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "Combustibile"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(19, 54)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(66, 13)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "Combustibile"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(100, 14)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox3.TabIndex = 1
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(19, 17)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(66, 13)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Combustibile"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(502, 378)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(77, 16)
        Me.Label83.TabIndex = 79
        Me.Label83.Text = "(Caleffi 527)"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 722)
        Me.Controls.Add(Me.Tab)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "frmMain"
        Me.ToolTip.SetToolTip(Me, "Testo prova")
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Tab.ResumeLayout(False)
        Me.TabDatiAn.ResumeLayout(False)
        Me.TabDatiAn.PerformLayout()
        Me.TabDatiImp.ResumeLayout(False)
        Me.TabDatiImp.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.pnlGenA.ResumeLayout(False)
        Me.pnlGenA.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabCald.ResumeLayout(False)
        Me.TabCald.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupPrePre.ResumeLayout(False)
        Me.GroupPrePre.PerformLayout()
        Me.PnlCldAperto.ResumeLayout(False)
        Me.PnlCldAperto.PerformLayout()
        CType(Me.UpDowNmValv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupTipoVaso.ResumeLayout(False)
        Me.GroupTipoVaso.PerformLayout()
        Me.TabCirc.ResumeLayout(False)
        Me.TabCirc.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents mnuLeggiDitta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEsci As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuApri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSalva As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents TabDatiAn As System.Windows.Forms.TabPage
    Friend WithEvents Ditta_citta As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Ditta_indirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Ditta_nomeDitta As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Impianto_Prov As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Impianto_Citta As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Impianto_indirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabDatiImp As System.Windows.Forms.TabPage
    Friend WithEvents Denunciante_citta As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Denunciante_indirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Denunciante_nome As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Denunciante_cognome As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Denunciante_qualifica As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Utente_citta As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Utente_CFIVA As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Utente_indir As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Utente_resp As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Ditta_Titolare_nome As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Ditta_cognome As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Denunciante_CAP As System.Windows.Forms.TextBox
    Friend WithEvents Denunciante_Prov As System.Windows.Forms.TextBox
    Friend WithEvents Utente_CAP As System.Windows.Forms.TextBox
    Friend WithEvents Utente_prov As System.Windows.Forms.TextBox
    Friend WithEvents Ditta_CAP As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Ditta_Prov As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Impianto_CAP As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtProt As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pnlGenA As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtHi3 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBlkPompe As System.Windows.Forms.CheckBox
    Friend WithEvents Check2Circ As System.Windows.Forms.CheckBox
    Friend WithEvents CheckMono As System.Windows.Forms.CheckBox
    Friend WithEvents TxtTmax As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TxtHi As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtAnno As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CmbDest As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabCald As System.Windows.Forms.TabPage
    Friend WithEvents btnSolido As System.Windows.Forms.Button
    Friend WithEvents btnScaricoTermico As System.Windows.Forms.Button
    Friend WithEvents btnEliminaCaldaia As System.Windows.Forms.Button
    Friend WithEvents btnAggiungiUguale As System.Windows.Forms.Button
    Friend WithEvents btnAggCaldaia As System.Windows.Forms.Button
    Friend WithEvents TxtNota2 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TxtNota1 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ChkFlussostato As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTerm2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtVs3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtVs2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtVs1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupTipoVaso As System.Windows.Forms.GroupBox
    Friend WithEvents RbtV3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtV1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtBolloCld As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents CmbTipoCald As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TxtKWResi As System.Windows.Forms.TextBox
    Friend WithEvents TxtKWfoc As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TxtMatricola As System.Windows.Forms.TextBox
    Friend WithEvents TxtCostruttore As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents CmbComb As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents LblProbl As System.Windows.Forms.Label
    Friend WithEvents Cnt2 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Cnt1 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents UpDowNmValv As System.Windows.Forms.NumericUpDown
    Friend WithEvents TxtVasoL As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtMtsopraVaso As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TxtH2o As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TxtVasiBl As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cmbSedi As System.Windows.Forms.ComboBox
    Friend WithEvents ISPESL_sede As System.Windows.Forms.TextBox
    Friend WithEvents ISPESL_indirizzo As System.Windows.Forms.TextBox
    Friend WithEvents ISPESL_CAP As System.Windows.Forms.TextBox
    Friend WithEvents lblNcald As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents BtnPrev As System.Windows.Forms.Button
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents PnlCldAperto As System.Windows.Forms.Panel
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents lblContVA As System.Windows.Forms.Label
    Friend WithEvents btnCopiaUtente As System.Windows.Forms.Button
    Friend WithEvents btnCopiaInstallatore As System.Windows.Forms.Button
    Friend WithEvents ChkDellaDitta As System.Windows.Forms.CheckBox
    Friend WithEvents mnuStampa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNuovoC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNuovoA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBollo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRelazione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents CheckModulare As System.Windows.Forms.CheckBox
    Friend WithEvents txtSovra As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtH2oAp As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents lbPrecarica As System.Windows.Forms.Label
    Friend WithEvents lblPressV As System.Windows.Forms.Label
    Friend WithEvents RbtV2 As System.Windows.Forms.RadioButton
    Friend WithEvents CmbCondividi As System.Windows.Forms.ComboBox
    Friend WithEvents lblCondividi As System.Windows.Forms.Label
    Friend WithEvents GroupPrePre As System.Windows.Forms.GroupBox
    Friend WithEvents txtVolPrePre As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents CmbDnVsic As System.Windows.Forms.ComboBox
    Friend WithEvents TabCirc As System.Windows.Forms.TabPage
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents C6x As System.Windows.Forms.CheckBox
    Friend WithEvents C6g As System.Windows.Forms.TextBox
    Friend WithEvents C6f As System.Windows.Forms.TextBox
    Friend WithEvents C6e As System.Windows.Forms.TextBox
    Friend WithEvents C6d As System.Windows.Forms.TextBox
    Friend WithEvents C6c As System.Windows.Forms.TextBox
    Friend WithEvents C6b As System.Windows.Forms.TextBox
    Friend WithEvents C6a As System.Windows.Forms.TextBox
    Friend WithEvents C5x As System.Windows.Forms.CheckBox
    Friend WithEvents C5g As System.Windows.Forms.TextBox
    Friend WithEvents C5f As System.Windows.Forms.TextBox
    Friend WithEvents C5e As System.Windows.Forms.TextBox
    Friend WithEvents C5d As System.Windows.Forms.TextBox
    Friend WithEvents C5c As System.Windows.Forms.TextBox
    Friend WithEvents C5b As System.Windows.Forms.TextBox
    Friend WithEvents C5a As System.Windows.Forms.TextBox
    Friend WithEvents C4x As System.Windows.Forms.CheckBox
    Friend WithEvents C4g As System.Windows.Forms.TextBox
    Friend WithEvents C4f As System.Windows.Forms.TextBox
    Friend WithEvents C4e As System.Windows.Forms.TextBox
    Friend WithEvents C4d As System.Windows.Forms.TextBox
    Friend WithEvents C4c As System.Windows.Forms.TextBox
    Friend WithEvents C4b As System.Windows.Forms.TextBox
    Friend WithEvents C4a As System.Windows.Forms.TextBox
    Friend WithEvents C3x As System.Windows.Forms.CheckBox
    Friend WithEvents C3g As System.Windows.Forms.TextBox
    Friend WithEvents C3f As System.Windows.Forms.TextBox
    Friend WithEvents C3e As System.Windows.Forms.TextBox
    Friend WithEvents C3d As System.Windows.Forms.TextBox
    Friend WithEvents C3c As System.Windows.Forms.TextBox
    Friend WithEvents C3b As System.Windows.Forms.TextBox
    Friend WithEvents C3a As System.Windows.Forms.TextBox
    Friend WithEvents C2x As System.Windows.Forms.CheckBox
    Friend WithEvents C2g As System.Windows.Forms.TextBox
    Friend WithEvents C2f As System.Windows.Forms.TextBox
    Friend WithEvents C2e As System.Windows.Forms.TextBox
    Friend WithEvents C2d As System.Windows.Forms.TextBox
    Friend WithEvents C2c As System.Windows.Forms.TextBox
    Friend WithEvents C2b As System.Windows.Forms.TextBox
    Friend WithEvents C2a As System.Windows.Forms.TextBox
    Friend WithEvents C1x As System.Windows.Forms.CheckBox
    Friend WithEvents C1g As System.Windows.Forms.TextBox
    Friend WithEvents C1f As System.Windows.Forms.TextBox
    Friend WithEvents C1e As System.Windows.Forms.TextBox
    Friend WithEvents C1d As System.Windows.Forms.TextBox
    Friend WithEvents C1c As System.Windows.Forms.TextBox
    Friend WithEvents C1b As System.Windows.Forms.TextBox
    Friend WithEvents C1a As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents BtnUguali As System.Windows.Forms.Button
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxRisc As System.Windows.Forms.CheckBox
    Friend WithEvents CheckRelazione As System.Windows.Forms.CheckBox
End Class
