Partial Class frmHausrat
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHausrat))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepOpen = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSicherung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWiederherst = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepImport = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImpCsv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImpDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeiteDrucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDruckKartei = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrintAusw = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuListeDrucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepPrGar = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEtiketten = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepKartei = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrintGarLz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdresse = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNeuAdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepDel = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAdrDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSepDat = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDatCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDoublesDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepDupl = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInvNrNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDsNrNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepNeuRechn = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSumNewRechn = New System.Windows.Forms.ToolStripMenuItem()
        Me.SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepZwSp = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDsInZwSp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExcel7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepNewGrp = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExportExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSepExp = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRaumNewDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFoto = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlleBilder = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepAllBil = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBildHolen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFotoOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFotoOpenWith = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFotoLoeschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepDrehen = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDrehen90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDokument = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlleDoks = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDoksOrdnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepDoks = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDokHolen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDok2Holen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDokOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDok2Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDokOpenAuswahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDok2OpenAusw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDelDok = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelDok2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBrief = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextverarbeitungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepText = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEmailSenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepMoJa = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuProgramme = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepgeb = New System.Windows.Forms.ToolStripSeparator()
        Me.HyperlinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInfVers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabellenansicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDiagrKat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOPt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPsw = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerkn = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepSicherung = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAnzStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPfadSicherung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSicherungBeiEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepAlleLab = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuResetLabel = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepGarantie = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMonate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTage = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepSwAus = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHilfeSchaetzWert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlleSchWertAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerwSchaetzWerte = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSchaetzwert2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZweiteWaehrung2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNettoMwst2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNettoMwSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWaehrungBearb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinkpreisToWaehrung2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlleSchtzwReset2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUmrechnenWaehrung2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUmrechFak2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSepFonts = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFontSizeAuto = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptFontTxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuf8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuf9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuf10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuf12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnufNameTxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFontTyp = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuTabellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuListShowAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepFotos = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFotosTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepAlleAnz = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTabFontSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFontListe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRaeume = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewRaum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKontakt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVersInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHsrInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeHtml = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeListe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeFoto = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeGar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpSchW = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeEtiketten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeBrief = New System.Windows.Forms.ToolStripMenuItem()
        Me.SepInfo = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfox = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip()
        Me._Toolbar1_Button1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbNewDs = New System.Windows.Forms.ToolStripButton()
        Me._Toolbar1_Button4 = New System.Windows.Forms.ToolStripButton()
        Me.tlbDuplizieren = New System.Windows.Forms.ToolStripButton()
        Me.tlbFotoHolen = New System.Windows.Forms.ToolStripButton()
        Me.tlbBildAnzeigen = New System.Windows.Forms.ToolStripButton()
        Me.tlbDrehen90 = New System.Windows.Forms.ToolStripButton()
        Me.btnDokHolen = New System.Windows.Forms.ToolStripButton()
        Me.tlbDokZeigen = New System.Windows.Forms.ToolStripButton()
        Me._Toolbar1_Button10 = New System.Windows.Forms.ToolStripButton()
        Me.tlbDiagramm = New System.Windows.Forms.ToolStripButton()
        Me.tlbPrintAusw = New System.Windows.Forms.ToolStripButton()
        Me.tlbSeite = New System.Windows.Forms.ToolStripButton()
        Me.tlbListeDrucken = New System.Windows.Forms.ToolStripButton()
        Me.tlbEtikettten = New System.Windows.Forms.ToolStripButton()
        Me.tlbGebTag = New System.Windows.Forms.ToolStripButton()
        Me.tbaBrief = New System.Windows.Forms.ToolStripButton()
        Me.tlbEnde = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbBlue = New System.Windows.Forms.ToolStripButton()
        Me.tlbGolRed = New System.Windows.Forms.ToolStripButton()
        Me.tlbYel = New System.Windows.Forms.ToolStripButton()
        Me.tlbCyan = New System.Windows.Forms.ToolStripButton()
        Me.tlbGrau = New System.Windows.Forms.ToolStripButton()
        Me.tlbWithe = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbThumbnail = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnEdEkOrt = New System.Windows.Forms.Button()
        Me.btnEdHersteller = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.cboSuchen = New System.Windows.Forms.ComboBox()
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.imgFirst = New System.Windows.Forms.PictureBox()
        Me.imgPrev = New System.Windows.Forms.PictureBox()
        Me.imgLast = New System.Windows.Forms.PictureBox()
        Me.imgNext = New System.Windows.Forms.PictureBox()
        Me.imgNew = New System.Windows.Forms.PictureBox()
        Me.btnDatenFiltern = New System.Windows.Forms.Button()
        Me.txtSuche = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.imgSperre = New System.Windows.Forms.PictureBox()
        Me.btnRaum = New System.Windows.Forms.Button()
        Me.btnKat = New System.Windows.Forms.Button()
        Me.btnBeschr = New System.Windows.Forms.Button()
        Me.btnUmrFakAnp = New System.Windows.Forms.Button()
        Me.btnListeGar = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.a = New System.Windows.Forms.TabPage()
        Me.b = New System.Windows.Forms.TabPage()
        Me.c = New System.Windows.Forms.TabPage()
        Me.d = New System.Windows.Forms.TabPage()
        Me.e = New System.Windows.Forms.TabPage()
        Me.f = New System.Windows.Forms.TabPage()
        Me.g = New System.Windows.Forms.TabPage()
        Me.h = New System.Windows.Forms.TabPage()
        Me.i = New System.Windows.Forms.TabPage()
        Me.j = New System.Windows.Forms.TabPage()
        Me.k = New System.Windows.Forms.TabPage()
        Me.l = New System.Windows.Forms.TabPage()
        Me.m = New System.Windows.Forms.TabPage()
        Me.n = New System.Windows.Forms.TabPage()
        Me.o = New System.Windows.Forms.TabPage()
        Me.p = New System.Windows.Forms.TabPage()
        Me.q = New System.Windows.Forms.TabPage()
        Me.r = New System.Windows.Forms.TabPage()
        Me.s = New System.Windows.Forms.TabPage()
        Me.t = New System.Windows.Forms.TabPage()
        Me.u = New System.Windows.Forms.TabPage()
        Me.v = New System.Windows.Forms.TabPage()
        Me.w = New System.Windows.Forms.TabPage()
        Me.x = New System.Windows.Forms.TabPage()
        Me.y = New System.Windows.Forms.TabPage()
        Me.z = New System.Windows.Forms.TabPage()
        Me.NoAusw = New System.Windows.Forms.TabPage()
        Me.cmdEmail = New System.Windows.Forms.Button()
        Me.cmdInternet = New System.Windows.Forms.Button()
        Me.btnGarAnf = New System.Windows.Forms.Button()
        Me.cboRaum = New System.Windows.Forms.ComboBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.List1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblBeschreibung = New System.Windows.Forms.TextBox()
        Me.lblKategorie = New System.Windows.Forms.TextBox()
        Me.lblRaum = New System.Windows.Forms.TextBox()
        Me.lblHersteller = New System.Windows.Forms.TextBox()
        Me.lblKaufdatum = New System.Windows.Forms.TextBox()
        Me.lblModellTyp = New System.Windows.Forms.TextBox()
        Me.lblModellNr = New System.Windows.Forms.TextBox()
        Me.lblSerienNr = New System.Windows.Forms.TextBox()
        Me.lblInventarNr = New System.Windows.Forms.TextBox()
        Me.lblInternet = New System.Windows.Forms.TextBox()
        Me.lblDifferenz = New System.Windows.Forms.TextBox()
        Me.lblAnmerkung = New System.Windows.Forms.TextBox()
        Me.lblEinkOrt = New System.Windows.Forms.TextBox()
        Me.txtBeschreibung = New System.Windows.Forms.TextBox()
        Me.txtKategorie = New System.Windows.Forms.TextBox()
        Me.txtRaum = New System.Windows.Forms.TextBox()
        Me.txtHersteller = New System.Windows.Forms.TextBox()
        Me.txtKaufdatum = New System.Windows.Forms.TextBox()
        Me.txtEinkaufsort = New System.Windows.Forms.TextBox()
        Me.txtModTyp = New System.Windows.Forms.TextBox()
        Me.txtModNr = New System.Windows.Forms.TextBox()
        Me.txtSerienNr = New System.Windows.Forms.TextBox()
        Me.txtDiff = New System.Windows.Forms.TextBox()
        Me.txtInventarNr = New System.Windows.Forms.TextBox()
        Me.txtAnm = New System.Windows.Forms.TextBox()
        Me.txtStck = New System.Windows.Forms.TextBox()
        Me.lblStck = New System.Windows.Forms.TextBox()
        Me.lblEinkPreis = New System.Windows.Forms.TextBox()
        Me.txtEinkPreis = New System.Windows.Forms.TextBox()
        Me.lblFreiX = New System.Windows.Forms.TextBox()
        Me.txtFrei = New System.Windows.Forms.TextBox()
        Me.grdPrint = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelFoto = New System.Windows.Forms.Panel()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.txtInternet = New System.Windows.Forms.TextBox()
        Me.btnKalender = New System.Windows.Forms.Button()
        Me.txtPreisJeStck = New System.Windows.Forms.TextBox()
        Me.lblPreisJeStck = New System.Windows.Forms.TextBox()
        Me.lblSumGesamt = New System.Windows.Forms.TextBox()
        Me.lblSumGes = New System.Windows.Forms.TextBox()
        Me.txtGarEnde = New System.Windows.Forms.TextBox()
        Me.txtGarRest = New System.Windows.Forms.TextBox()
        Me.txtGarDauer = New System.Windows.Forms.TextBox()
        Me.txtGarAnfang = New System.Windows.Forms.TextBox()
        Me.lblGarEnde = New System.Windows.Forms.TextBox()
        Me.lblGarRest = New System.Windows.Forms.TextBox()
        Me.lblGarDauer = New System.Windows.Forms.TextBox()
        Me.lblGarAnfang = New System.Windows.Forms.TextBox()
        Me.txtServiceTel = New System.Windows.Forms.TextBox()
        Me.lblServiceTel = New System.Windows.Forms.TextBox()
        Me.cboKategorie = New System.Windows.Forms.ComboBox()
        Me.lblServiceEmail = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.cboFilterList1 = New System.Windows.Forms.ComboBox()
        Me.lblFilterRaum = New System.Windows.Forms.TextBox()
        Me.lblFilterKat = New System.Windows.Forms.TextBox()
        Me.lblFilter = New System.Windows.Forms.TextBox()
        Me.btnAlle = New System.Windows.Forms.Button()
        Me.btnHoleDatum = New System.Windows.Forms.Button()
        Me.delGarantie = New System.Windows.Forms.Button()
        Me.btnRechnGar = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmdPrintAnm = New System.Windows.Forms.Button()
        Me.btnAnmBig2 = New System.Windows.Forms.Button()
        Me.lblSchaetzwert = New System.Windows.Forms.TextBox()
        Me.txtSchWert = New System.Windows.Forms.TextBox()
        Me.lblSumSchWert = New System.Windows.Forms.TextBox()
        Me.lblSumSchaetzw = New System.Windows.Forms.TextBox()
        Me.imgSumme = New System.Windows.Forms.PictureBox()
        Me.txtKennung = New System.Windows.Forms.TextBox()
        Me.txtAnmAnzZeilen = New System.Windows.Forms.TextBox()
        Me.txtWaehrung2 = New System.Windows.Forms.TextBox()
        Me.txtWaehrung = New System.Windows.Forms.TextBox()
        Me.cboYear = New System.Windows.Forms.ComboBox()
        Me.btnFormSuche = New System.Windows.Forms.Button()
        Me.chkSilb = New System.Windows.Forms.CheckBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.imgEdit = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnHilfeSchW = New System.Windows.Forms.Button()
        Me.btnNettoMwSt = New System.Windows.Forms.Button()
        Me.btnUmrechnen = New System.Windows.Forms.Button()
        Me.txtMwSt = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.stbPfadFoto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stbPfadDok = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stbAnzDs = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stbDsNum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stbDsNr = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.imgFirst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSperre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFoto.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.imgSumme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuPrint, Me.mnuAdresse, Me.mnuExport, Me.mnuFoto, Me.mnuDokument, Me.mnuExtras, Me.mnuAnsicht, Me.mnuOPt, Me.mnuTabellen, Me.mnuRaeume, Me.mnuKontakt, Me.mnuHilfe, Me.mnuInfox})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(884, 24)
        Me.MainMenu1.TabIndex = 112
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.mnuNewDB, Me.sepOpen, Me.mnuSicherung, Me.mnuWiederherst, Me.sepImport, Me.mnuImport, Me.mnuImpCsv, Me.mnuImpDS, Me.mnuSep3, Me.mnuEnde})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Size = New System.Drawing.Size(46, 20)
        Me.mnuDatei.Text = "Datei"
        '
        'mnuOpen
        '
        Me.mnuOpen.Enabled = False
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(331, 22)
        Me.mnuOpen.Text = "Datenbank öffnen"
        '
        'mnuNewDB
        '
        Me.mnuNewDB.Name = "mnuNewDB"
        Me.mnuNewDB.Size = New System.Drawing.Size(331, 22)
        Me.mnuNewDB.Text = "Neue Datenbank anlegen"
        '
        'sepOpen
        '
        Me.sepOpen.Name = "sepOpen"
        Me.sepOpen.Size = New System.Drawing.Size(328, 6)
        '
        'mnuSicherung
        '
        Me.mnuSicherung.Name = "mnuSicherung"
        Me.mnuSicherung.Size = New System.Drawing.Size(331, 22)
        Me.mnuSicherung.Text = "Sicherungs&kopie erstellen"
        '
        'mnuWiederherst
        '
        Me.mnuWiederherst.Name = "mnuWiederherst"
        Me.mnuWiederherst.Size = New System.Drawing.Size(331, 22)
        Me.mnuWiederherst.Text = "Sicherungskopie &wiederherstellen"
        '
        'sepImport
        '
        Me.sepImport.Name = "sepImport"
        Me.sepImport.Size = New System.Drawing.Size(328, 6)
        '
        'mnuImport
        '
        Me.mnuImport.Enabled = True
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(331, 22)
        Me.mnuImport.Text = "Daten Hausrat aus V&orgängerversion importieren"
        '
        'mnuImpCsv
        '
        Me.mnuImpCsv.Enabled = True
        Me.mnuImpCsv.Name = "mnuImpCsv"
        Me.mnuImpCsv.Size = New System.Drawing.Size(331, 22)
        Me.mnuImpCsv.Text = "Daten aus CSV-Datei importieren"
        '
        'mnuImpDS
        '
        Me.mnuImpDS.Enabled = True
        Me.mnuImpDS.Name = "mnuImpDS"
        Me.mnuImpDS.Size = New System.Drawing.Size(331, 22)
        Me.mnuImpDS.Text = "Daten aus vorhandener Datenbank importieren"
        '
        'mnuSep3
        '
        Me.mnuSep3.Name = "mnuSep3"
        Me.mnuSep3.Size = New System.Drawing.Size(328, 6)
        '
        'mnuEnde
        '
        Me.mnuEnde.Name = "mnuEnde"
        Me.mnuEnde.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuEnde.Size = New System.Drawing.Size(331, 22)
        Me.mnuEnde.Text = "&Beenden"
        '
        'mnuPrint
        '
        Me.mnuPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSeiteDrucken, Me.mnuDruckKartei, Me.ToolStripSeparator7, Me.mnuPrintAusw, Me.mnuSep2, Me.mnuListeDrucken, Me.sepPrGar, Me.mnuEtiketten, Me.sepKartei, Me.mnuPrintGarLz})
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(63, 20)
        Me.mnuPrint.Text = "&Drucken"
        '
        'mnuSeiteDrucken
        '
        Me.mnuSeiteDrucken.Name = "mnuSeiteDrucken"
        Me.mnuSeiteDrucken.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuSeiteDrucken.Size = New System.Drawing.Size(278, 22)
        Me.mnuSeiteDrucken.Text = "&Drucken Seite DIN A4"
        '
        'mnuDruckKartei
        '
        Me.mnuDruckKartei.Name = "mnuDruckKartei"
        Me.mnuDruckKartei.Size = New System.Drawing.Size(278, 22)
        Me.mnuDruckKartei.Text = "Drucken &Karteikarte DIN A5"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(275, 6)
        '
        'mnuPrintAusw
        '
        Me.mnuPrintAusw.Name = "mnuPrintAusw"
        Me.mnuPrintAusw.Size = New System.Drawing.Size(278, 22)
        Me.mnuPrintAusw.Text = "Drucken mit Auswahl Zeilen + Spalten"
        '
        'mnuSep2
        '
        Me.mnuSep2.Name = "mnuSep2"
        Me.mnuSep2.Size = New System.Drawing.Size(275, 6)
        '
        'mnuListeDrucken
        '
        Me.mnuListeDrucken.Name = "mnuListeDrucken"
        Me.mnuListeDrucken.Size = New System.Drawing.Size(278, 22)
        Me.mnuListeDrucken.Text = "Drucken &Liste Beschreibung und Raum"
        '
        'sepPrGar
        '
        Me.sepPrGar.Name = "sepPrGar"
        Me.sepPrGar.Size = New System.Drawing.Size(275, 6)
        '
        'mnuEtiketten
        '
        Me.mnuEtiketten.Name = "mnuEtiketten"
        Me.mnuEtiketten.Size = New System.Drawing.Size(278, 22)
        Me.mnuEtiketten.Text = "&Etiketten drucken"
        '
        'sepKartei
        '
        Me.sepKartei.Name = "sepKartei"
        Me.sepKartei.Size = New System.Drawing.Size(275, 6)
        '
        'mnuPrintGarLz
        '
        Me.mnuPrintGarLz.Name = "mnuPrintGarLz"
        Me.mnuPrintGarLz.Size = New System.Drawing.Size(278, 22)
        Me.mnuPrintGarLz.Text = "Liste &Garantie-Laufzeiten drucken"
        '
        'mnuAdresse
        '
        Me.mnuAdresse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNeuAdr, Me.sepDel, Me.mnuAdrDelete, Me.mnuSepDat, Me.mnuDatCopy, Me.ToolStripSeparator9, Me.mnuDoublesDel, Me.sepDupl, Me.mnuInvNrNew, Me.mnuDsNrNew, Me.sepNeuRechn, Me.mnuSumNewRechn, Me.SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem, Me.sepZwSp, Me.mnuDsInZwSp})
        Me.mnuAdresse.Name = "mnuAdresse"
        Me.mnuAdresse.Size = New System.Drawing.Size(70, 20)
        Me.mnuAdresse.Text = "Datensatz"
        '
        'mnuNeuAdr
        '
        Me.mnuNeuAdr.Name = "mnuNeuAdr"
        Me.mnuNeuAdr.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNeuAdr.Size = New System.Drawing.Size(336, 22)
        Me.mnuNeuAdr.Text = "&Neuen Datensatz hinzufügen"
        '
        'sepDel
        '
        Me.sepDel.Name = "sepDel"
        Me.sepDel.Size = New System.Drawing.Size(333, 6)
        '
        'mnuAdrDelete
        '
        Me.mnuAdrDelete.Name = "mnuAdrDelete"
        Me.mnuAdrDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuAdrDelete.Size = New System.Drawing.Size(336, 22)
        Me.mnuAdrDelete.Text = "Aktuellen Datensatz &löschen"
        '
        'mnuSepDat
        '
        Me.mnuSepDat.Name = "mnuSepDat"
        Me.mnuSepDat.Size = New System.Drawing.Size(333, 6)
        '
        'mnuDatCopy
        '
        Me.mnuDatCopy.Name = "mnuDatCopy"
        Me.mnuDatCopy.Size = New System.Drawing.Size(336, 22)
        Me.mnuDatCopy.Text = "Datensatz duplizieren (ohne Bild und Dokumente)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(333, 6)
        '
        'mnuDoublesDel
        '
        Me.mnuDoublesDel.Name = "mnuDoublesDel"
        Me.mnuDoublesDel.Size = New System.Drawing.Size(336, 22)
        Me.mnuDoublesDel.Text = "Duplikate (doppelte Datensätze) entfernen"
        '
        'sepDupl
        '
        Me.sepDupl.Name = "sepDupl"
        Me.sepDupl.Size = New System.Drawing.Size(333, 6)
        '
        'mnuInvNrNew
        '
        Me.mnuInvNrNew.Name = "mnuInvNrNew"
        Me.mnuInvNrNew.Size = New System.Drawing.Size(336, 22)
        Me.mnuInvNrNew.Text = "Inventar Nr. für alle Datensätze neu vergeben"
        '
        'mnuDsNrNew
        '
        Me.mnuDsNrNew.Name = "mnuDsNrNew"
        Me.mnuDsNrNew.Size = New System.Drawing.Size(336, 22)
        Me.mnuDsNrNew.Text = "Datensatz Nr. für alle Datensätze neu vergeben"
        '
        'sepNeuRechn
        '
        Me.sepNeuRechn.Name = "sepNeuRechn"
        Me.sepNeuRechn.Size = New System.Drawing.Size(333, 6)
        '
        'mnuSumNewRechn
        '
        Me.mnuSumNewRechn.Name = "mnuSumNewRechn"
        Me.mnuSumNewRechn.Size = New System.Drawing.Size(336, 22)
        Me.mnuSumNewRechn.Text = "Gesamt-Summe neu berechnen"
        '
        'SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem
        '
        Me.SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem.Name = "SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem"
        Me.SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem.Text = "Summen für jeden Datensatz neu berechnen"
        '
        'sepZwSp
        '
        Me.sepZwSp.Name = "sepZwSp"
        Me.sepZwSp.Size = New System.Drawing.Size(333, 6)
        '
        'mnuDsInZwSp
        '
        Me.mnuDsInZwSp.Name = "mnuDsInZwSp"
        Me.mnuDsInZwSp.Size = New System.Drawing.Size(336, 22)
        Me.mnuDsInZwSp.Text = "Datensatz in Zwischenspeicher kopieren"
        '
        'mnuExport
        '
        Me.mnuExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExcel7, Me.mnuCSV, Me.sepNewGrp, Me.mnuExportExcel, Me.mnuSepExp, Me.mnuRaumNewDB})
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.Size = New System.Drawing.Size(52, 20)
        Me.mnuExport.Text = "E&xport"
        '
        'mnuExcel7
        '
        Me.mnuExcel7.Name = "mnuExcel7"
        Me.mnuExcel7.Size = New System.Drawing.Size(293, 22)
        Me.mnuExcel7.Text = "EXCEL 7  (*.xlsx)"
        '
        'mnuCSV
        '
        Me.mnuCSV.Name = "mnuCSV"
        Me.mnuCSV.Size = New System.Drawing.Size(293, 22)
        Me.mnuCSV.Text = "&CSV (Trennzeichen = Komma)"
        '
        'sepNewGrp
        '
        Me.sepNewGrp.Name = "sepNewGrp"
        Me.sepNewGrp.Size = New System.Drawing.Size(290, 6)
        '
        'mnuExportExcel
        '
        Me.mnuExportExcel.Enabled = False
        Me.mnuExportExcel.Name = "mnuExportExcel"
        Me.mnuExportExcel.Size = New System.Drawing.Size(293, 22)
        Me.mnuExportExcel.Text = "Filter exportieren  (Nur in Ansicht Tabelle)"
        '
        'mnuSepExp
        '
        Me.mnuSepExp.Name = "mnuSepExp"
        Me.mnuSepExp.Size = New System.Drawing.Size(290, 6)
        '
        'mnuRaumNewDB
        '
        Me.mnuRaumNewDB.Name = "mnuRaumNewDB"
        Me.mnuRaumNewDB.Size = New System.Drawing.Size(293, 22)
        Me.mnuRaumNewDB.Text = "Raum in neue Datenbank exportieren"
        '
        'mnuFoto
        '
        Me.mnuFoto.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAlleBilder, Me.sepAllBil, Me.mnuBildHolen, Me.ToolStripSeparator11, Me.mnuFotoOpen, Me.mnuFotoOpenWith, Me.ToolStripSeparator12, Me.mnuFotoLoeschen, Me.sepDrehen, Me.mnuDrehen90})
        Me.mnuFoto.Name = "mnuFoto"
        Me.mnuFoto.Size = New System.Drawing.Size(39, 20)
        Me.mnuFoto.Text = "&Bild"
        '
        'mnuAlleBilder
        '
        Me.mnuAlleBilder.Name = "mnuAlleBilder"
        Me.mnuAlleBilder.Size = New System.Drawing.Size(443, 22)
        Me.mnuAlleBilder.Text = "&Liste aller verwendeten Bilder anzeigen"
        '
        'sepAllBil
        '
        Me.sepAllBil.Name = "sepAllBil"
        Me.sepAllBil.Size = New System.Drawing.Size(440, 6)
        '
        'mnuBildHolen
        '
        Me.mnuBildHolen.Name = "mnuBildHolen"
        Me.mnuBildHolen.Size = New System.Drawing.Size(443, 22)
        Me.mnuBildHolen.Text = "Bild einfügen aus Datei (Alternativ per Drag an Drop aus dem Explorer)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(440, 6)
        '
        'mnuFotoOpen
        '
        Me.mnuFotoOpen.Enabled = False
        Me.mnuFotoOpen.Name = "mnuFotoOpen"
        Me.mnuFotoOpen.Size = New System.Drawing.Size(443, 22)
        Me.mnuFotoOpen.Text = "Bild anzeigen"
        '
        'mnuFotoOpenWith
        '
        Me.mnuFotoOpenWith.Enabled = False
        Me.mnuFotoOpenWith.Name = "mnuFotoOpenWith"
        Me.mnuFotoOpenWith.Size = New System.Drawing.Size(443, 22)
        Me.mnuFotoOpenWith.Text = "Bild anzeigen mit... (Programm auswählen)"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(440, 6)
        '
        'mnuFotoLoeschen
        '
        Me.mnuFotoLoeschen.Enabled = False
        Me.mnuFotoLoeschen.Name = "mnuFotoLoeschen"
        Me.mnuFotoLoeschen.Size = New System.Drawing.Size(443, 22)
        Me.mnuFotoLoeschen.Text = "Bild löschen"
        '
        'sepDrehen
        '
        Me.sepDrehen.Name = "sepDrehen"
        Me.sepDrehen.Size = New System.Drawing.Size(440, 6)
        '
        'mnuDrehen90
        '
        Me.mnuDrehen90.Enabled = False
        Me.mnuDrehen90.Name = "mnuDrehen90"
        Me.mnuDrehen90.Size = New System.Drawing.Size(443, 22)
        Me.mnuDrehen90.Text = "Bild 90° drehen (nach rechts drehen)"
        '
        'mnuDokument
        '
        Me.mnuDokument.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAlleDoks, Me.ToolStripSeparator16, Me.mnuDoksOrdnen, Me.sepDoks, Me.mnuDokHolen, Me.mnuDok2Holen, Me.ToolStripSeparator13, Me.mnuDokOpen, Me.mnuDok2Open, Me.ToolStripSeparator10, Me.mnuDokOpenAuswahl, Me.mnuDok2OpenAusw, Me.ToolStripSeparator15, Me.mnuDelDok, Me.mnuDelDok2})
        Me.mnuDokument.Name = "mnuDokument"
        Me.mnuDokument.Size = New System.Drawing.Size(75, 20)
        Me.mnuDokument.Text = "&Dokument"
        '
        'mnuAlleDoks
        '
        Me.mnuAlleDoks.Name = "mnuAlleDoks"
        Me.mnuAlleDoks.Size = New System.Drawing.Size(334, 22)
        Me.mnuAlleDoks.Text = "Liste aller Dokumente anzeigen"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(331, 6)
        '
        'mnuDoksOrdnen
        '
        Me.mnuDoksOrdnen.Name = "mnuDoksOrdnen"
        Me.mnuDoksOrdnen.Size = New System.Drawing.Size(334, 22)
        Me.mnuDoksOrdnen.Text = "Vorhandene Dokumente neu zuordnen"
        '
        'sepDoks
        '
        Me.sepDoks.Name = "sepDoks"
        Me.sepDoks.Size = New System.Drawing.Size(331, 6)
        '
        'mnuDokHolen
        '
        Me.mnuDokHolen.Name = "mnuDokHolen"
        Me.mnuDokHolen.Size = New System.Drawing.Size(334, 22)
        Me.mnuDokHolen.Text = "Dokument 1 hinzufügen aus Datei"
        '
        'mnuDok2Holen
        '
        Me.mnuDok2Holen.Name = "mnuDok2Holen"
        Me.mnuDok2Holen.Size = New System.Drawing.Size(334, 22)
        Me.mnuDok2Holen.Text = "Dokument 2 hinzufügen aus Datei"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(331, 6)
        '
        'mnuDokOpen
        '
        Me.mnuDokOpen.Enabled = False
        Me.mnuDokOpen.Name = "mnuDokOpen"
        Me.mnuDokOpen.Size = New System.Drawing.Size(334, 22)
        Me.mnuDokOpen.Text = "Dokument 1 anzeigen"
        '
        'mnuDok2Open
        '
        Me.mnuDok2Open.Enabled = False
        Me.mnuDok2Open.Name = "mnuDok2Open"
        Me.mnuDok2Open.Size = New System.Drawing.Size(334, 22)
        Me.mnuDok2Open.Text = "Dokument 2 anzeigen"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(331, 6)
        '
        'mnuDokOpenAuswahl
        '
        Me.mnuDokOpenAuswahl.Enabled = False
        Me.mnuDokOpenAuswahl.Name = "mnuDokOpenAuswahl"
        Me.mnuDokOpenAuswahl.Size = New System.Drawing.Size(334, 22)
        Me.mnuDokOpenAuswahl.Text = "Dokument 1 öffnen mit... (Programm auswählen)"
        '
        'mnuDok2OpenAusw
        '
        Me.mnuDok2OpenAusw.Enabled = False
        Me.mnuDok2OpenAusw.Name = "mnuDok2OpenAusw"
        Me.mnuDok2OpenAusw.Size = New System.Drawing.Size(334, 22)
        Me.mnuDok2OpenAusw.Text = "Dokument 2 öffnen mit... (Programm auswählen)"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(331, 6)
        '
        'mnuDelDok
        '
        Me.mnuDelDok.Enabled = False
        Me.mnuDelDok.Name = "mnuDelDok"
        Me.mnuDelDok.Size = New System.Drawing.Size(334, 22)
        Me.mnuDelDok.Text = "Dokument 1 löschen"
        '
        'mnuDelDok2
        '
        Me.mnuDelDok2.Enabled = False
        Me.mnuDelDok2.Name = "mnuDelDok2"
        Me.mnuDelDok2.Size = New System.Drawing.Size(334, 22)
        Me.mnuDelDok2.Text = "Dokument 2 löschen"
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBrief, Me.TextverarbeitungToolStripMenuItem, Me.sepText, Me.mnuEmailSenden, Me.sepMoJa, Me.mnuProgramme, Me.sepgeb, Me.HyperlinksToolStripMenuItem, Me.ToolStripSeparator8, Me.mnuInfVers})
        Me.mnuExtras.Name = "mnuExtras"
        Me.mnuExtras.Size = New System.Drawing.Size(49, 20)
        Me.mnuExtras.Text = "&Extras"
        '
        'mnuBrief
        '
        Me.mnuBrief.Name = "mnuBrief"
        Me.mnuBrief.Size = New System.Drawing.Size(176, 22)
        Me.mnuBrief.Text = "&Brief Schreiben"
        '
        'TextverarbeitungToolStripMenuItem
        '
        Me.TextverarbeitungToolStripMenuItem.Name = "TextverarbeitungToolStripMenuItem"
        Me.TextverarbeitungToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.TextverarbeitungToolStripMenuItem.Text = "Textverarbeitung"
        '
        'sepText
        '
        Me.sepText.Name = "sepText"
        Me.sepText.Size = New System.Drawing.Size(173, 6)
        '
        'mnuEmailSenden
        '
        Me.mnuEmailSenden.Name = "mnuEmailSenden"
        Me.mnuEmailSenden.Size = New System.Drawing.Size(176, 22)
        Me.mnuEmailSenden.Text = "Email senden"
        '
        'sepMoJa
        '
        Me.sepMoJa.Name = "sepMoJa"
        Me.sepMoJa.Size = New System.Drawing.Size(173, 6)
        '
        'mnuProgramme
        '
        Me.mnuProgramme.Name = "mnuProgramme"
        Me.mnuProgramme.Size = New System.Drawing.Size(176, 22)
        Me.mnuProgramme.Text = "Programme starten"
        '
        'sepgeb
        '
        Me.sepgeb.Name = "sepgeb"
        Me.sepgeb.Size = New System.Drawing.Size(173, 6)
        '
        'HyperlinksToolStripMenuItem
        '
        Me.HyperlinksToolStripMenuItem.Name = "HyperlinksToolStripMenuItem"
        Me.HyperlinksToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.HyperlinksToolStripMenuItem.Text = "Hyperlinks"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(173, 6)
        '
        'mnuInfVers
        '
        Me.mnuInfVers.Name = "mnuInfVers"
        Me.mnuInfVers.Size = New System.Drawing.Size(176, 22)
        Me.mnuInfVers.Text = "INFO Versicherung "
        '
        'mnuAnsicht
        '
        Me.mnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTabellenansicht, Me.mnuDiagrKat})
        Me.mnuAnsicht.Name = "mnuAnsicht"
        Me.mnuAnsicht.Size = New System.Drawing.Size(59, 20)
        Me.mnuAnsicht.Text = "&Ansicht"
        '
        'mnuTabellenansicht
        '
        Me.mnuTabellenansicht.Name = "mnuTabellenansicht"
        Me.mnuTabellenansicht.Size = New System.Drawing.Size(190, 22)
        Me.mnuTabellenansicht.Text = "&Tabellenansicht"
        '
        'mnuDiagrKat
        '
        Me.mnuDiagrKat.Name = "mnuDiagrKat"
        Me.mnuDiagrKat.Size = New System.Drawing.Size(190, 22)
        Me.mnuDiagrKat.Text = "Diagramm Kategorien"
        '
        'mnuOPt
        '
        Me.mnuOPt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPsw, Me.mnuVerkn, Me.sepSicherung, Me.mnuAnzStart, Me.ToolStripSeparator6, Me.mnuPfadSicherung, Me.mnuSicherungBeiEnde, Me.sepAlleLab, Me.mnuResetLabel, Me.sepGarantie, Me.mnuMonate, Me.mnuTage, Me.sepSwAus, Me.mnuHilfeSchaetzWert, Me.mnuAlleSchWertAus, Me.mnuVerwSchaetzWerte, Me.mnuNettoMwSt, Me.mnuWaehrungBearb, Me.mnuSepFonts, Me.mnuFontSizeAuto, Me.mnuOptFontTxt, Me.mnufNameTxt})
        Me.mnuOPt.Name = "mnuOPt"
        Me.mnuOPt.Size = New System.Drawing.Size(69, 20)
        Me.mnuOPt.Text = "&Optionen"
        '
        'mnuPsw
        '
        Me.mnuPsw.Name = "mnuPsw"
        Me.mnuPsw.Size = New System.Drawing.Size(394, 22)
        Me.mnuPsw.Text = "&Passwort einrichten"
        '
        'mnuVerkn
        '
        Me.mnuVerkn.Name = "mnuVerkn"
        Me.mnuVerkn.Size = New System.Drawing.Size(394, 22)
        Me.mnuVerkn.Text = "Verknüpfung auf dem Desktop einrichten"
        '
        'sepSicherung
        '
        Me.sepSicherung.Name = "sepSicherung"
        Me.sepSicherung.Size = New System.Drawing.Size(391, 6)
        '
        'mnuAnzStart
        '
        Me.mnuAnzStart.Checked = True
        Me.mnuAnzStart.CheckOnClick = True
        Me.mnuAnzStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAnzStart.Name = "mnuAnzStart"
        Me.mnuAnzStart.Size = New System.Drawing.Size(394, 22)
        Me.mnuAnzStart.Text = "Bei Programmstart Startfenster Anzeigen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(391, 6)
        '
        'mnuPfadSicherung
        '
        Me.mnuPfadSicherung.Name = "mnuPfadSicherung"
        Me.mnuPfadSicherung.Size = New System.Drawing.Size(394, 22)
        Me.mnuPfadSicherung.Text = "&Pfad für Sicherung festlegen"
        '
        'mnuSicherungBeiEnde
        '
        Me.mnuSicherungBeiEnde.CheckOnClick = True
        Me.mnuSicherungBeiEnde.Name = "mnuSicherungBeiEnde"
        Me.mnuSicherungBeiEnde.Size = New System.Drawing.Size(394, 22)
        Me.mnuSicherungBeiEnde.Text = "Beim Beenden &Sicherungskopie anlegen"
        '
        'sepAlleLab
        '
        Me.sepAlleLab.Name = "sepAlleLab"
        Me.sepAlleLab.Size = New System.Drawing.Size(391, 6)
        '
        'mnuResetLabel
        '
        Me.mnuResetLabel.Name = "mnuResetLabel"
        Me.mnuResetLabel.Size = New System.Drawing.Size(394, 22)
        Me.mnuResetLabel.Text = "Alle Label (Bezeichnungsfelder) auf Standard zurücksetzen"
        '
        'sepGarantie
        '
        Me.sepGarantie.Name = "sepGarantie"
        Me.sepGarantie.Size = New System.Drawing.Size(391, 6)
        '
        'mnuMonate
        '
        Me.mnuMonate.Checked = True
        Me.mnuMonate.CheckOnClick = True
        Me.mnuMonate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuMonate.Name = "mnuMonate"
        Me.mnuMonate.Size = New System.Drawing.Size(394, 22)
        Me.mnuMonate.Text = "Laufzeit Garantie in Monaten"
        '
        'mnuTage
        '
        Me.mnuTage.CheckOnClick = True
        Me.mnuTage.Name = "mnuTage"
        Me.mnuTage.Size = New System.Drawing.Size(394, 22)
        Me.mnuTage.Text = "Laufzeit Garantie in Tagen"
        '
        'sepSwAus
        '
        Me.sepSwAus.Name = "sepSwAus"
        Me.sepSwAus.Size = New System.Drawing.Size(391, 6)
        '
        'mnuHilfeSchaetzWert
        '
        Me.mnuHilfeSchaetzWert.Image = CType(resources.GetObject("mnuHilfeSchaetzWert.Image"), System.Drawing.Image)
        Me.mnuHilfeSchaetzWert.Name = "mnuHilfeSchaetzWert"
        Me.mnuHilfeSchaetzWert.Size = New System.Drawing.Size(394, 22)
        Me.mnuHilfeSchaetzWert.Text = "Hilfe für Zusatz-Felder [Schätzwert, Netto, MwSt, Währung]"
        '
        'mnuAlleSchWertAus
        '
        Me.mnuAlleSchWertAus.Name = "mnuAlleSchWertAus"
        Me.mnuAlleSchWertAus.Size = New System.Drawing.Size(394, 22)
        Me.mnuAlleSchWertAus.Text = "Alle Zusatz-Felder [Schätzwert usw.] ausblenden"
        '
        'mnuVerwSchaetzWerte
        '
        Me.mnuVerwSchaetzWerte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSchaetzwert2, Me.mnuZweiteWaehrung2, Me.mnuNettoMwst2})
        Me.mnuVerwSchaetzWerte.Name = "mnuVerwSchaetzWerte"
        Me.mnuVerwSchaetzWerte.Size = New System.Drawing.Size(394, 22)
        Me.mnuVerwSchaetzWerte.Text = "Verwendung der Felder [Schätzwerte, Netto,MwSt, Währung]"
        '
        'mnuSchaetzwert2
        '
        Me.mnuSchaetzwert2.Checked = True
        Me.mnuSchaetzwert2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSchaetzwert2.Name = "mnuSchaetzwert2"
        Me.mnuSchaetzwert2.Size = New System.Drawing.Size(242, 22)
        Me.mnuSchaetzwert2.Text = "Für Schätzwerte verwenden"
        '
        'mnuZweiteWaehrung2
        '
        Me.mnuZweiteWaehrung2.Name = "mnuZweiteWaehrung2"
        Me.mnuZweiteWaehrung2.Size = New System.Drawing.Size(242, 22)
        Me.mnuZweiteWaehrung2.Text = "Für zweite Währung verwenden"
        '
        'mnuNettoMwst2
        '
        Me.mnuNettoMwst2.Name = "mnuNettoMwst2"
        Me.mnuNettoMwst2.Size = New System.Drawing.Size(242, 22)
        Me.mnuNettoMwst2.Text = "Für Netto und MwSt verwenden"
        '
        'mnuNettoMwSt
        '
        Me.mnuNettoMwSt.Enabled = False
        Me.mnuNettoMwSt.Name = "mnuNettoMwSt"
        Me.mnuNettoMwSt.Size = New System.Drawing.Size(394, 22)
        Me.mnuNettoMwSt.Text = "Für alle Felder Netto-Betrag und MwSt berechnen"
        '
        'mnuWaehrungBearb
        '
        Me.mnuWaehrungBearb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEinkpreisToWaehrung2, Me.mnuAlleSchtzwReset2, Me.mnuUmrechnenWaehrung2, Me.mnuUmrechFak2})
        Me.mnuWaehrungBearb.Name = "mnuWaehrungBearb"
        Me.mnuWaehrungBearb.Size = New System.Drawing.Size(394, 22)
        Me.mnuWaehrungBearb.Text = "Währungsfelder bearbeiten"
        '
        'mnuEinkpreisToWaehrung2
        '
        Me.mnuEinkpreisToWaehrung2.Enabled = False
        Me.mnuEinkpreisToWaehrung2.Name = "mnuEinkpreisToWaehrung2"
        Me.mnuEinkpreisToWaehrung2.Size = New System.Drawing.Size(361, 22)
        Me.mnuEinkpreisToWaehrung2.Text = "Alle Einkaufspreise in Felder 2. Währung übernehmen"
        '
        'mnuAlleSchtzwReset2
        '
        Me.mnuAlleSchtzwReset2.Enabled = False
        Me.mnuAlleSchtzwReset2.Name = "mnuAlleSchtzwReset2"
        Me.mnuAlleSchtzwReset2.Size = New System.Drawing.Size(361, 22)
        Me.mnuAlleSchtzwReset2.Text = "Alle Felder Schätzwerte auf 0,00 zurücksetzen"
        '
        'mnuUmrechnenWaehrung2
        '
        Me.mnuUmrechnenWaehrung2.Enabled = False
        Me.mnuUmrechnenWaehrung2.Name = "mnuUmrechnenWaehrung2"
        Me.mnuUmrechnenWaehrung2.Size = New System.Drawing.Size(361, 22)
        Me.mnuUmrechnenWaehrung2.Text = "Alle Felder 2. Währung in andere Währung umrechnen"
        '
        'mnuUmrechFak2
        '
        Me.mnuUmrechFak2.Enabled = False
        Me.mnuUmrechFak2.Name = "mnuUmrechFak2"
        Me.mnuUmrechFak2.Size = New System.Drawing.Size(361, 22)
        Me.mnuUmrechFak2.Text = "Umrechnungsfaktor anpassen"
        '
        'mnuSepFonts
        '
        Me.mnuSepFonts.Name = "mnuSepFonts"
        Me.mnuSepFonts.Size = New System.Drawing.Size(391, 6)
        '
        'mnuFontSizeAuto
        '
        Me.mnuFontSizeAuto.Checked = True
        Me.mnuFontSizeAuto.CheckOnClick = True
        Me.mnuFontSizeAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuFontSizeAuto.Name = "mnuFontSizeAuto"
        Me.mnuFontSizeAuto.Size = New System.Drawing.Size(394, 22)
        Me.mnuFontSizeAuto.Text = "Schriftgröße automatisch an Fenstergröße anpassen"
        '
        'mnuOptFontTxt
        '
        Me.mnuOptFontTxt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuf8, Me.mnuf9, Me.mnuf10, Me.mnuf12})
        Me.mnuOptFontTxt.Enabled = False
        Me.mnuOptFontTxt.Name = "mnuOptFontTxt"
        Me.mnuOptFontTxt.Size = New System.Drawing.Size(394, 22)
        Me.mnuOptFontTxt.Text = "Schriftgröße für Textfelder einstellen"
        '
        'mnuf8
        '
        Me.mnuf8.Name = "mnuf8"
        Me.mnuf8.Size = New System.Drawing.Size(86, 22)
        Me.mnuf8.Text = "8"
        '
        'mnuf9
        '
        Me.mnuf9.Name = "mnuf9"
        Me.mnuf9.Size = New System.Drawing.Size(86, 22)
        Me.mnuf9.Text = "9"
        '
        'mnuf10
        '
        Me.mnuf10.Name = "mnuf10"
        Me.mnuf10.Size = New System.Drawing.Size(86, 22)
        Me.mnuf10.Text = "10"
        '
        'mnuf12
        '
        Me.mnuf12.Name = "mnuf12"
        Me.mnuf12.Size = New System.Drawing.Size(86, 22)
        Me.mnuf12.Text = "12"
        '
        'mnufNameTxt
        '
        Me.mnufNameTxt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFontTyp})
        Me.mnufNameTxt.Enabled = False
        Me.mnufNameTxt.Name = "mnufNameTxt"
        Me.mnufNameTxt.Size = New System.Drawing.Size(394, 22)
        Me.mnufNameTxt.Text = "Schrift-Typ anpassen"
        '
        'mnuFontTyp
        '
        Me.mnuFontTyp.Items.AddRange(New Object() {"Arial", "Microsoft Sans Serif", "Courier New", "Times New Roman", "Tahoma", "Verdana"})
        Me.mnuFontTyp.Name = "mnuFontTyp"
        Me.mnuFontTyp.Size = New System.Drawing.Size(121, 23)
        Me.mnuFontTyp.Text = "Microsoft Sans Serif"
        '
        'mnuTabellen
        '
        Me.mnuTabellen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuListShowAlle, Me.sepFotos, Me.mnuFotosTab, Me.sepAlleAnz, Me.mnuTabFontSize, Me.mnuFontListe})
        Me.mnuTabellen.Name = "mnuTabellen"
        Me.mnuTabellen.Size = New System.Drawing.Size(43, 20)
        Me.mnuTabellen.Text = "&Liste"
        '
        'mnuListShowAlle
        '
        Me.mnuListShowAlle.Enabled = False
        Me.mnuListShowAlle.Name = "mnuListShowAlle"
        Me.mnuListShowAlle.Size = New System.Drawing.Size(281, 22)
        Me.mnuListShowAlle.Text = "Alle anzeigen"
        '
        'sepFotos
        '
        Me.sepFotos.Name = "sepFotos"
        Me.sepFotos.Size = New System.Drawing.Size(278, 6)
        '
        'mnuFotosTab
        '
        Me.mnuFotosTab.Name = "mnuFotosTab"
        Me.mnuFotosTab.Size = New System.Drawing.Size(281, 22)
        Me.mnuFotosTab.Text = "Fotos in Liste anzeigen"
        '
        'sepAlleAnz
        '
        Me.sepAlleAnz.Name = "sepAlleAnz"
        Me.sepAlleAnz.Size = New System.Drawing.Size(278, 6)
        '
        'mnuTabFontSize
        '
        Me.mnuTabFontSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu8, Me.mnu9, Me.mnu10, Me.mnu12})
        Me.mnuTabFontSize.Name = "mnuTabFontSize"
        Me.mnuTabFontSize.Size = New System.Drawing.Size(281, 22)
        Me.mnuTabFontSize.Text = "Schriftgröße in Liste anpassen"
        Me.mnuTabFontSize.Visible = False
        '
        'mnu8
        '
        Me.mnu8.Name = "mnu8"
        Me.mnu8.Size = New System.Drawing.Size(86, 22)
        Me.mnu8.Text = "8"
        '
        'mnu9
        '
        Me.mnu9.Name = "mnu9"
        Me.mnu9.Size = New System.Drawing.Size(86, 22)
        Me.mnu9.Text = "9"
        '
        'mnu10
        '
        Me.mnu10.Name = "mnu10"
        Me.mnu10.Size = New System.Drawing.Size(86, 22)
        Me.mnu10.Text = "10"
        '
        'mnu12
        '
        Me.mnu12.Name = "mnu12"
        Me.mnu12.Size = New System.Drawing.Size(86, 22)
        Me.mnu12.Text = "12"
        '
        'mnuFontListe
        '
        Me.mnuFontListe.Name = "mnuFontListe"
        Me.mnuFontListe.Size = New System.Drawing.Size(281, 22)
        Me.mnuFontListe.Text = "Schrift Liste umschalten Fett / Standard"
        Me.mnuFontListe.Visible = False
        '
        'mnuRaeume
        '
        Me.mnuRaeume.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewRaum})
        Me.mnuRaeume.Name = "mnuRaeume"
        Me.mnuRaeume.Size = New System.Drawing.Size(56, 20)
        Me.mnuRaeume.Text = "Räume"
        '
        'mnuNewRaum
        '
        Me.mnuNewRaum.Name = "mnuNewRaum"
        Me.mnuNewRaum.Size = New System.Drawing.Size(187, 22)
        Me.mnuNewRaum.Text = "Räume neu zuordnen"
        '
        'mnuKontakt
        '
        Me.mnuKontakt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVersInfo, Me.mnuHsrInfo})
        Me.mnuKontakt.Name = "mnuKontakt"
        Me.mnuKontakt.Size = New System.Drawing.Size(108, 20)
        Me.mnuKontakt.Text = "Info und Kontakt"
        '
        'mnuVersInfo
        '
        Me.mnuVersInfo.Name = "mnuVersInfo"
        Me.mnuVersInfo.Size = New System.Drawing.Size(196, 22)
        Me.mnuVersInfo.Text = "Versicherung"
        '
        'mnuHsrInfo
        '
        Me.mnuHsrInfo.Name = "mnuHsrInfo"
        Me.mnuHsrInfo.Size = New System.Drawing.Size(196, 22)
        Me.mnuHsrInfo.Text = "dalravik-Software fürs Heim"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHilfeHtml, Me.mnuHelp, Me.mnuHilfeListe, Me.mnuHilfeFoto, Me.mnuHilfeGar, Me.mnuHelpSchW, Me.mnuHilfeEtiketten, Me.mnuHilfeBrief, Me.SepInfo, Me.mnuInfo})
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Size = New System.Drawing.Size(24, 20)
        Me.mnuHilfe.Text = "&?"
        '
        'mnuHilfeHtml
        '
        Me.mnuHilfeHtml.Name = "mnuHilfeHtml"
        Me.mnuHilfeHtml.Size = New System.Drawing.Size(289, 22)
        Me.mnuHilfeHtml.Text = "Hilfe (Html)"
        Me.mnuHilfeHtml.Visible = False
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(289, 22)
        Me.mnuHelp.Text = "&Hilfe dieses Fenster"
        '
        'mnuHilfeListe
        '
        Me.mnuHilfeListe.Name = "mnuHilfeListe"
        Me.mnuHilfeListe.Size = New System.Drawing.Size(289, 22)
        Me.mnuHilfeListe.Text = "Hilfe &Listen- u. Gruppenansicht"
        '
        'mnuHilfeFoto
        '
        Me.mnuHilfeFoto.Name = "mnuHilfeFoto"
        Me.mnuHilfeFoto.Size = New System.Drawing.Size(289, 22)
        Me.mnuHilfeFoto.Text = "Hilfe &Foto hinzufügen per Drag and Drop"
        '
        'mnuHilfeGar
        '
        Me.mnuHilfeGar.Name = "mnuHilfeGar"
        Me.mnuHilfeGar.Size = New System.Drawing.Size(289, 22)
        Me.mnuHilfeGar.Text = "Hilfe &Garantie umstellen Monate / Tage"
        '
        'mnuHelpSchW
        '
        Me.mnuHelpSchW.Name = "mnuHelpSchW"
        Me.mnuHelpSchW.Size = New System.Drawing.Size(289, 22)
        Me.mnuHelpSchW.Text = "Hilfe zu &Schätzwert"
        '
        'mnuHilfeEtiketten
        '
        Me.mnuHilfeEtiketten.Name = "mnuHilfeEtiketten"
        Me.mnuHilfeEtiketten.Size = New System.Drawing.Size(289, 22)
        Me.mnuHilfeEtiketten.Text = "Hilfe &Etiketten drucken"
        '
        'mnuHilfeBrief
        '
        Me.mnuHilfeBrief.Name = "mnuHilfeBrief"
        Me.mnuHilfeBrief.Size = New System.Drawing.Size(289, 22)
        Me.mnuHilfeBrief.Text = "Hilfe &Briefbox"
        '
        'SepInfo
        '
        Me.SepInfo.Name = "SepInfo"
        Me.SepInfo.Size = New System.Drawing.Size(286, 6)
        '
        'mnuInfo
        '
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Size = New System.Drawing.Size(289, 22)
        Me.mnuInfo.Text = "&Info"
        '
        'mnuInfox
        '
        Me.mnuInfox.Name = "mnuInfox"
        Me.mnuInfox.Size = New System.Drawing.Size(107, 20)
        Me.mnuInfox.Text = "INFO Vollversion"
        '
        'Toolbar1
        '
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Toolbar1_Button1, Me.tlbNewDs, Me._Toolbar1_Button4, Me.tlbDuplizieren, Me.tlbFotoHolen, Me.tlbBildAnzeigen, Me.tlbDrehen90, Me.btnDokHolen, Me.tlbDokZeigen, Me._Toolbar1_Button10, Me.tlbDiagramm, Me.tlbPrintAusw, Me.tlbSeite, Me.tlbListeDrucken, Me.tlbEtikettten, Me.tlbGebTag, Me.tbaBrief, Me.tlbEnde, Me.ToolStripSeparator4, Me.tlbBlue, Me.tlbGolRed, Me.tlbYel, Me.tlbCyan, Me.tlbGrau, Me.tlbWithe, Me.ToolStripSeparator14, Me.tlbThumbnail})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(884, 42)
        Me.Toolbar1.TabIndex = 113
        '
        '_Toolbar1_Button1
        '
        Me._Toolbar1_Button1.AutoSize = False
        Me._Toolbar1_Button1.Name = "_Toolbar1_Button1"
        Me._Toolbar1_Button1.Size = New System.Drawing.Size(0, 39)
        '
        'tlbNewDs
        '
        Me.tlbNewDs.AutoSize = False
        Me.tlbNewDs.Image = CType(resources.GetObject("tlbNewDs.Image"), System.Drawing.Image)
        Me.tlbNewDs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbNewDs.Name = "tlbNewDs"
        Me.tlbNewDs.Size = New System.Drawing.Size(40, 39)
        Me.tlbNewDs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbNewDs.ToolTipText = "Neuen Artikel hinzufügen"
        '
        '_Toolbar1_Button4
        '
        Me._Toolbar1_Button4.AutoSize = False
        Me._Toolbar1_Button4.Image = CType(resources.GetObject("_Toolbar1_Button4.Image"), System.Drawing.Image)
        Me._Toolbar1_Button4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button4.Name = "_Toolbar1_Button4"
        Me._Toolbar1_Button4.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button4.ToolTipText = "Löscht den aktuellen Artikel"
        '
        'tlbDuplizieren
        '
        Me.tlbDuplizieren.AutoSize = False
        Me.tlbDuplizieren.Image = CType(resources.GetObject("tlbDuplizieren.Image"), System.Drawing.Image)
        Me.tlbDuplizieren.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDuplizieren.Name = "tlbDuplizieren"
        Me.tlbDuplizieren.Size = New System.Drawing.Size(40, 39)
        Me.tlbDuplizieren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbDuplizieren.ToolTipText = "Aktuellen Datensatz duplizieren"
        '
        'tlbFotoHolen
        '
        Me.tlbFotoHolen.AutoSize = False
        Me.tlbFotoHolen.Image = CType(resources.GetObject("tlbFotoHolen.Image"), System.Drawing.Image)
        Me.tlbFotoHolen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbFotoHolen.Name = "tlbFotoHolen"
        Me.tlbFotoHolen.Size = New System.Drawing.Size(40, 39)
        Me.tlbFotoHolen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbFotoHolen.ToolTipText = "Bild einfügen aus Datei"
        '
        'tlbBildAnzeigen
        '
        Me.tlbBildAnzeigen.AutoSize = False
        Me.tlbBildAnzeigen.Enabled = False
        Me.tlbBildAnzeigen.Image = CType(resources.GetObject("tlbBildAnzeigen.Image"), System.Drawing.Image)
        Me.tlbBildAnzeigen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbBildAnzeigen.Name = "tlbBildAnzeigen"
        Me.tlbBildAnzeigen.Size = New System.Drawing.Size(40, 39)
        Me.tlbBildAnzeigen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbBildAnzeigen.ToolTipText = "Bild anzeigen"
        '
        'tlbDrehen90
        '
        Me.tlbDrehen90.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDrehen90.Enabled = False
        Me.tlbDrehen90.Image = CType(resources.GetObject("tlbDrehen90.Image"), System.Drawing.Image)
        Me.tlbDrehen90.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDrehen90.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDrehen90.Name = "tlbDrehen90"
        Me.tlbDrehen90.Size = New System.Drawing.Size(36, 39)
        Me.tlbDrehen90.Text = "Bild drehen 90° rechts"
        '
        'btnDokHolen
        '
        Me.btnDokHolen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDokHolen.Image = CType(resources.GetObject("btnDokHolen.Image"), System.Drawing.Image)
        Me.btnDokHolen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnDokHolen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDokHolen.Name = "btnDokHolen"
        Me.btnDokHolen.Size = New System.Drawing.Size(36, 39)
        Me.btnDokHolen.Text = "Dokument hinzufügen aus Datei"
        '
        'tlbDokZeigen
        '
        Me.tlbDokZeigen.AutoSize = False
        Me.tlbDokZeigen.Enabled = False
        Me.tlbDokZeigen.Image = CType(resources.GetObject("tlbDokZeigen.Image"), System.Drawing.Image)
        Me.tlbDokZeigen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDokZeigen.Name = "tlbDokZeigen"
        Me.tlbDokZeigen.Size = New System.Drawing.Size(40, 39)
        Me.tlbDokZeigen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbDokZeigen.ToolTipText = "Dokument ansehen"
        '
        '_Toolbar1_Button10
        '
        Me._Toolbar1_Button10.AutoSize = False
        Me._Toolbar1_Button10.Image = CType(resources.GetObject("_Toolbar1_Button10.Image"), System.Drawing.Image)
        Me._Toolbar1_Button10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button10.Name = "_Toolbar1_Button10"
        Me._Toolbar1_Button10.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button10.ToolTipText = "Ansicht Tabelle"
        '
        'tlbDiagramm
        '
        Me.tlbDiagramm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDiagramm.Image = CType(resources.GetObject("tlbDiagramm.Image"), System.Drawing.Image)
        Me.tlbDiagramm.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDiagramm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDiagramm.Name = "tlbDiagramm"
        Me.tlbDiagramm.Size = New System.Drawing.Size(36, 39)
        Me.tlbDiagramm.ToolTipText = "Diagramm Summen Kategorien"
        '
        'tlbPrintAusw
        '
        Me.tlbPrintAusw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPrintAusw.Image = CType(resources.GetObject("tlbPrintAusw.Image"), System.Drawing.Image)
        Me.tlbPrintAusw.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintAusw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPrintAusw.Name = "tlbPrintAusw"
        Me.tlbPrintAusw.Size = New System.Drawing.Size(36, 39)
        Me.tlbPrintAusw.Text = "Drucken mit Auswahl Zeilen + Spalten"
        '
        'tlbSeite
        '
        Me.tlbSeite.AutoSize = False
        Me.tlbSeite.Image = CType(resources.GetObject("tlbSeite.Image"), System.Drawing.Image)
        Me.tlbSeite.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbSeite.Name = "tlbSeite"
        Me.tlbSeite.Size = New System.Drawing.Size(40, 39)
        Me.tlbSeite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbSeite.ToolTipText = "Aktuellen Artikel drucken Karteikarte DIN A5"
        '
        'tlbListeDrucken
        '
        Me.tlbListeDrucken.AutoSize = False
        Me.tlbListeDrucken.Image = CType(resources.GetObject("tlbListeDrucken.Image"), System.Drawing.Image)
        Me.tlbListeDrucken.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbListeDrucken.Name = "tlbListeDrucken"
        Me.tlbListeDrucken.Size = New System.Drawing.Size(40, 39)
        Me.tlbListeDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbListeDrucken.ToolTipText = "Aktuellen Artikel drucken Karteikarte DIN A4"
        '
        'tlbEtikettten
        '
        Me.tlbEtikettten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbEtikettten.Image = CType(resources.GetObject("tlbEtikettten.Image"), System.Drawing.Image)
        Me.tlbEtikettten.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbEtikettten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbEtikettten.Name = "tlbEtikettten"
        Me.tlbEtikettten.Size = New System.Drawing.Size(36, 39)
        Me.tlbEtikettten.Text = "Etiketten drucken"
        '
        'tlbGebTag
        '
        Me.tlbGebTag.AutoSize = False
        Me.tlbGebTag.Image = CType(resources.GetObject("tlbGebTag.Image"), System.Drawing.Image)
        Me.tlbGebTag.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbGebTag.Name = "tlbGebTag"
        Me.tlbGebTag.Size = New System.Drawing.Size(40, 39)
        Me.tlbGebTag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbGebTag.ToolTipText = "Übersicht Garantie - Laufzeiten"
        '
        'tbaBrief
        '
        Me.tbaBrief.AutoSize = False
        Me.tbaBrief.Image = CType(resources.GetObject("tbaBrief.Image"), System.Drawing.Image)
        Me.tbaBrief.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbaBrief.Name = "tbaBrief"
        Me.tbaBrief.Size = New System.Drawing.Size(40, 39)
        Me.tbaBrief.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tbaBrief.ToolTipText = "BriefBox öffnen"
        '
        'tlbEnde
        '
        Me.tlbEnde.AutoSize = False
        Me.tlbEnde.Image = CType(resources.GetObject("tlbEnde.Image"), System.Drawing.Image)
        Me.tlbEnde.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbEnde.Name = "tlbEnde"
        Me.tlbEnde.Size = New System.Drawing.Size(40, 39)
        Me.tlbEnde.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbEnde.ToolTipText = "Beenden"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 42)
        '
        'tlbBlue
        '
        Me.tlbBlue.AutoSize = False
        Me.tlbBlue.BackColor = System.Drawing.SystemColors.Control
        Me.tlbBlue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tlbBlue.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbBlue.Image = CType(resources.GetObject("tlbBlue.Image"), System.Drawing.Image)
        Me.tlbBlue.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbBlue.Name = "tlbBlue"
        Me.tlbBlue.Size = New System.Drawing.Size(22, 22)
        Me.tlbBlue.ToolTipText = "Alternative Farbe für Tabelle Blau"
        '
        'tlbGolRed
        '
        Me.tlbGolRed.AutoSize = False
        Me.tlbGolRed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbGolRed.Image = CType(resources.GetObject("tlbGolRed.Image"), System.Drawing.Image)
        Me.tlbGolRed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbGolRed.Name = "tlbGolRed"
        Me.tlbGolRed.Size = New System.Drawing.Size(22, 22)
        Me.tlbGolRed.Text = "ToolStripButton1"
        Me.tlbGolRed.ToolTipText = "Alternative Farbe für Tabelle golden red"
        '
        'tlbYel
        '
        Me.tlbYel.AutoSize = False
        Me.tlbYel.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.tlbYel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbYel.Image = CType(resources.GetObject("tlbYel.Image"), System.Drawing.Image)
        Me.tlbYel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbYel.Name = "tlbYel"
        Me.tlbYel.Size = New System.Drawing.Size(22, 22)
        Me.tlbYel.ToolTipText = "Alternative Farbe für Tabelle gelb"
        '
        'tlbCyan
        '
        Me.tlbCyan.AutoSize = False
        Me.tlbCyan.BackColor = System.Drawing.Color.MintCream
        Me.tlbCyan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tlbCyan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbCyan.Image = CType(resources.GetObject("tlbCyan.Image"), System.Drawing.Image)
        Me.tlbCyan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbCyan.Name = "tlbCyan"
        Me.tlbCyan.Size = New System.Drawing.Size(22, 22)
        Me.tlbCyan.ToolTipText = "Alternative Farbe für Tabelle hellgrün"
        '
        'tlbGrau
        '
        Me.tlbGrau.AutoSize = False
        Me.tlbGrau.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbGrau.Image = CType(resources.GetObject("tlbGrau.Image"), System.Drawing.Image)
        Me.tlbGrau.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbGrau.Name = "tlbGrau"
        Me.tlbGrau.Size = New System.Drawing.Size(22, 22)
        Me.tlbGrau.Text = "ToolStripButton1"
        Me.tlbGrau.ToolTipText = "Alternative Farbe für Tabelle graz"
        '
        'tlbWithe
        '
        Me.tlbWithe.AutoSize = False
        Me.tlbWithe.BackColor = System.Drawing.Color.White
        Me.tlbWithe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tlbWithe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbWithe.Image = CType(resources.GetObject("tlbWithe.Image"), System.Drawing.Image)
        Me.tlbWithe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbWithe.Name = "tlbWithe"
        Me.tlbWithe.Size = New System.Drawing.Size(22, 22)
        Me.tlbWithe.ToolTipText = "Alternative Farbe für Tabelle weiss"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 42)
        '
        'tlbThumbnail
        '
        Me.tlbThumbnail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbThumbnail.Image = CType(resources.GetObject("tlbThumbnail.Image"), System.Drawing.Image)
        Me.tlbThumbnail.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbThumbnail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbThumbnail.Name = "tlbThumbnail"
        Me.tlbThumbnail.Size = New System.Drawing.Size(36, 39)
        Me.tlbThumbnail.ToolTipText = "Bilder in Liste ein- / ausblenden"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 12
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.86526!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.01646!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.75439!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.42105!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnEdEkOrt, 6, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.btnEdHersteller, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFind, 10, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.cboSuchen, 10, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSuchen, 10, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 10, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDatenFiltern, 11, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSuche, 10, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.TextBox1, 6, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.imgSperre, 5, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRaum, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.btnKat, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.btnBeschr, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnUmrFakAnp, 5, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.btnListeGar, 9, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 10, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdEmail, 5, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdInternet, 5, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.btnGarAnf, 9, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.cboRaum, 8, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Picture1, 6, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.List1, 10, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblBeschreibung, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblKategorie, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRaum, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblHersteller, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblKaufdatum, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblModellTyp, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.lblModellNr, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSerienNr, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.lblInventarNr, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.lblInternet, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.lblDifferenz, 0, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.lblAnmerkung, 0, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblEinkOrt, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtBeschreibung, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtKategorie, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtRaum, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtHersteller, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtKaufdatum, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEinkaufsort, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtModTyp, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.txtModNr, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSerienNr, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDiff, 2, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.txtInventarNr, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAnm, 1, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.txtStck, 1, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.lblStck, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.lblEinkPreis, 0, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEinkPreis, 1, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFreiX, 6, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFrei, 8, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.grdPrint, 6, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelFoto, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtInternet, 1, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.btnKalender, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPreisJeStck, 1, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPreisJeStck, 0, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSumGesamt, 0, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSumGes, 1, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.txtGarEnde, 8, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.txtGarRest, 8, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.txtGarDauer, 8, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.txtGarAnfang, 8, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.lblGarEnde, 6, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.lblGarRest, 6, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.lblGarDauer, 6, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.lblGarAnfang, 6, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.txtServiceTel, 8, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.lblServiceTel, 6, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.cboKategorie, 8, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.lblServiceEmail, 0, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEmail, 1, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.cboFilterList1, 8, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFilterRaum, 6, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFilterKat, 6, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.lblFilter, 6, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAlle, 6, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.btnHoleDatum, 8, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.delGarantie, 9, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRechnGar, 9, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 0, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSchaetzwert, 0, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSchWert, 2, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSumSchWert, 2, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSumSchaetzw, 0, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.imgSumme, 3, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.txtKennung, 4, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAnmAnzZeilen, 4, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.txtWaehrung2, 4, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.txtWaehrung, 4, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.cboYear, 8, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFormSuche, 10, 22)
        Me.TableLayoutPanel2.Controls.Add(Me.chkSilb, 11, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFind, 11, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.imgEdit, 5, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 4, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.btnHilfeSchW, 5, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.btnNettoMwSt, 1, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.btnUmrechnen, 1, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.txtMwSt, 1, 19)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 66)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 24
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 0.4591207!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326793!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.326797!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.330967!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.330984!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.327751!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.342096!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(884, 580)
        Me.TableLayoutPanel2.TabIndex = 114
        '
        'btnEdEkOrt
        '
        Me.btnEdEkOrt.AutoSize = True
        Me.btnEdEkOrt.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdEkOrt.BackgroundImage = CType(resources.GetObject("btnEdEkOrt.BackgroundImage"), System.Drawing.Image)
        Me.btnEdEkOrt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnEdEkOrt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEdEkOrt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.btnEdEkOrt.Location = New System.Drawing.Point(346, 128)
        Me.btnEdEkOrt.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEdEkOrt.Name = "btnEdEkOrt"
        Me.btnEdEkOrt.Size = New System.Drawing.Size(23, 23)
        Me.btnEdEkOrt.TabIndex = 237
        Me.ToolTip1.SetToolTip(Me.btnEdEkOrt, "Feld Raum editieren")
        Me.btnEdEkOrt.UseVisualStyleBackColor = False
        '
        'btnEdHersteller
        '
        Me.btnEdHersteller.AutoSize = True
        Me.btnEdHersteller.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdHersteller.BackgroundImage = CType(resources.GetObject("btnEdHersteller.BackgroundImage"), System.Drawing.Image)
        Me.btnEdHersteller.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnEdHersteller.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEdHersteller.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.btnEdHersteller.Location = New System.Drawing.Point(346, 78)
        Me.btnEdHersteller.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEdHersteller.Name = "btnEdHersteller"
        Me.btnEdHersteller.Size = New System.Drawing.Size(23, 23)
        Me.btnEdHersteller.TabIndex = 236
        Me.ToolTip1.SetToolTip(Me.btnEdHersteller, "Feld Raum editieren")
        Me.btnEdHersteller.UseVisualStyleBackColor = False
        '
        'txtFind
        '
        Me.txtFind.BackColor = System.Drawing.Color.White
        Me.txtFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFind.Location = New System.Drawing.Point(628, 452)
        Me.txtFind.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(119, 20)
        Me.txtFind.TabIndex = 27
        Me.txtFind.Text = "Suchwort"
        Me.ToolTip1.SetToolTip(Me.txtFind, "Suchwort eingeben")
        '
        'cboSuchen
        '
        Me.cboSuchen.BackColor = System.Drawing.Color.Honeydew
        Me.cboSuchen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSuchen.FormattingEnabled = True
        Me.cboSuchen.Location = New System.Drawing.Point(628, 427)
        Me.cboSuchen.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cboSuchen.Name = "cboSuchen"
        Me.cboSuchen.Size = New System.Drawing.Size(119, 21)
        Me.cboSuchen.TabIndex = 26
        Me.cboSuchen.Text = "Auswahl Spalte"
        Me.ToolTip1.SetToolTip(Me.cboSuchen, "In welchem Feld soll gesucht werden")
        '
        'btnSuchen
        '
        Me.btnSuchen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSuchen.Enabled = False
        Me.btnSuchen.Location = New System.Drawing.Point(628, 503)
        Me.btnSuchen.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.Size = New System.Drawing.Size(118, 23)
        Me.btnSuchen.TabIndex = 164
        Me.btnSuchen.Text = "Suchen"
        Me.ToolTip1.SetToolTip(Me.btnSuchen, "In allen Feldern suchen")
        Me.btnSuchen.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel2, 2)
        Me.Panel2.Controls.Add(Me.imgFirst)
        Me.Panel2.Controls.Add(Me.imgPrev)
        Me.Panel2.Controls.Add(Me.imgLast)
        Me.Panel2.Controls.Add(Me.imgNext)
        Me.Panel2.Controls.Add(Me.imgNew)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(625, 402)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(259, 25)
        Me.Panel2.TabIndex = 258
        '
        'imgFirst
        '
        Me.imgFirst.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgFirst.Image = CType(resources.GetObject("imgFirst.Image"), System.Drawing.Image)
        Me.imgFirst.Location = New System.Drawing.Point(55, 3)
        Me.imgFirst.Margin = New System.Windows.Forms.Padding(0)
        Me.imgFirst.Name = "imgFirst"
        Me.imgFirst.Size = New System.Drawing.Size(18, 16)
        Me.imgFirst.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgFirst.TabIndex = 156
        Me.imgFirst.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgFirst, "Erster Datensatz")
        '
        'imgPrev
        '
        Me.imgPrev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgPrev.Image = CType(resources.GetObject("imgPrev.Image"), System.Drawing.Image)
        Me.imgPrev.Location = New System.Drawing.Point(87, 3)
        Me.imgPrev.Margin = New System.Windows.Forms.Padding(0)
        Me.imgPrev.Name = "imgPrev"
        Me.imgPrev.Size = New System.Drawing.Size(18, 16)
        Me.imgPrev.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgPrev.TabIndex = 157
        Me.imgPrev.TabStop = False
        '
        'imgLast
        '
        Me.imgLast.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgLast.Image = CType(resources.GetObject("imgLast.Image"), System.Drawing.Image)
        Me.imgLast.Location = New System.Drawing.Point(176, 3)
        Me.imgLast.Margin = New System.Windows.Forms.Padding(0)
        Me.imgLast.Name = "imgLast"
        Me.imgLast.Size = New System.Drawing.Size(18, 16)
        Me.imgLast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgLast.TabIndex = 160
        Me.imgLast.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgLast, "Letzte Datensatz")
        '
        'imgNext
        '
        Me.imgNext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgNext.Image = CType(resources.GetObject("imgNext.Image"), System.Drawing.Image)
        Me.imgNext.Location = New System.Drawing.Point(149, 3)
        Me.imgNext.Margin = New System.Windows.Forms.Padding(0)
        Me.imgNext.Name = "imgNext"
        Me.imgNext.Size = New System.Drawing.Size(18, 16)
        Me.imgNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgNext.TabIndex = 158
        Me.imgNext.TabStop = False
        '
        'imgNew
        '
        Me.imgNew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgNew.Image = CType(resources.GetObject("imgNew.Image"), System.Drawing.Image)
        Me.imgNew.Location = New System.Drawing.Point(119, 3)
        Me.imgNew.Margin = New System.Windows.Forms.Padding(0)
        Me.imgNew.Name = "imgNew"
        Me.imgNew.Size = New System.Drawing.Size(18, 16)
        Me.imgNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgNew.TabIndex = 159
        Me.imgNew.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgNew, "Neuen Datensatz anlegen")
        '
        'btnDatenFiltern
        '
        Me.btnDatenFiltern.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDatenFiltern.Enabled = False
        Me.btnDatenFiltern.Location = New System.Drawing.Point(752, 503)
        Me.btnDatenFiltern.Margin = New System.Windows.Forms.Padding(5, 1, 1, 1)
        Me.btnDatenFiltern.Name = "btnDatenFiltern"
        Me.btnDatenFiltern.Size = New System.Drawing.Size(131, 23)
        Me.btnDatenFiltern.TabIndex = 162
        Me.btnDatenFiltern.Text = "Filtern"
        Me.ToolTip1.SetToolTip(Me.btnDatenFiltern, "In allen Feldern suchen")
        Me.btnDatenFiltern.UseVisualStyleBackColor = True
        '
        'txtSuche
        '
        Me.txtSuche.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtSuche, 2)
        Me.txtSuche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSuche.Location = New System.Drawing.Point(628, 478)
        Me.txtSuche.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
        Me.txtSuche.Name = "txtSuche"
        Me.txtSuche.Size = New System.Drawing.Size(255, 20)
        Me.txtSuche.TabIndex = 163
        Me.txtSuche.Text = "Erweiterte Suche (in allen Feldern)"
        Me.ToolTip1.SetToolTip(Me.txtSuche, "Suchwort eingeben")
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Bisque
        Me.TableLayoutPanel2.SetColumnSpan(Me.TextBox1, 2)
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(348, 205)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(103, 20)
        Me.TextBox1.TabIndex = 201
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Filter Jahr"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'imgSperre
        '
        Me.imgSperre.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.imgSperre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgSperre.Image = CType(resources.GetObject("imgSperre.Image"), System.Drawing.Image)
        Me.imgSperre.Location = New System.Drawing.Point(318, 306)
        Me.imgSperre.Margin = New System.Windows.Forms.Padding(1)
        Me.imgSperre.Name = "imgSperre"
        Me.imgSperre.Size = New System.Drawing.Size(16, 16)
        Me.imgSperre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgSperre.TabIndex = 138
        Me.imgSperre.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgSperre, "Summen neu berechnen")
        Me.imgSperre.Visible = False
        '
        'btnRaum
        '
        Me.btnRaum.AutoSize = True
        Me.btnRaum.BackColor = System.Drawing.SystemColors.Control
        Me.btnRaum.BackgroundImage = CType(resources.GetObject("btnRaum.BackgroundImage"), System.Drawing.Image)
        Me.btnRaum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnRaum.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRaum.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.btnRaum.Location = New System.Drawing.Point(346, 53)
        Me.btnRaum.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRaum.Name = "btnRaum"
        Me.btnRaum.Size = New System.Drawing.Size(23, 23)
        Me.btnRaum.TabIndex = 235
        Me.ToolTip1.SetToolTip(Me.btnRaum, "Feld Raum editieren")
        Me.btnRaum.UseVisualStyleBackColor = False
        '
        'btnKat
        '
        Me.btnKat.AutoSize = True
        Me.btnKat.BackColor = System.Drawing.SystemColors.Control
        Me.btnKat.BackgroundImage = CType(resources.GetObject("btnKat.BackgroundImage"), System.Drawing.Image)
        Me.btnKat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnKat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnKat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.btnKat.Location = New System.Drawing.Point(346, 28)
        Me.btnKat.Margin = New System.Windows.Forms.Padding(1)
        Me.btnKat.Name = "btnKat"
        Me.btnKat.Size = New System.Drawing.Size(23, 23)
        Me.btnKat.TabIndex = 235
        Me.ToolTip1.SetToolTip(Me.btnKat, "Feld Kategorie editieren")
        Me.btnKat.UseVisualStyleBackColor = False
        '
        'btnBeschr
        '
        Me.btnBeschr.AutoSize = True
        Me.btnBeschr.BackColor = System.Drawing.SystemColors.Control
        Me.btnBeschr.BackgroundImage = CType(resources.GetObject("btnBeschr.BackgroundImage"), System.Drawing.Image)
        Me.btnBeschr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnBeschr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBeschr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.btnBeschr.Location = New System.Drawing.Point(346, 3)
        Me.btnBeschr.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBeschr.Name = "btnBeschr"
        Me.btnBeschr.Size = New System.Drawing.Size(23, 23)
        Me.btnBeschr.TabIndex = 235
        Me.ToolTip1.SetToolTip(Me.btnBeschr, "Feld Beschreibung editieren")
        Me.btnBeschr.UseVisualStyleBackColor = False
        '
        'btnUmrFakAnp
        '
        Me.btnUmrFakAnp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnUmrFakAnp.Image = CType(resources.GetObject("btnUmrFakAnp.Image"), System.Drawing.Image)
        Me.btnUmrFakAnp.Location = New System.Drawing.Point(319, 429)
        Me.btnUmrFakAnp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnUmrFakAnp.Name = "btnUmrFakAnp"
        Me.btnUmrFakAnp.Size = New System.Drawing.Size(24, 21)
        Me.btnUmrFakAnp.TabIndex = 279
        Me.ToolTip1.SetToolTip(Me.btnUmrFakAnp, "Umrechnungsfaktor anpassen")
        Me.btnUmrFakAnp.UseVisualStyleBackColor = True
        Me.btnUmrFakAnp.Visible = False
        '
        'btnListeGar
        '
        Me.btnListeGar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnListeGar.Image = CType(resources.GetObject("btnListeGar.Image"), System.Drawing.Image)
        Me.btnListeGar.Location = New System.Drawing.Point(561, 453)
        Me.btnListeGar.Margin = New System.Windows.Forms.Padding(0, 1, 3, 0)
        Me.btnListeGar.Name = "btnListeGar"
        Me.btnListeGar.Size = New System.Drawing.Size(61, 24)
        Me.btnListeGar.TabIndex = 278
        Me.btnListeGar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnListeGar, "Liste Garantiezeiten anzeigen")
        Me.btnListeGar.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TableLayoutPanel2.SetColumnSpan(Me.TabControl1, 2)
        Me.TabControl1.Controls.Add(Me.a)
        Me.TabControl1.Controls.Add(Me.b)
        Me.TabControl1.Controls.Add(Me.c)
        Me.TabControl1.Controls.Add(Me.d)
        Me.TabControl1.Controls.Add(Me.e)
        Me.TabControl1.Controls.Add(Me.f)
        Me.TabControl1.Controls.Add(Me.g)
        Me.TabControl1.Controls.Add(Me.h)
        Me.TabControl1.Controls.Add(Me.i)
        Me.TabControl1.Controls.Add(Me.j)
        Me.TabControl1.Controls.Add(Me.k)
        Me.TabControl1.Controls.Add(Me.l)
        Me.TabControl1.Controls.Add(Me.m)
        Me.TabControl1.Controls.Add(Me.n)
        Me.TabControl1.Controls.Add(Me.o)
        Me.TabControl1.Controls.Add(Me.p)
        Me.TabControl1.Controls.Add(Me.q)
        Me.TabControl1.Controls.Add(Me.r)
        Me.TabControl1.Controls.Add(Me.s)
        Me.TabControl1.Controls.Add(Me.t)
        Me.TabControl1.Controls.Add(Me.u)
        Me.TabControl1.Controls.Add(Me.v)
        Me.TabControl1.Controls.Add(Me.w)
        Me.TabControl1.Controls.Add(Me.x)
        Me.TabControl1.Controls.Add(Me.y)
        Me.TabControl1.Controls.Add(Me.z)
        Me.TabControl1.Controls.Add(Me.NoAusw)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ItemSize = New System.Drawing.Size(21, 25)
        Me.TabControl1.Location = New System.Drawing.Point(625, 2)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(1, 1)
        Me.TableLayoutPanel2.SetRowSpan(Me.TabControl1, 5)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(259, 125)
        Me.TabControl1.TabIndex = 279
        Me.ToolTip1.SetToolTip(Me.TabControl1, "Filtern nach ausgewähltem Zeichen  [ * ] = alle Daten)")
        '
        'a
        '
        Me.a.Location = New System.Drawing.Point(4, 113)
        Me.a.Name = "a"
        Me.a.Padding = New System.Windows.Forms.Padding(3)
        Me.a.Size = New System.Drawing.Size(251, 8)
        Me.a.TabIndex = 0
        Me.a.Text = "A"
        Me.a.UseVisualStyleBackColor = True
        '
        'b
        '
        Me.b.AutoScroll = True
        Me.b.Location = New System.Drawing.Point(4, 113)
        Me.b.Name = "b"
        Me.b.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.b.Size = New System.Drawing.Size(249, 8)
        Me.b.TabIndex = 1
        Me.b.Text = "B"
        Me.b.UseVisualStyleBackColor = True
        '
        'c
        '
        Me.c.Location = New System.Drawing.Point(4, 113)
        Me.c.Name = "c"
        Me.c.Size = New System.Drawing.Size(249, 8)
        Me.c.TabIndex = 2
        Me.c.Text = "C"
        Me.c.UseVisualStyleBackColor = True
        '
        'd
        '
        Me.d.Location = New System.Drawing.Point(4, 113)
        Me.d.Name = "d"
        Me.d.Size = New System.Drawing.Size(249, 8)
        Me.d.TabIndex = 3
        Me.d.Text = "D"
        Me.d.UseVisualStyleBackColor = True
        '
        'e
        '
        Me.e.Location = New System.Drawing.Point(4, 113)
        Me.e.Name = "e"
        Me.e.Size = New System.Drawing.Size(249, 8)
        Me.e.TabIndex = 4
        Me.e.Text = "E"
        Me.e.UseVisualStyleBackColor = True
        '
        'f
        '
        Me.f.Location = New System.Drawing.Point(4, 113)
        Me.f.Name = "f"
        Me.f.Size = New System.Drawing.Size(249, 8)
        Me.f.TabIndex = 5
        Me.f.Text = "F"
        Me.f.UseVisualStyleBackColor = True
        '
        'g
        '
        Me.g.Location = New System.Drawing.Point(4, 113)
        Me.g.Name = "g"
        Me.g.Size = New System.Drawing.Size(249, 8)
        Me.g.TabIndex = 6
        Me.g.Text = "G"
        Me.g.UseVisualStyleBackColor = True
        '
        'h
        '
        Me.h.Location = New System.Drawing.Point(4, 113)
        Me.h.Name = "h"
        Me.h.Size = New System.Drawing.Size(249, 8)
        Me.h.TabIndex = 7
        Me.h.Text = "H"
        Me.h.UseVisualStyleBackColor = True
        '
        'i
        '
        Me.i.Location = New System.Drawing.Point(4, 113)
        Me.i.Name = "i"
        Me.i.Size = New System.Drawing.Size(249, 8)
        Me.i.TabIndex = 25
        Me.i.Text = "I"
        Me.i.UseVisualStyleBackColor = True
        '
        'j
        '
        Me.j.Location = New System.Drawing.Point(4, 113)
        Me.j.Name = "j"
        Me.j.Size = New System.Drawing.Size(249, 8)
        Me.j.TabIndex = 8
        Me.j.Text = "J"
        Me.j.UseVisualStyleBackColor = True
        '
        'k
        '
        Me.k.Location = New System.Drawing.Point(4, 113)
        Me.k.Name = "k"
        Me.k.Size = New System.Drawing.Size(249, 8)
        Me.k.TabIndex = 9
        Me.k.Text = "K"
        Me.k.UseVisualStyleBackColor = True
        '
        'l
        '
        Me.l.Location = New System.Drawing.Point(4, 113)
        Me.l.Name = "l"
        Me.l.Size = New System.Drawing.Size(249, 8)
        Me.l.TabIndex = 10
        Me.l.Text = "L"
        Me.l.UseVisualStyleBackColor = True
        '
        'm
        '
        Me.m.Location = New System.Drawing.Point(4, 113)
        Me.m.Name = "m"
        Me.m.Size = New System.Drawing.Size(249, 8)
        Me.m.TabIndex = 11
        Me.m.Text = "M"
        Me.m.UseVisualStyleBackColor = True
        '
        'n
        '
        Me.n.Location = New System.Drawing.Point(4, 113)
        Me.n.Name = "n"
        Me.n.Size = New System.Drawing.Size(249, 8)
        Me.n.TabIndex = 12
        Me.n.Text = "N"
        Me.n.UseVisualStyleBackColor = True
        '
        'o
        '
        Me.o.Location = New System.Drawing.Point(4, 113)
        Me.o.Name = "o"
        Me.o.Size = New System.Drawing.Size(249, 8)
        Me.o.TabIndex = 13
        Me.o.Text = "O"
        Me.o.UseVisualStyleBackColor = True
        '
        'p
        '
        Me.p.Location = New System.Drawing.Point(4, 113)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(249, 8)
        Me.p.TabIndex = 14
        Me.p.Text = "P"
        Me.p.UseVisualStyleBackColor = True
        '
        'q
        '
        Me.q.Location = New System.Drawing.Point(4, 113)
        Me.q.Name = "q"
        Me.q.Size = New System.Drawing.Size(249, 8)
        Me.q.TabIndex = 15
        Me.q.Text = "Q"
        Me.q.UseVisualStyleBackColor = True
        '
        'r
        '
        Me.r.Location = New System.Drawing.Point(4, 113)
        Me.r.Name = "r"
        Me.r.Size = New System.Drawing.Size(249, 8)
        Me.r.TabIndex = 16
        Me.r.Text = "R"
        Me.r.UseVisualStyleBackColor = True
        '
        's
        '
        Me.s.Location = New System.Drawing.Point(4, 113)
        Me.s.Name = "s"
        Me.s.Size = New System.Drawing.Size(249, 8)
        Me.s.TabIndex = 17
        Me.s.Text = "S"
        Me.s.UseVisualStyleBackColor = True
        '
        't
        '
        Me.t.Location = New System.Drawing.Point(4, 113)
        Me.t.Name = "t"
        Me.t.Size = New System.Drawing.Size(249, 8)
        Me.t.TabIndex = 18
        Me.t.Text = "T"
        Me.t.UseVisualStyleBackColor = True
        '
        'u
        '
        Me.u.Location = New System.Drawing.Point(4, 113)
        Me.u.Name = "u"
        Me.u.Size = New System.Drawing.Size(249, 8)
        Me.u.TabIndex = 19
        Me.u.Text = "U"
        Me.u.UseVisualStyleBackColor = True
        '
        'v
        '
        Me.v.Location = New System.Drawing.Point(4, 113)
        Me.v.Name = "v"
        Me.v.Size = New System.Drawing.Size(249, 8)
        Me.v.TabIndex = 20
        Me.v.Text = "V"
        Me.v.UseVisualStyleBackColor = True
        '
        'w
        '
        Me.w.Location = New System.Drawing.Point(4, 113)
        Me.w.Name = "w"
        Me.w.Size = New System.Drawing.Size(249, 8)
        Me.w.TabIndex = 21
        Me.w.Text = "W"
        Me.w.UseVisualStyleBackColor = True
        '
        'x
        '
        Me.x.Location = New System.Drawing.Point(4, 113)
        Me.x.Name = "x"
        Me.x.Size = New System.Drawing.Size(249, 8)
        Me.x.TabIndex = 22
        Me.x.Text = "X"
        Me.x.UseVisualStyleBackColor = True
        '
        'y
        '
        Me.y.Location = New System.Drawing.Point(4, 113)
        Me.y.Name = "y"
        Me.y.Size = New System.Drawing.Size(249, 8)
        Me.y.TabIndex = 23
        Me.y.Text = "Y"
        Me.y.UseVisualStyleBackColor = True
        '
        'z
        '
        Me.z.Location = New System.Drawing.Point(4, 113)
        Me.z.Name = "z"
        Me.z.Size = New System.Drawing.Size(249, 8)
        Me.z.TabIndex = 24
        Me.z.Text = "Z"
        Me.z.UseVisualStyleBackColor = True
        '
        'NoAusw
        '
        Me.NoAusw.Location = New System.Drawing.Point(4, 113)
        Me.NoAusw.Name = "NoAusw"
        Me.NoAusw.Size = New System.Drawing.Size(249, 8)
        Me.NoAusw.TabIndex = 26
        Me.NoAusw.Text = "Alle"
        Me.NoAusw.UseVisualStyleBackColor = True
        '
        'cmdEmail
        '
        Me.cmdEmail.Image = CType(resources.GetObject("cmdEmail.Image"), System.Drawing.Image)
        Me.cmdEmail.Location = New System.Drawing.Point(319, 279)
        Me.cmdEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(24, 21)
        Me.cmdEmail.TabIndex = 252
        Me.ToolTip1.SetToolTip(Me.cmdEmail, "Email senden (Standard Emailprogramm)")
        Me.cmdEmail.UseVisualStyleBackColor = True
        '
        'cmdInternet
        '
        Me.cmdInternet.Image = CType(resources.GetObject("cmdInternet.Image"), System.Drawing.Image)
        Me.cmdInternet.Location = New System.Drawing.Point(319, 254)
        Me.cmdInternet.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdInternet.Name = "cmdInternet"
        Me.cmdInternet.Size = New System.Drawing.Size(24, 21)
        Me.cmdInternet.TabIndex = 251
        Me.ToolTip1.SetToolTip(Me.cmdInternet, "Internetseite anzeigen")
        Me.cmdInternet.UseVisualStyleBackColor = True
        '
        'btnGarAnf
        '
        Me.btnGarAnf.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGarAnf.Image = CType(resources.GetObject("btnGarAnf.Image"), System.Drawing.Image)
        Me.btnGarAnf.Location = New System.Drawing.Point(561, 378)
        Me.btnGarAnf.Margin = New System.Windows.Forms.Padding(0, 1, 3, 0)
        Me.btnGarAnf.Name = "btnGarAnf"
        Me.btnGarAnf.Size = New System.Drawing.Size(61, 24)
        Me.btnGarAnf.TabIndex = 249
        Me.btnGarAnf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnGarAnf, "Kalender")
        Me.btnGarAnf.UseVisualStyleBackColor = True
        '
        'cboRaum
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.cboRaum, 2)
        Me.cboRaum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboRaum.FormattingEnabled = True
        Me.cboRaum.Items.AddRange(New Object() {"Beruf", "Privat", "Verein"})
        Me.cboRaum.Location = New System.Drawing.Point(457, 230)
        Me.cboRaum.Name = "cboRaum"
        Me.cboRaum.Size = New System.Drawing.Size(165, 21)
        Me.cboRaum.Sorted = True
        Me.cboRaum.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.cboRaum, "Nur ausgewählte Gruppe anzeigen")
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(348, 155)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(21, 16)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture1.TabIndex = 171
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'List1
        '
        Me.List1.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.List1.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.List1.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.List1.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.TableLayoutPanel2.SetColumnSpan(Me.List1, 2)
        Me.List1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.List1.Location = New System.Drawing.Point(628, 130)
        Me.List1.Name = "List1"
        Me.List1.Rows.Count = 1
        Me.List1.Rows.DefaultSize = 18
        Me.TableLayoutPanel2.SetRowSpan(Me.List1, 11)
        Me.List1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.List1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.List1.Size = New System.Drawing.Size(253, 269)
        Me.List1.StyleInfo = resources.GetString("List1.StyleInfo")
        Me.List1.TabIndex = 130
        Me.List1.TabStop = False
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.BackColor = System.Drawing.Color.Lavender
        Me.lblBeschreibung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBeschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBeschreibung.Location = New System.Drawing.Point(3, 5)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.ReadOnly = True
        Me.lblBeschreibung.Size = New System.Drawing.Size(106, 20)
        Me.lblBeschreibung.TabIndex = 1
        Me.lblBeschreibung.TabStop = False
        Me.lblBeschreibung.Text = "Beschreibung"
        Me.lblBeschreibung.WordWrap = False
        '
        'lblKategorie
        '
        Me.lblKategorie.BackColor = System.Drawing.Color.Lavender
        Me.lblKategorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblKategorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKategorie.Location = New System.Drawing.Point(3, 30)
        Me.lblKategorie.Name = "lblKategorie"
        Me.lblKategorie.ReadOnly = True
        Me.lblKategorie.Size = New System.Drawing.Size(106, 20)
        Me.lblKategorie.TabIndex = 177
        Me.lblKategorie.TabStop = False
        Me.lblKategorie.Text = "Kategorie"
        Me.lblKategorie.WordWrap = False
        '
        'lblRaum
        '
        Me.lblRaum.BackColor = System.Drawing.Color.Lavender
        Me.lblRaum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRaum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRaum.Location = New System.Drawing.Point(3, 55)
        Me.lblRaum.Name = "lblRaum"
        Me.lblRaum.ReadOnly = True
        Me.lblRaum.Size = New System.Drawing.Size(106, 20)
        Me.lblRaum.TabIndex = 176
        Me.lblRaum.TabStop = False
        Me.lblRaum.Text = "Raum"
        Me.lblRaum.WordWrap = False
        '
        'lblHersteller
        '
        Me.lblHersteller.BackColor = System.Drawing.Color.Lavender
        Me.lblHersteller.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHersteller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHersteller.Location = New System.Drawing.Point(3, 80)
        Me.lblHersteller.Name = "lblHersteller"
        Me.lblHersteller.ReadOnly = True
        Me.lblHersteller.Size = New System.Drawing.Size(106, 20)
        Me.lblHersteller.TabIndex = 178
        Me.lblHersteller.TabStop = False
        Me.lblHersteller.Text = "Hersteller"
        Me.lblHersteller.WordWrap = False
        '
        'lblKaufdatum
        '
        Me.lblKaufdatum.BackColor = System.Drawing.Color.Lavender
        Me.lblKaufdatum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblKaufdatum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKaufdatum.Location = New System.Drawing.Point(3, 105)
        Me.lblKaufdatum.Name = "lblKaufdatum"
        Me.lblKaufdatum.ReadOnly = True
        Me.lblKaufdatum.Size = New System.Drawing.Size(106, 20)
        Me.lblKaufdatum.TabIndex = 179
        Me.lblKaufdatum.TabStop = False
        Me.lblKaufdatum.Text = "Kaufdatum"
        Me.lblKaufdatum.WordWrap = False
        '
        'lblModellTyp
        '
        Me.lblModellTyp.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblModellTyp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblModellTyp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblModellTyp.Location = New System.Drawing.Point(3, 155)
        Me.lblModellTyp.Name = "lblModellTyp"
        Me.lblModellTyp.ReadOnly = True
        Me.lblModellTyp.Size = New System.Drawing.Size(106, 20)
        Me.lblModellTyp.TabIndex = 186
        Me.lblModellTyp.TabStop = False
        Me.lblModellTyp.Text = "Modell Typ"
        Me.lblModellTyp.WordWrap = False
        '
        'lblModellNr
        '
        Me.lblModellNr.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblModellNr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblModellNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblModellNr.Location = New System.Drawing.Point(3, 180)
        Me.lblModellNr.Name = "lblModellNr"
        Me.lblModellNr.ReadOnly = True
        Me.lblModellNr.Size = New System.Drawing.Size(106, 20)
        Me.lblModellNr.TabIndex = 187
        Me.lblModellNr.TabStop = False
        Me.lblModellNr.Text = "Modell Nr."
        Me.lblModellNr.WordWrap = False
        '
        'lblSerienNr
        '
        Me.lblSerienNr.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblSerienNr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSerienNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSerienNr.Location = New System.Drawing.Point(3, 205)
        Me.lblSerienNr.Name = "lblSerienNr"
        Me.lblSerienNr.ReadOnly = True
        Me.lblSerienNr.Size = New System.Drawing.Size(106, 20)
        Me.lblSerienNr.TabIndex = 188
        Me.lblSerienNr.TabStop = False
        Me.lblSerienNr.Text = "Serien Nr."
        Me.lblSerienNr.WordWrap = False
        '
        'lblInventarNr
        '
        Me.lblInventarNr.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblInventarNr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInventarNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInventarNr.Location = New System.Drawing.Point(3, 230)
        Me.lblInventarNr.Name = "lblInventarNr"
        Me.lblInventarNr.ReadOnly = True
        Me.lblInventarNr.Size = New System.Drawing.Size(106, 20)
        Me.lblInventarNr.TabIndex = 189
        Me.lblInventarNr.TabStop = False
        Me.lblInventarNr.Text = "Inventar Nr."
        Me.lblInventarNr.WordWrap = False
        '
        'lblInternet
        '
        Me.lblInternet.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblInternet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInternet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInternet.Location = New System.Drawing.Point(3, 255)
        Me.lblInternet.Name = "lblInternet"
        Me.lblInternet.ReadOnly = True
        Me.lblInternet.Size = New System.Drawing.Size(106, 20)
        Me.lblInternet.TabIndex = 192
        Me.lblInternet.TabStop = False
        Me.lblInternet.Text = "Internet"
        Me.lblInternet.WordWrap = False
        '
        'lblDifferenz
        '
        Me.lblDifferenz.BackColor = System.Drawing.Color.LavenderBlush
        Me.lblDifferenz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDifferenz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDifferenz.Location = New System.Drawing.Point(3, 455)
        Me.lblDifferenz.Name = "lblDifferenz"
        Me.lblDifferenz.ReadOnly = True
        Me.lblDifferenz.Size = New System.Drawing.Size(106, 20)
        Me.lblDifferenz.TabIndex = 193
        Me.lblDifferenz.TabStop = False
        Me.lblDifferenz.Text = "Differenz"
        Me.ToolTip1.SetToolTip(Me.lblDifferenz, "Differenz Einkaufspreis - Schätzwert")
        Me.lblDifferenz.WordWrap = False
        '
        'lblAnmerkung
        '
        Me.lblAnmerkung.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblAnmerkung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAnmerkung.Location = New System.Drawing.Point(3, 480)
        Me.lblAnmerkung.Name = "lblAnmerkung"
        Me.lblAnmerkung.ReadOnly = True
        Me.lblAnmerkung.Size = New System.Drawing.Size(106, 20)
        Me.lblAnmerkung.TabIndex = 194
        Me.lblAnmerkung.TabStop = False
        Me.lblAnmerkung.Text = "Anmerkungen"
        Me.lblAnmerkung.WordWrap = False
        '
        'lblEinkOrt
        '
        Me.lblEinkOrt.BackColor = System.Drawing.Color.Lavender
        Me.lblEinkOrt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEinkOrt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEinkOrt.Location = New System.Drawing.Point(3, 130)
        Me.lblEinkOrt.Name = "lblEinkOrt"
        Me.lblEinkOrt.ReadOnly = True
        Me.lblEinkOrt.Size = New System.Drawing.Size(106, 20)
        Me.lblEinkOrt.TabIndex = 195
        Me.lblEinkOrt.TabStop = False
        Me.lblEinkOrt.Text = "Einkaufsort"
        Me.lblEinkOrt.WordWrap = False
        '
        'txtBeschreibung
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtBeschreibung, 5)
        Me.txtBeschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBeschreibung.Location = New System.Drawing.Point(115, 5)
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.ReadOnly = True
        Me.txtBeschreibung.Size = New System.Drawing.Size(227, 20)
        Me.txtBeschreibung.TabIndex = 2
        '
        'txtKategorie
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtKategorie, 5)
        Me.txtKategorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKategorie.Location = New System.Drawing.Point(115, 30)
        Me.txtKategorie.Name = "txtKategorie"
        Me.txtKategorie.ReadOnly = True
        Me.txtKategorie.Size = New System.Drawing.Size(227, 20)
        Me.txtKategorie.TabIndex = 3
        '
        'txtRaum
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtRaum, 5)
        Me.txtRaum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRaum.Location = New System.Drawing.Point(115, 55)
        Me.txtRaum.Name = "txtRaum"
        Me.txtRaum.ReadOnly = True
        Me.txtRaum.Size = New System.Drawing.Size(227, 20)
        Me.txtRaum.TabIndex = 4
        '
        'txtHersteller
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtHersteller, 5)
        Me.txtHersteller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHersteller.Location = New System.Drawing.Point(115, 80)
        Me.txtHersteller.Name = "txtHersteller"
        Me.txtHersteller.Size = New System.Drawing.Size(227, 20)
        Me.txtHersteller.TabIndex = 5
        '
        'txtKaufdatum
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtKaufdatum, 2)
        Me.txtKaufdatum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKaufdatum.Location = New System.Drawing.Point(115, 105)
        Me.txtKaufdatum.Name = "txtKaufdatum"
        Me.txtKaufdatum.Size = New System.Drawing.Size(115, 20)
        Me.txtKaufdatum.TabIndex = 6
        '
        'txtEinkaufsort
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtEinkaufsort, 5)
        Me.txtEinkaufsort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEinkaufsort.Location = New System.Drawing.Point(115, 130)
        Me.txtEinkaufsort.Name = "txtEinkaufsort"
        Me.txtEinkaufsort.Size = New System.Drawing.Size(227, 20)
        Me.txtEinkaufsort.TabIndex = 7
        '
        'txtModTyp
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtModTyp, 5)
        Me.txtModTyp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtModTyp.Location = New System.Drawing.Point(115, 155)
        Me.txtModTyp.Name = "txtModTyp"
        Me.txtModTyp.Size = New System.Drawing.Size(227, 20)
        Me.txtModTyp.TabIndex = 8
        '
        'txtModNr
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtModNr, 5)
        Me.txtModNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtModNr.Location = New System.Drawing.Point(115, 180)
        Me.txtModNr.Name = "txtModNr"
        Me.txtModNr.Size = New System.Drawing.Size(227, 20)
        Me.txtModNr.TabIndex = 9
        '
        'txtSerienNr
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtSerienNr, 5)
        Me.txtSerienNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSerienNr.Location = New System.Drawing.Point(115, 205)
        Me.txtSerienNr.Name = "txtSerienNr"
        Me.txtSerienNr.Size = New System.Drawing.Size(227, 20)
        Me.txtSerienNr.TabIndex = 10
        '
        'txtDiff
        '
        Me.txtDiff.BackColor = System.Drawing.Color.FloralWhite
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtDiff, 2)
        Me.txtDiff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDiff.Location = New System.Drawing.Point(161, 455)
        Me.txtDiff.Name = "txtDiff"
        Me.txtDiff.ReadOnly = True
        Me.txtDiff.Size = New System.Drawing.Size(100, 20)
        Me.txtDiff.TabIndex = 30
        Me.txtDiff.TabStop = False
        Me.txtDiff.Text = "0"
        Me.txtDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInventarNr
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtInventarNr, 5)
        Me.txtInventarNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInventarNr.Location = New System.Drawing.Point(115, 230)
        Me.txtInventarNr.Name = "txtInventarNr"
        Me.txtInventarNr.Size = New System.Drawing.Size(227, 20)
        Me.txtInventarNr.TabIndex = 11
        '
        'txtAnm
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtAnm, 9)
        Me.txtAnm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAnm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnm.Location = New System.Drawing.Point(115, 480)
        Me.txtAnm.Margin = New System.Windows.Forms.Padding(3, 3, 6, 3)
        Me.txtAnm.Multiline = True
        Me.txtAnm.Name = "txtAnm"
        Me.TableLayoutPanel2.SetRowSpan(Me.txtAnm, 3)
        Me.txtAnm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAnm.Size = New System.Drawing.Size(504, 69)
        Me.txtAnm.TabIndex = 21
        '
        'txtStck
        '
        Me.txtStck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStck.Location = New System.Drawing.Point(115, 305)
        Me.txtStck.Name = "txtStck"
        Me.txtStck.Size = New System.Drawing.Size(40, 20)
        Me.txtStck.TabIndex = 14
        Me.txtStck.Text = "1"
        Me.txtStck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStck
        '
        Me.lblStck.BackColor = System.Drawing.Color.Honeydew
        Me.lblStck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStck.Location = New System.Drawing.Point(3, 305)
        Me.lblStck.Name = "lblStck"
        Me.lblStck.ReadOnly = True
        Me.lblStck.Size = New System.Drawing.Size(106, 20)
        Me.lblStck.TabIndex = 235
        Me.lblStck.TabStop = False
        Me.lblStck.Text = "Stückzahl"
        Me.lblStck.WordWrap = False
        '
        'lblEinkPreis
        '
        Me.lblEinkPreis.BackColor = System.Drawing.Color.Honeydew
        Me.lblEinkPreis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEinkPreis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEinkPreis.Location = New System.Drawing.Point(3, 355)
        Me.lblEinkPreis.Name = "lblEinkPreis"
        Me.lblEinkPreis.ReadOnly = True
        Me.lblEinkPreis.Size = New System.Drawing.Size(106, 20)
        Me.lblEinkPreis.TabIndex = 237
        Me.lblEinkPreis.TabStop = False
        Me.lblEinkPreis.Text = "Einkaufspreis"
        Me.lblEinkPreis.WordWrap = False
        '
        'txtEinkPreis
        '
        Me.txtEinkPreis.BackColor = System.Drawing.Color.FloralWhite
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtEinkPreis, 3)
        Me.txtEinkPreis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEinkPreis.Location = New System.Drawing.Point(115, 355)
        Me.txtEinkPreis.Name = "txtEinkPreis"
        Me.txtEinkPreis.ReadOnly = True
        Me.txtEinkPreis.Size = New System.Drawing.Size(146, 20)
        Me.txtEinkPreis.TabIndex = 28
        Me.txtEinkPreis.TabStop = False
        Me.txtEinkPreis.Text = "0"
        Me.txtEinkPreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFreiX
        '
        Me.lblFreiX.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblFreiX, 2)
        Me.lblFreiX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFreiX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFreiX.Location = New System.Drawing.Point(348, 305)
        Me.lblFreiX.Name = "lblFreiX"
        Me.lblFreiX.ReadOnly = True
        Me.lblFreiX.Size = New System.Drawing.Size(103, 20)
        Me.lblFreiX.TabIndex = 183
        Me.lblFreiX.TabStop = False
        Me.lblFreiX.Text = "FREI"
        Me.lblFreiX.WordWrap = False
        '
        'txtFrei
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtFrei, 2)
        Me.txtFrei.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFrei.Location = New System.Drawing.Point(457, 305)
        Me.txtFrei.Name = "txtFrei"
        Me.txtFrei.Size = New System.Drawing.Size(165, 20)
        Me.txtFrei.TabIndex = 17
        '
        'grdPrint
        '
        Me.grdPrint.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.grdPrint.ColumnInfo = "1,0,0,0,0,95,Columns:"
        Me.grdPrint.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdPrint.Location = New System.Drawing.Point(348, 105)
        Me.grdPrint.Name = "grdPrint"
        Me.grdPrint.Rows.Count = 10
        Me.grdPrint.Rows.DefaultSize = 19
        Me.grdPrint.Rows.Fixed = 0
        Me.grdPrint.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdPrint.Size = New System.Drawing.Size(21, 16)
        Me.grdPrint.StyleInfo = resources.GetString("grdPrint.StyleInfo")
        Me.grdPrint.TabIndex = 249
        Me.grdPrint.Visible = False
        '
        'PanelFoto
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelFoto, 3)
        Me.PanelFoto.Controls.Add(Me.Image1)
        Me.PanelFoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFoto.Location = New System.Drawing.Point(376, 5)
        Me.PanelFoto.Margin = New System.Windows.Forms.Padding(3, 3, 8, 3)
        Me.PanelFoto.Name = "PanelFoto"
        Me.TableLayoutPanel2.SetRowSpan(Me.PanelFoto, 7)
        Me.PanelFoto.Size = New System.Drawing.Size(241, 169)
        Me.PanelFoto.TabIndex = 256
        '
        'Image1
        '
        Me.Image1.BackColor = System.Drawing.SystemColors.Control
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Image1.Location = New System.Drawing.Point(47, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(138, 129)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Image1.TabIndex = 170
        Me.Image1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Image1, "Linke Maustaste öffnet Foto, rechte Maustaste Dokument")
        '
        'txtInternet
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtInternet, 4)
        Me.txtInternet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInternet.Location = New System.Drawing.Point(115, 255)
        Me.txtInternet.Name = "txtInternet"
        Me.txtInternet.Size = New System.Drawing.Size(199, 20)
        Me.txtInternet.TabIndex = 12
        '
        'btnKalender
        '
        Me.btnKalender.Image = CType(resources.GetObject("btnKalender.Image"), System.Drawing.Image)
        Me.btnKalender.Location = New System.Drawing.Point(233, 105)
        Me.btnKalender.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnKalender.Name = "btnKalender"
        Me.btnKalender.Size = New System.Drawing.Size(21, 22)
        Me.btnKalender.TabIndex = 248
        Me.ToolTip1.SetToolTip(Me.btnKalender, "Kalender")
        Me.btnKalender.UseVisualStyleBackColor = True
        '
        'txtPreisJeStck
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtPreisJeStck, 3)
        Me.txtPreisJeStck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreisJeStck.Location = New System.Drawing.Point(115, 330)
        Me.txtPreisJeStck.Name = "txtPreisJeStck"
        Me.txtPreisJeStck.Size = New System.Drawing.Size(146, 20)
        Me.txtPreisJeStck.TabIndex = 15
        Me.txtPreisJeStck.Text = "0"
        Me.txtPreisJeStck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPreisJeStck
        '
        Me.lblPreisJeStck.BackColor = System.Drawing.Color.Honeydew
        Me.lblPreisJeStck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPreisJeStck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPreisJeStck.Location = New System.Drawing.Point(3, 330)
        Me.lblPreisJeStck.Name = "lblPreisJeStck"
        Me.lblPreisJeStck.ReadOnly = True
        Me.lblPreisJeStck.Size = New System.Drawing.Size(106, 20)
        Me.lblPreisJeStck.TabIndex = 238
        Me.lblPreisJeStck.TabStop = False
        Me.lblPreisJeStck.Tag = ""
        Me.lblPreisJeStck.Text = "Preis je Stück"
        Me.lblPreisJeStck.WordWrap = False
        '
        'lblSumGesamt
        '
        Me.lblSumGesamt.BackColor = System.Drawing.Color.Honeydew
        Me.lblSumGesamt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSumGesamt.Location = New System.Drawing.Point(3, 380)
        Me.lblSumGesamt.Name = "lblSumGesamt"
        Me.lblSumGesamt.ReadOnly = True
        Me.lblSumGesamt.Size = New System.Drawing.Size(106, 20)
        Me.lblSumGesamt.TabIndex = 228
        Me.lblSumGesamt.TabStop = False
        Me.lblSumGesamt.Text = "Summe Gesamt"
        Me.lblSumGesamt.WordWrap = False
        '
        'lblSumGes
        '
        Me.lblSumGes.BackColor = System.Drawing.Color.FloralWhite
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblSumGes, 3)
        Me.lblSumGes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSumGes.Location = New System.Drawing.Point(115, 380)
        Me.lblSumGes.Name = "lblSumGes"
        Me.lblSumGes.ReadOnly = True
        Me.lblSumGes.Size = New System.Drawing.Size(146, 20)
        Me.lblSumGes.TabIndex = 29
        Me.lblSumGes.TabStop = False
        Me.lblSumGes.Text = "0"
        Me.lblSumGes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGarEnde
        '
        Me.txtGarEnde.BackColor = System.Drawing.Color.SeaShell
        Me.txtGarEnde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGarEnde.Location = New System.Drawing.Point(457, 455)
        Me.txtGarEnde.Name = "txtGarEnde"
        Me.txtGarEnde.ReadOnly = True
        Me.txtGarEnde.Size = New System.Drawing.Size(101, 20)
        Me.txtGarEnde.TabIndex = 33
        Me.txtGarEnde.TabStop = False
        Me.txtGarEnde.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGarRest
        '
        Me.txtGarRest.BackColor = System.Drawing.Color.SeaShell
        Me.txtGarRest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGarRest.Location = New System.Drawing.Point(457, 430)
        Me.txtGarRest.Name = "txtGarRest"
        Me.txtGarRest.ReadOnly = True
        Me.txtGarRest.Size = New System.Drawing.Size(101, 20)
        Me.txtGarRest.TabIndex = 32
        Me.txtGarRest.TabStop = False
        Me.txtGarRest.Text = "0"
        Me.txtGarRest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGarDauer
        '
        Me.txtGarDauer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGarDauer.Location = New System.Drawing.Point(457, 405)
        Me.txtGarDauer.Name = "txtGarDauer"
        Me.txtGarDauer.Size = New System.Drawing.Size(101, 20)
        Me.txtGarDauer.TabIndex = 20
        Me.txtGarDauer.Text = "0"
        Me.txtGarDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGarAnfang
        '
        Me.txtGarAnfang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGarAnfang.Location = New System.Drawing.Point(457, 380)
        Me.txtGarAnfang.Name = "txtGarAnfang"
        Me.txtGarAnfang.Size = New System.Drawing.Size(101, 20)
        Me.txtGarAnfang.TabIndex = 19
        Me.txtGarAnfang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGarEnde
        '
        Me.lblGarEnde.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblGarEnde, 2)
        Me.lblGarEnde.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGarEnde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGarEnde.Location = New System.Drawing.Point(348, 455)
        Me.lblGarEnde.Name = "lblGarEnde"
        Me.lblGarEnde.ReadOnly = True
        Me.lblGarEnde.Size = New System.Drawing.Size(103, 20)
        Me.lblGarEnde.TabIndex = 230
        Me.lblGarEnde.TabStop = False
        Me.lblGarEnde.Text = "Garantie Ende"
        Me.lblGarEnde.WordWrap = False
        '
        'lblGarRest
        '
        Me.lblGarRest.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblGarRest, 2)
        Me.lblGarRest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGarRest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGarRest.Location = New System.Drawing.Point(348, 430)
        Me.lblGarRest.Name = "lblGarRest"
        Me.lblGarRest.ReadOnly = True
        Me.lblGarRest.Size = New System.Drawing.Size(103, 20)
        Me.lblGarRest.TabIndex = 231
        Me.lblGarRest.TabStop = False
        Me.lblGarRest.Text = "Rest Garantie"
        Me.lblGarRest.WordWrap = False
        '
        'lblGarDauer
        '
        Me.lblGarDauer.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblGarDauer, 2)
        Me.lblGarDauer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGarDauer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGarDauer.Location = New System.Drawing.Point(348, 405)
        Me.lblGarDauer.Name = "lblGarDauer"
        Me.lblGarDauer.ReadOnly = True
        Me.lblGarDauer.Size = New System.Drawing.Size(103, 20)
        Me.lblGarDauer.TabIndex = 182
        Me.lblGarDauer.TabStop = False
        Me.lblGarDauer.Text = "Garantie Dauer"
        Me.lblGarDauer.WordWrap = False
        '
        'lblGarAnfang
        '
        Me.lblGarAnfang.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblGarAnfang, 2)
        Me.lblGarAnfang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGarAnfang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGarAnfang.Location = New System.Drawing.Point(348, 380)
        Me.lblGarAnfang.Name = "lblGarAnfang"
        Me.lblGarAnfang.ReadOnly = True
        Me.lblGarAnfang.Size = New System.Drawing.Size(103, 20)
        Me.lblGarAnfang.TabIndex = 181
        Me.lblGarAnfang.TabStop = False
        Me.lblGarAnfang.Text = "Garantie Anfang"
        Me.lblGarAnfang.WordWrap = False
        '
        'txtServiceTel
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtServiceTel, 2)
        Me.txtServiceTel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtServiceTel.Location = New System.Drawing.Point(457, 330)
        Me.txtServiceTel.Name = "txtServiceTel"
        Me.txtServiceTel.Size = New System.Drawing.Size(165, 20)
        Me.txtServiceTel.TabIndex = 18
        '
        'lblServiceTel
        '
        Me.lblServiceTel.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblServiceTel, 2)
        Me.lblServiceTel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblServiceTel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblServiceTel.Location = New System.Drawing.Point(348, 330)
        Me.lblServiceTel.Name = "lblServiceTel"
        Me.lblServiceTel.ReadOnly = True
        Me.lblServiceTel.Size = New System.Drawing.Size(103, 20)
        Me.lblServiceTel.TabIndex = 190
        Me.lblServiceTel.TabStop = False
        Me.lblServiceTel.Text = "Service-Tel. (Frei)"
        Me.lblServiceTel.WordWrap = False
        '
        'cboKategorie
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.cboKategorie, 2)
        Me.cboKategorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboKategorie.FormattingEnabled = True
        Me.cboKategorie.Items.AddRange(New Object() {"Beruf", "Privat", "Verein"})
        Me.cboKategorie.Location = New System.Drawing.Point(457, 255)
        Me.cboKategorie.Name = "cboKategorie"
        Me.cboKategorie.Size = New System.Drawing.Size(165, 21)
        Me.cboKategorie.Sorted = True
        Me.cboKategorie.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.cboKategorie, "Nur ausgewählte Gruppe anzeigen")
        '
        'lblServiceEmail
        '
        Me.lblServiceEmail.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblServiceEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblServiceEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblServiceEmail.Location = New System.Drawing.Point(3, 280)
        Me.lblServiceEmail.Name = "lblServiceEmail"
        Me.lblServiceEmail.ReadOnly = True
        Me.lblServiceEmail.Size = New System.Drawing.Size(106, 20)
        Me.lblServiceEmail.TabIndex = 191
        Me.lblServiceEmail.TabStop = False
        Me.lblServiceEmail.Text = "Service Email"
        Me.lblServiceEmail.WordWrap = False
        '
        'txtEmail
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtEmail, 4)
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Location = New System.Drawing.Point(115, 280)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(199, 20)
        Me.txtEmail.TabIndex = 13
        '
        'cboFilterList1
        '
        Me.cboFilterList1.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel2.SetColumnSpan(Me.cboFilterList1, 2)
        Me.cboFilterList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboFilterList1.FormattingEnabled = True
        Me.cboFilterList1.Location = New System.Drawing.Point(457, 280)
        Me.cboFilterList1.Name = "cboFilterList1"
        Me.cboFilterList1.Size = New System.Drawing.Size(165, 21)
        Me.cboFilterList1.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.cboFilterList1, "Daten Hausrat filtern")
        '
        'lblFilterRaum
        '
        Me.lblFilterRaum.BackColor = System.Drawing.Color.Bisque
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblFilterRaum, 2)
        Me.lblFilterRaum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFilterRaum.Location = New System.Drawing.Point(348, 230)
        Me.lblFilterRaum.Name = "lblFilterRaum"
        Me.lblFilterRaum.ReadOnly = True
        Me.lblFilterRaum.Size = New System.Drawing.Size(103, 20)
        Me.lblFilterRaum.TabIndex = 200
        Me.lblFilterRaum.TabStop = False
        Me.lblFilterRaum.Text = "Filter Raum "
        Me.lblFilterRaum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFilterKat
        '
        Me.lblFilterKat.BackColor = System.Drawing.Color.Bisque
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblFilterKat, 2)
        Me.lblFilterKat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFilterKat.Location = New System.Drawing.Point(348, 255)
        Me.lblFilterKat.Name = "lblFilterKat"
        Me.lblFilterKat.ReadOnly = True
        Me.lblFilterKat.Size = New System.Drawing.Size(103, 20)
        Me.lblFilterKat.TabIndex = 202
        Me.lblFilterKat.TabStop = False
        Me.lblFilterKat.Text = "Filter Kategorie "
        Me.lblFilterKat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFilter
        '
        Me.lblFilter.BackColor = System.Drawing.Color.Bisque
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblFilter, 2)
        Me.lblFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFilter.Location = New System.Drawing.Point(348, 280)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.ReadOnly = True
        Me.lblFilter.Size = New System.Drawing.Size(103, 20)
        Me.lblFilter.TabIndex = 203
        Me.lblFilter.TabStop = False
        Me.lblFilter.Text = "Filter Auswahl "
        Me.lblFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAlle
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.btnAlle, 4)
        Me.btnAlle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAlle.Enabled = False
        Me.btnAlle.Location = New System.Drawing.Point(346, 178)
        Me.btnAlle.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAlle.Name = "btnAlle"
        Me.btnAlle.Size = New System.Drawing.Size(278, 23)
        Me.btnAlle.TabIndex = 260
        Me.btnAlle.Text = "Alle anzeigen"
        Me.btnAlle.UseVisualStyleBackColor = True
        '
        'btnHoleDatum
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.btnHoleDatum, 2)
        Me.btnHoleDatum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnHoleDatum.Location = New System.Drawing.Point(456, 353)
        Me.btnHoleDatum.Margin = New System.Windows.Forms.Padding(2, 1, 3, 1)
        Me.btnHoleDatum.Name = "btnHoleDatum"
        Me.btnHoleDatum.Size = New System.Drawing.Size(166, 23)
        Me.btnHoleDatum.TabIndex = 271
        Me.btnHoleDatum.Text = "Kaufdatum übernehmen"
        Me.ToolTip1.SetToolTip(Me.btnHoleDatum, "Garantiedatum ist Kaufdatum")
        Me.btnHoleDatum.UseVisualStyleBackColor = True
        '
        'delGarantie
        '
        Me.delGarantie.AutoSize = True
        Me.delGarantie.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.delGarantie.BackgroundImage = CType(resources.GetObject("delGarantie.BackgroundImage"), System.Drawing.Image)
        Me.delGarantie.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.delGarantie.Dock = System.Windows.Forms.DockStyle.Top
        Me.delGarantie.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.delGarantie.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.delGarantie.Location = New System.Drawing.Point(561, 428)
        Me.delGarantie.Margin = New System.Windows.Forms.Padding(0, 1, 3, 0)
        Me.delGarantie.Name = "delGarantie"
        Me.delGarantie.Size = New System.Drawing.Size(61, 24)
        Me.delGarantie.TabIndex = 234
        Me.delGarantie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.delGarantie, "Felder Garantie löschen")
        Me.delGarantie.UseVisualStyleBackColor = False
        '
        'btnRechnGar
        '
        Me.btnRechnGar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnRechnGar.Image = CType(resources.GetObject("btnRechnGar.Image"), System.Drawing.Image)
        Me.btnRechnGar.Location = New System.Drawing.Point(561, 403)
        Me.btnRechnGar.Margin = New System.Windows.Forms.Padding(0, 1, 3, 0)
        Me.btnRechnGar.Name = "btnRechnGar"
        Me.btnRechnGar.Size = New System.Drawing.Size(61, 24)
        Me.btnRechnGar.TabIndex = 250
        Me.btnRechnGar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnRechnGar, "Garantie neu berechnen")
        Me.btnRechnGar.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cmdPrintAnm)
        Me.Panel5.Controls.Add(Me.btnAnmBig2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 502)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(112, 25)
        Me.Panel5.TabIndex = 276
        '
        'cmdPrintAnm
        '
        Me.cmdPrintAnm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrintAnm.BackgroundImage = CType(resources.GetObject("cmdPrintAnm.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrintAnm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdPrintAnm.Location = New System.Drawing.Point(56, 1)
        Me.cmdPrintAnm.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdPrintAnm.Name = "cmdPrintAnm"
        Me.cmdPrintAnm.Size = New System.Drawing.Size(26, 23)
        Me.cmdPrintAnm.TabIndex = 277
        Me.ToolTip1.SetToolTip(Me.cmdPrintAnm, "Anmerkungen drucken")
        Me.cmdPrintAnm.UseVisualStyleBackColor = True
        '
        'btnAnmBig2
        '
        Me.btnAnmBig2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnmBig2.BackgroundImage = CType(resources.GetObject("btnAnmBig2.BackgroundImage"), System.Drawing.Image)
        Me.btnAnmBig2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAnmBig2.Location = New System.Drawing.Point(84, 1)
        Me.btnAnmBig2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAnmBig2.Name = "btnAnmBig2"
        Me.btnAnmBig2.Size = New System.Drawing.Size(26, 23)
        Me.btnAnmBig2.TabIndex = 276
        Me.ToolTip1.SetToolTip(Me.btnAnmBig2, "Textfeld Anmerkungen vergrößern")
        Me.btnAnmBig2.UseVisualStyleBackColor = True
        '
        'lblSchaetzwert
        '
        Me.lblSchaetzwert.BackColor = System.Drawing.Color.LavenderBlush
        Me.lblSchaetzwert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSchaetzwert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSchaetzwert.Location = New System.Drawing.Point(3, 405)
        Me.lblSchaetzwert.Name = "lblSchaetzwert"
        Me.lblSchaetzwert.ReadOnly = True
        Me.lblSchaetzwert.Size = New System.Drawing.Size(106, 20)
        Me.lblSchaetzwert.TabIndex = 184
        Me.lblSchaetzwert.TabStop = False
        Me.lblSchaetzwert.Tag = ""
        Me.lblSchaetzwert.Text = "Schätzwert"
        Me.lblSchaetzwert.WordWrap = False
        '
        'txtSchWert
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtSchWert, 2)
        Me.txtSchWert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSchWert.Location = New System.Drawing.Point(161, 405)
        Me.txtSchWert.Name = "txtSchWert"
        Me.txtSchWert.Size = New System.Drawing.Size(100, 20)
        Me.txtSchWert.TabIndex = 16
        Me.txtSchWert.Text = "0"
        Me.txtSchWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumSchWert
        '
        Me.lblSumSchWert.BackColor = System.Drawing.Color.FloralWhite
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblSumSchWert, 2)
        Me.lblSumSchWert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSumSchWert.Location = New System.Drawing.Point(161, 430)
        Me.lblSumSchWert.Name = "lblSumSchWert"
        Me.lblSumSchWert.ReadOnly = True
        Me.lblSumSchWert.Size = New System.Drawing.Size(100, 20)
        Me.lblSumSchWert.TabIndex = 31
        Me.lblSumSchWert.TabStop = False
        Me.lblSumSchWert.Text = "0"
        Me.lblSumSchWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumSchaetzw
        '
        Me.lblSumSchaetzw.BackColor = System.Drawing.Color.LavenderBlush
        Me.lblSumSchaetzw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSumSchaetzw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSumSchaetzw.Location = New System.Drawing.Point(3, 430)
        Me.lblSumSchaetzw.Name = "lblSumSchaetzw"
        Me.lblSumSchaetzw.ReadOnly = True
        Me.lblSumSchaetzw.Size = New System.Drawing.Size(106, 20)
        Me.lblSumSchaetzw.TabIndex = 183
        Me.lblSumSchaetzw.TabStop = False
        Me.lblSumSchaetzw.Text = "Sum. Schätzwert"
        Me.lblSumSchaetzw.WordWrap = False
        '
        'imgSumme
        '
        Me.imgSumme.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.imgSumme.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgSumme.Image = CType(resources.GetObject("imgSumme.Image"), System.Drawing.Image)
        Me.imgSumme.Location = New System.Drawing.Point(234, 306)
        Me.imgSumme.Margin = New System.Windows.Forms.Padding(1)
        Me.imgSumme.Name = "imgSumme"
        Me.imgSumme.Size = New System.Drawing.Size(16, 16)
        Me.imgSumme.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgSumme.TabIndex = 137
        Me.imgSumme.TabStop = False
        Me.ToolTip1.SetToolTip(Me.imgSumme, "Summen neu berechnen")
        '
        'txtKennung
        '
        Me.txtKennung.BackColor = System.Drawing.SystemColors.Control
        Me.txtKennung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKennung.ForeColor = System.Drawing.Color.Gray
        Me.txtKennung.Location = New System.Drawing.Point(267, 305)
        Me.txtKennung.Name = "txtKennung"
        Me.txtKennung.Size = New System.Drawing.Size(47, 20)
        Me.txtKennung.TabIndex = 225
        Me.txtKennung.Visible = False
        '
        'txtAnmAnzZeilen
        '
        Me.txtAnmAnzZeilen.Location = New System.Drawing.Point(267, 380)
        Me.txtAnmAnzZeilen.Multiline = True
        Me.txtAnmAnzZeilen.Name = "txtAnmAnzZeilen"
        Me.txtAnmAnzZeilen.Size = New System.Drawing.Size(20, 16)
        Me.txtAnmAnzZeilen.TabIndex = 250
        Me.txtAnmAnzZeilen.Visible = False
        '
        'txtWaehrung2
        '
        Me.txtWaehrung2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWaehrung2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWaehrung2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaehrung2.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtWaehrung2.Location = New System.Drawing.Point(267, 430)
        Me.txtWaehrung2.Name = "txtWaehrung2"
        Me.txtWaehrung2.Size = New System.Drawing.Size(47, 22)
        Me.txtWaehrung2.TabIndex = 284
        Me.txtWaehrung2.Visible = False
        '
        'txtWaehrung
        '
        Me.txtWaehrung.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWaehrung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWaehrung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaehrung.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtWaehrung.Location = New System.Drawing.Point(267, 405)
        Me.txtWaehrung.Name = "txtWaehrung"
        Me.txtWaehrung.Size = New System.Drawing.Size(47, 22)
        Me.txtWaehrung.TabIndex = 283
        Me.txtWaehrung.Visible = False
        '
        'cboYear
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.cboYear, 2)
        Me.cboYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboYear.Enabled = False
        Me.cboYear.FormattingEnabled = True
        Me.cboYear.Location = New System.Drawing.Point(457, 205)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.Size = New System.Drawing.Size(165, 21)
        Me.cboYear.Sorted = True
        Me.cboYear.TabIndex = 286
        Me.ToolTip1.SetToolTip(Me.cboYear, "Filter Jahr")
        '
        'btnFormSuche
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.btnFormSuche, 2)
        Me.btnFormSuche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFormSuche.Location = New System.Drawing.Point(628, 528)
        Me.btnFormSuche.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
        Me.btnFormSuche.Name = "btnFormSuche"
        Me.btnFormSuche.Size = New System.Drawing.Size(255, 23)
        Me.btnFormSuche.TabIndex = 163
        Me.btnFormSuche.Text = "Erweiterte Suche"
        Me.ToolTip1.SetToolTip(Me.btnFormSuche, "In allen Feldern suchen")
        Me.btnFormSuche.UseVisualStyleBackColor = True
        '
        'chkSilb
        '
        Me.chkSilb.AutoSize = True
        Me.chkSilb.BackColor = System.Drawing.Color.MintCream
        Me.chkSilb.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkSilb.Location = New System.Drawing.Point(754, 427)
        Me.chkSilb.Margin = New System.Windows.Forms.Padding(7, 0, 0, 0)
        Me.chkSilb.Name = "chkSilb"
        Me.chkSilb.Size = New System.Drawing.Size(130, 17)
        Me.chkSilb.TabIndex = 28
        Me.chkSilb.Text = "Silbensuche"
        Me.chkSilb.UseVisualStyleBackColor = False
        '
        'btnFind
        '
        Me.btnFind.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnFind.Enabled = False
        Me.btnFind.Location = New System.Drawing.Point(752, 452)
        Me.btnFind.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(132, 25)
        Me.btnFind.TabIndex = 287
        Me.btnFind.Text = "Weitersuchen"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'imgEdit
        '
        Me.imgEdit.Image = CType(resources.GetObject("imgEdit.Image"), System.Drawing.Image)
        Me.imgEdit.Location = New System.Drawing.Point(320, 330)
        Me.imgEdit.Name = "imgEdit"
        Me.imgEdit.Size = New System.Drawing.Size(22, 19)
        Me.imgEdit.TabIndex = 288
        Me.imgEdit.TabStop = False
        Me.imgEdit.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(267, 330)
        Me.Panel1.Name = "Panel1"
        Me.TableLayoutPanel2.SetRowSpan(Me.Panel1, 2)
        Me.Panel1.Size = New System.Drawing.Size(47, 44)
        Me.Panel1.TabIndex = 289
        '
        'btnHilfeSchW
        '
        Me.btnHilfeSchW.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnHilfeSchW.BackgroundImage = CType(resources.GetObject("btnHilfeSchW.BackgroundImage"), System.Drawing.Image)
        Me.btnHilfeSchW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnHilfeSchW.Location = New System.Drawing.Point(319, 454)
        Me.btnHilfeSchW.Margin = New System.Windows.Forms.Padding(2)
        Me.btnHilfeSchW.Name = "btnHilfeSchW"
        Me.btnHilfeSchW.Size = New System.Drawing.Size(24, 21)
        Me.btnHilfeSchW.TabIndex = 278
        Me.ToolTip1.SetToolTip(Me.btnHilfeSchW, "Hilfe zur Verwendung der Felder Schätzwert")
        Me.btnHilfeSchW.UseVisualStyleBackColor = True
        '
        'btnNettoMwSt
        '
        Me.btnNettoMwSt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNettoMwSt.Image = CType(resources.GetObject("btnNettoMwSt.Image"), System.Drawing.Image)
        Me.btnNettoMwSt.Location = New System.Drawing.Point(112, 402)
        Me.btnNettoMwSt.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNettoMwSt.Name = "btnNettoMwSt"
        Me.btnNettoMwSt.Size = New System.Drawing.Size(46, 25)
        Me.btnNettoMwSt.TabIndex = 279
        Me.ToolTip1.SetToolTip(Me.btnNettoMwSt, "Netto und MwSt berechnen")
        Me.btnNettoMwSt.UseVisualStyleBackColor = True
        Me.btnNettoMwSt.Visible = False
        '
        'btnUmrechnen
        '
        Me.btnUmrechnen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUmrechnen.Enabled = False
        Me.btnUmrechnen.Image = CType(resources.GetObject("btnUmrechnen.Image"), System.Drawing.Image)
        Me.btnUmrechnen.Location = New System.Drawing.Point(112, 427)
        Me.btnUmrechnen.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUmrechnen.Name = "btnUmrechnen"
        Me.btnUmrechnen.Size = New System.Drawing.Size(46, 25)
        Me.btnUmrechnen.TabIndex = 278
        Me.ToolTip1.SetToolTip(Me.btnUmrechnen, "Währung Umrechnen")
        Me.btnUmrechnen.UseVisualStyleBackColor = True
        Me.btnUmrechnen.Visible = False
        '
        'txtMwSt
        '
        Me.txtMwSt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMwSt.Location = New System.Drawing.Point(115, 455)
        Me.txtMwSt.Name = "txtMwSt"
        Me.txtMwSt.Size = New System.Drawing.Size(40, 20)
        Me.txtMwSt.TabIndex = 290
        Me.txtMwSt.Text = "19"
        Me.txtMwSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMwSt, "MwSt in Prozent")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stbPfadFoto, Me.stbPfadDok, Me.stbAnzDs, Me.stbDsNum, Me.stbDsNr})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 624)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(884, 22)
        Me.StatusStrip1.TabIndex = 115
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'stbPfadFoto
        '
        Me.stbPfadFoto.Name = "stbPfadFoto"
        Me.stbPfadFoto.Size = New System.Drawing.Size(61, 17)
        Me.stbPfadFoto.Text = "Pfad Foto:"
        '
        'stbPfadDok
        '
        Me.stbPfadDok.Name = "stbPfadDok"
        Me.stbPfadDok.Size = New System.Drawing.Size(93, 17)
        Me.stbPfadDok.Text = "Pfad Dokument:"
        '
        'stbAnzDs
        '
        Me.stbAnzDs.Name = "stbAnzDs"
        Me.stbAnzDs.Size = New System.Drawing.Size(109, 17)
        Me.stbAnzDs.Text = "Anzahl Datensätze: "
        '
        'stbDsNum
        '
        Me.stbDsNum.Name = "stbDsNum"
        Me.stbDsNum.Size = New System.Drawing.Size(101, 17)
        Me.stbDsNum.Text = "       Datensatz Nr.:"
        '
        'stbDsNr
        '
        Me.stbDsNr.Name = "stbDsNr"
        Me.stbDsNr.Size = New System.Drawing.Size(13, 17)
        Me.stbDsNr.Text = "0"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmHausrat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 646)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(880, 680)
        Me.Name = "frmHausrat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Hausratverwaltung"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.imgFirst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSperre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFoto.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.imgSumme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
