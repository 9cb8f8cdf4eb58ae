<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTabelle
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabelle))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.tlbTabClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExcel7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpExcAuswNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExcelOld = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpExcAusw = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepNewGrp = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpCsvGrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSepExp = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExportVra = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMarkiertToNewDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabShowAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAlleSpalten = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepFotos = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDelAusw = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRowDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFotosTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFotosAusblenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepAlleAnz = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEinstTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEuro = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFontGruppe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabFontSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSepSave = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExtListe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuColWith = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepKennung = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKennung = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuZwSum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuListen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSortDruck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSortDrkTxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepAuswDrL = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAuswDruckListe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpaltenOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClose1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBeschreibung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKategorie = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRaum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHersteller = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinkaufsort = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKaufdatum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModellTyp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModellNr = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSerienNr = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInventarNr = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInternet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuServiceEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuServiceTel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStueck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPreisJeStck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinkPreis = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSchaetzwert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDifferenz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSumGes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSumSchaetzw = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGarAnfang = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGarLaufzeit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGarRest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGarEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnmerkung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPfadDok1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPfadDok2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPfadFoto = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfeListe = New System.Windows.Forms.ToolStripMenuItem()
        Me.SepInfo = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip()
        Me._Toolbar1_Button1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbMitFotos = New System.Windows.Forms.ToolStripButton()
        Me.tlbOhneFotos = New System.Windows.Forms.ToolStripButton()
        Me.tlbPlus = New System.Windows.Forms.ToolStripButton()
        Me.tlbMinus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbPrintDs = New System.Windows.Forms.ToolStripButton()
        Me._Toolbar1_Button13 = New System.Windows.Forms.ToolStripButton()
        Me._Toolbar1_Button16 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbDelAusw = New System.Windows.Forms.ToolStripButton()
        Me.tlbAuswahlReset = New System.Windows.Forms.ToolStripButton()
        Me.tlbZws = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAutosize = New System.Windows.Forms.ToolStripButton()
        Me.tlbZeilenUmbr = New System.Windows.Forms.ToolStripButton()
        Me.tlbRowAnp = New System.Windows.Forms.ToolStripButton()
        Me._Toolbar1_Button19 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbBlue = New System.Windows.Forms.ToolStripButton()
        Me.tlbGolRed = New System.Windows.Forms.ToolStripButton()
        Me.tlbYellow = New System.Windows.Forms.ToolStripButton()
        Me.tlbCyan = New System.Windows.Forms.ToolStripButton()
        Me.tlbGrau = New System.Windows.Forms.ToolStripButton()
        Me.tlbWithe = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbEuro = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me._Toolbar1_Button21 = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grdTabelle = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cboRaum = New System.Windows.Forms.ComboBox()
        Me.cboSorted = New System.Windows.Forms.ComboBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.cboFilter = New System.Windows.Forms.ComboBox()
        Me.cboKategorie = New System.Windows.Forms.ComboBox()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.cboSuchSpalte = New System.Windows.Forms.ComboBox()
        Me.grdExport = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.lblLavender = New System.Windows.Forms.Label()
        Me.lblYellow = New System.Windows.Forms.Label()
        Me.lblCyan = New System.Windows.Forms.Label()
        Me.lblWithe = New System.Windows.Forms.Label()
        Me.cmdFind = New System.Windows.Forms.PictureBox()
        Me.cboYear = New System.Windows.Forms.ComboBox()
        Me.btnAll = New System.Windows.Forms.Button()
        Me.btnResetSumKat = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.lblSumme = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grdTabelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbTabClose, Me.mnuExport, Me.mnuAnsicht, Me.mnuTabellen, Me.mnuListen, Me.mnuSpaltenOnOff, Me.mnuHilfe})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(864, 24)
        Me.MainMenu1.TabIndex = 113
        '
        'tlbTabClose
        '
        Me.tlbTabClose.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabClose})
        Me.tlbTabClose.Name = "tlbTabClose"
        Me.tlbTabClose.Size = New System.Drawing.Size(57, 20)
        Me.tlbTabClose.Text = "&Fenster"
        '
        'TabClose
        '
        Me.TabClose.Name = "TabClose"
        Me.TabClose.Size = New System.Drawing.Size(125, 22)
        Me.TabClose.Text = "&Schließen"
        '
        'mnuExport
        '
        Me.mnuExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExcel7, Me.mnuExpExcAuswNew, Me.ToolStripSeparator8, Me.mnuExcelOld, Me.mnuExpExcAusw, Me.sepNewGrp, Me.mnuCSV, Me.mnuExpCsvGrp, Me.mnuSepExp, Me.mnuExportVra, Me.mnuMarkiertToNewDB})
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.Size = New System.Drawing.Size(113, 20)
        Me.mnuExport.Text = "Export Excel / CSV"
        '
        'mnuExcel7
        '
        Me.mnuExcel7.Name = "mnuExcel7"
        Me.mnuExcel7.Size = New System.Drawing.Size(339, 22)
        Me.mnuExcel7.Text = "EXCEL ab Version 7  (*.xlsx)"
        '
        'mnuExpExcAuswNew
        '
        Me.mnuExpExcAuswNew.Name = "mnuExpExcAuswNew"
        Me.mnuExpExcAuswNew.Size = New System.Drawing.Size(339, 22)
        Me.mnuExpExcAuswNew.Text = "EXCEL ab Version 7 ( *.xlsx) nur ausgewählte Zeilen"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(336, 6)
        '
        'mnuExcelOld
        '
        Me.mnuExcelOld.Name = "mnuExcelOld"
        Me.mnuExcelOld.Size = New System.Drawing.Size(339, 22)
        Me.mnuExcelOld.Text = "EXCEL (*.xls) ältere Versionen"
        '
        'mnuExpExcAusw
        '
        Me.mnuExpExcAusw.Name = "mnuExpExcAusw"
        Me.mnuExpExcAusw.Size = New System.Drawing.Size(339, 22)
        Me.mnuExpExcAusw.Text = "EXCEL (*.xls) nur ausgewählte Zeilen"
        '
        'sepNewGrp
        '
        Me.sepNewGrp.Name = "sepNewGrp"
        Me.sepNewGrp.Size = New System.Drawing.Size(336, 6)
        '
        'mnuCSV
        '
        Me.mnuCSV.Name = "mnuCSV"
        Me.mnuCSV.Size = New System.Drawing.Size(339, 22)
        Me.mnuCSV.Text = "&CSV (Trennzeichen = Komma)"
        '
        'mnuExpCsvGrp
        '
        Me.mnuExpCsvGrp.Name = "mnuExpCsvGrp"
        Me.mnuExpCsvGrp.Size = New System.Drawing.Size(339, 22)
        Me.mnuExpCsvGrp.Text = "Markierte Zeilen exportieren in CSV-Tabelle"
        '
        'mnuSepExp
        '
        Me.mnuSepExp.Name = "mnuSepExp"
        Me.mnuSepExp.Size = New System.Drawing.Size(336, 6)
        '
        'mnuExportVra
        '
        Me.mnuExportVra.Enabled = False
        Me.mnuExportVra.Name = "mnuExportVra"
        Me.mnuExportVra.Size = New System.Drawing.Size(339, 22)
        Me.mnuExportVra.Text = "Export Auswahl Filter [Raum] in neue Datenbank"
        '
        'mnuMarkiertToNewDB
        '
        Me.mnuMarkiertToNewDB.Name = "mnuMarkiertToNewDB"
        Me.mnuMarkiertToNewDB.Size = New System.Drawing.Size(339, 22)
        Me.mnuMarkiertToNewDB.Text = "Export markierte Zeilen in neue Datenbank"
        '
        'mnuAnsicht
        '
        Me.mnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBack})
        Me.mnuAnsicht.Name = "mnuAnsicht"
        Me.mnuAnsicht.Size = New System.Drawing.Size(59, 20)
        Me.mnuAnsicht.Text = "&Ansicht"
        '
        'mnuBack
        '
        Me.mnuBack.Name = "mnuBack"
        Me.mnuBack.Size = New System.Drawing.Size(204, 22)
        Me.mnuBack.Text = "&Zurück zur Hauptansicht"
        '
        'mnuTabellen
        '
        Me.mnuTabellen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTabShowAlle, Me.mnuAlleSpalten, Me.sepFotos, Me.mnuDelAusw, Me.mnuRowDelete, Me.ToolStripSeparator5, Me.mnuFotosTab, Me.mnuFotosAusblenden, Me.sepAlleAnz, Me.mnuEinstTab, Me.mnuEuro, Me.mnuFontGruppe, Me.mnuTabFontSize, Me.mnuSepSave, Me.mnuExtListe, Me.mnuColWith, Me.sepKennung, Me.mnuKennung, Me.ToolStripSeparator7, Me.mnuZwSum})
        Me.mnuTabellen.Name = "mnuTabellen"
        Me.mnuTabellen.Size = New System.Drawing.Size(57, 20)
        Me.mnuTabellen.Text = "&Tabelle"
        '
        'mnuTabShowAlle
        '
        Me.mnuTabShowAlle.Enabled = False
        Me.mnuTabShowAlle.Name = "mnuTabShowAlle"
        Me.mnuTabShowAlle.Size = New System.Drawing.Size(387, 22)
        Me.mnuTabShowAlle.Text = "Alle Datensätze anzeigen"
        '
        'mnuAlleSpalten
        '
        Me.mnuAlleSpalten.Name = "mnuAlleSpalten"
        Me.mnuAlleSpalten.Size = New System.Drawing.Size(387, 22)
        Me.mnuAlleSpalten.Text = "Alle Spalten anzeigen"
        '
        'sepFotos
        '
        Me.sepFotos.Name = "sepFotos"
        Me.sepFotos.Size = New System.Drawing.Size(384, 6)
        '
        'mnuDelAusw
        '
        Me.mnuDelAusw.Name = "mnuDelAusw"
        Me.mnuDelAusw.Size = New System.Drawing.Size(387, 22)
        Me.mnuDelAusw.Text = "Ausgewählte Zeilen löschen"
        '
        'mnuRowDelete
        '
        Me.mnuRowDelete.Name = "mnuRowDelete"
        Me.mnuRowDelete.Size = New System.Drawing.Size(387, 22)
        Me.mnuRowDelete.Text = "Ausgewählter Datensatz löschen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(384, 6)
        '
        'mnuFotosTab
        '
        Me.mnuFotosTab.Name = "mnuFotosTab"
        Me.mnuFotosTab.Size = New System.Drawing.Size(387, 22)
        Me.mnuFotosTab.Text = "Fotos in Tabelle anzeigen"
        '
        'mnuFotosAusblenden
        '
        Me.mnuFotosAusblenden.Enabled = False
        Me.mnuFotosAusblenden.Name = "mnuFotosAusblenden"
        Me.mnuFotosAusblenden.Size = New System.Drawing.Size(387, 22)
        Me.mnuFotosAusblenden.Text = "Fotos aus Tabelle ausblenden"
        '
        'sepAlleAnz
        '
        Me.sepAlleAnz.Name = "sepAlleAnz"
        Me.sepAlleAnz.Size = New System.Drawing.Size(384, 6)
        '
        'mnuEinstTab
        '
        Me.mnuEinstTab.Name = "mnuEinstTab"
        Me.mnuEinstTab.Size = New System.Drawing.Size(387, 22)
        Me.mnuEinstTab.Text = "Einstellungen Tabelle"
        '
        'mnuEuro
        '
        Me.mnuEuro.Name = "mnuEuro"
        Me.mnuEuro.Size = New System.Drawing.Size(387, 22)
        Me.mnuEuro.Text = "Währungs-Symbol (€) einblenden"
        '
        'mnuFontGruppe
        '
        Me.mnuFontGruppe.Name = "mnuFontGruppe"
        Me.mnuFontGruppe.Size = New System.Drawing.Size(387, 22)
        Me.mnuFontGruppe.Text = "Schrift Tabellen umschalten Fett/Standard"
        '
        'mnuTabFontSize
        '
        Me.mnuTabFontSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu8, Me.mnu9, Me.mnu10, Me.mnu12})
        Me.mnuTabFontSize.Name = "mnuTabFontSize"
        Me.mnuTabFontSize.Size = New System.Drawing.Size(387, 22)
        Me.mnuTabFontSize.Text = "Schriftgröße Tabellen anpassen"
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
        'mnuSepSave
        '
        Me.mnuSepSave.Name = "mnuSepSave"
        Me.mnuSepSave.Size = New System.Drawing.Size(384, 6)
        '
        'mnuExtListe
        '
        Me.mnuExtListe.Name = "mnuExtListe"
        Me.mnuExtListe.Size = New System.Drawing.Size(387, 22)
        Me.mnuExtListe.Text = "Extended rechte Spalte ein/aus"
        Me.mnuExtListe.Visible = False
        '
        'mnuColWith
        '
        Me.mnuColWith.Name = "mnuColWith"
        Me.mnuColWith.Size = New System.Drawing.Size(387, 22)
        Me.mnuColWith.Text = "Tabellenbreite an Textbreite anpassen"
        '
        'sepKennung
        '
        Me.sepKennung.Name = "sepKennung"
        Me.sepKennung.Size = New System.Drawing.Size(384, 6)
        '
        'mnuKennung
        '
        Me.mnuKennung.Name = "mnuKennung"
        Me.mnuKennung.Size = New System.Drawing.Size(387, 22)
        Me.mnuKennung.Text = "Kennung initialisieren (nach Import von ext. Daten) "
        Me.mnuKennung.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(384, 6)
        '
        'mnuZwSum
        '
        Me.mnuZwSum.Enabled = False
        Me.mnuZwSum.Name = "mnuZwSum"
        Me.mnuZwSum.Size = New System.Drawing.Size(387, 22)
        Me.mnuZwSum.Text = "Bei Sortierung nach Kategorien Zwischensummen einfügen"
        '
        'mnuListen
        '
        Me.mnuListen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSortDruck, Me.mnuSortDrkTxt, Me.sepAuswDrL, Me.mnuAuswDruckListe})
        Me.mnuListen.Name = "mnuListen"
        Me.mnuListen.Size = New System.Drawing.Size(103, 20)
        Me.mnuListen.Text = "Tabelle drucken"
        '
        'mnuSortDruck
        '
        Me.mnuSortDruck.Name = "mnuSortDruck"
        Me.mnuSortDruck.Size = New System.Drawing.Size(370, 22)
        Me.mnuSortDruck.Text = "Tabelle drucken als Liste"
        '
        'mnuSortDrkTxt
        '
        Me.mnuSortDrkTxt.Name = "mnuSortDrkTxt"
        Me.mnuSortDrkTxt.Size = New System.Drawing.Size(370, 22)
        Me.mnuSortDrkTxt.Text = "Tabelle drucken als Liste (Mit Eingabe Text für Kopfzeile)"
        '
        'sepAuswDrL
        '
        Me.sepAuswDrL.Name = "sepAuswDrL"
        Me.sepAuswDrL.Size = New System.Drawing.Size(367, 6)
        '
        'mnuAuswDruckListe
        '
        Me.mnuAuswDruckListe.Name = "mnuAuswDruckListe"
        Me.mnuAuswDruckListe.Size = New System.Drawing.Size(370, 22)
        Me.mnuAuswDruckListe.Text = "Nur ausgewählte Zeilen drucken"
        '
        'mnuSpaltenOnOff
        '
        Me.mnuSpaltenOnOff.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuClose1, Me.mnuBeschreibung, Me.mnuKategorie, Me.mnuRaum, Me.mnuHersteller, Me.mnuEinkaufsort, Me.mnuKaufdatum, Me.mnuModellTyp, Me.mnuModellNr, Me.mnuSerienNr, Me.mnuInventarNr, Me.mnuInternet, Me.mnuServiceEmail, Me.mnuServiceTel, Me.mnuFrei, Me.mnuStueck, Me.mnuPreisJeStck, Me.mnuEinkPreis, Me.mnuSchaetzwert, Me.mnuDifferenz, Me.mnuSumGes, Me.mnuSumSchaetzw, Me.mnuGarAnfang, Me.mnuGarLaufzeit, Me.mnuGarRest, Me.mnuGarEnde, Me.mnuAnmerkung, Me.mnuPfadDok1, Me.mnuPfadDok2, Me.mnuPfadFoto})
        Me.mnuSpaltenOnOff.Name = "mnuSpaltenOnOff"
        Me.mnuSpaltenOnOff.Size = New System.Drawing.Size(154, 20)
        Me.mnuSpaltenOnOff.Text = "Spalten ein- / ausblenden"
        '
        'mnuClose1
        '
        Me.mnuClose1.Name = "mnuClose1"
        Me.mnuClose1.Size = New System.Drawing.Size(202, 22)
        Me.mnuClose1.Text = "Menü schließen"
        '
        'mnuBeschreibung
        '
        Me.mnuBeschreibung.Checked = True
        Me.mnuBeschreibung.CheckOnClick = True
        Me.mnuBeschreibung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuBeschreibung.Name = "mnuBeschreibung"
        Me.mnuBeschreibung.Size = New System.Drawing.Size(202, 22)
        Me.mnuBeschreibung.Text = "Beschreibung"
        '
        'mnuKategorie
        '
        Me.mnuKategorie.Checked = True
        Me.mnuKategorie.CheckOnClick = True
        Me.mnuKategorie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuKategorie.Name = "mnuKategorie"
        Me.mnuKategorie.Size = New System.Drawing.Size(202, 22)
        Me.mnuKategorie.Text = "Kategorie"
        '
        'mnuRaum
        '
        Me.mnuRaum.Checked = True
        Me.mnuRaum.CheckOnClick = True
        Me.mnuRaum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRaum.Name = "mnuRaum"
        Me.mnuRaum.Size = New System.Drawing.Size(202, 22)
        Me.mnuRaum.Text = "Raum"
        '
        'mnuHersteller
        '
        Me.mnuHersteller.Checked = True
        Me.mnuHersteller.CheckOnClick = True
        Me.mnuHersteller.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuHersteller.Name = "mnuHersteller"
        Me.mnuHersteller.Size = New System.Drawing.Size(202, 22)
        Me.mnuHersteller.Text = "Hersteller"
        '
        'mnuEinkaufsort
        '
        Me.mnuEinkaufsort.Checked = True
        Me.mnuEinkaufsort.CheckOnClick = True
        Me.mnuEinkaufsort.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEinkaufsort.Name = "mnuEinkaufsort"
        Me.mnuEinkaufsort.Size = New System.Drawing.Size(202, 22)
        Me.mnuEinkaufsort.Text = "Einkaufsort"
        '
        'mnuKaufdatum
        '
        Me.mnuKaufdatum.Checked = True
        Me.mnuKaufdatum.CheckOnClick = True
        Me.mnuKaufdatum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuKaufdatum.Name = "mnuKaufdatum"
        Me.mnuKaufdatum.Size = New System.Drawing.Size(202, 22)
        Me.mnuKaufdatum.Text = "Kaufdatum"
        '
        'mnuModellTyp
        '
        Me.mnuModellTyp.Checked = True
        Me.mnuModellTyp.CheckOnClick = True
        Me.mnuModellTyp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuModellTyp.Name = "mnuModellTyp"
        Me.mnuModellTyp.Size = New System.Drawing.Size(202, 22)
        Me.mnuModellTyp.Text = "Modell Typ"
        '
        'mnuModellNr
        '
        Me.mnuModellNr.Checked = True
        Me.mnuModellNr.CheckOnClick = True
        Me.mnuModellNr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuModellNr.Name = "mnuModellNr"
        Me.mnuModellNr.Size = New System.Drawing.Size(202, 22)
        Me.mnuModellNr.Text = "Modell Nr."
        '
        'mnuSerienNr
        '
        Me.mnuSerienNr.Checked = True
        Me.mnuSerienNr.CheckOnClick = True
        Me.mnuSerienNr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSerienNr.Name = "mnuSerienNr"
        Me.mnuSerienNr.Size = New System.Drawing.Size(202, 22)
        Me.mnuSerienNr.Text = "Serien Nr."
        '
        'mnuInventarNr
        '
        Me.mnuInventarNr.Checked = True
        Me.mnuInventarNr.CheckOnClick = True
        Me.mnuInventarNr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuInventarNr.Name = "mnuInventarNr"
        Me.mnuInventarNr.Size = New System.Drawing.Size(202, 22)
        Me.mnuInventarNr.Text = "Inventar Nr."
        '
        'mnuInternet
        '
        Me.mnuInternet.CheckOnClick = True
        Me.mnuInternet.Name = "mnuInternet"
        Me.mnuInternet.Size = New System.Drawing.Size(202, 22)
        Me.mnuInternet.Text = "Internet"
        '
        'mnuServiceEmail
        '
        Me.mnuServiceEmail.CheckOnClick = True
        Me.mnuServiceEmail.Name = "mnuServiceEmail"
        Me.mnuServiceEmail.Size = New System.Drawing.Size(202, 22)
        Me.mnuServiceEmail.Text = "Service Email"
        '
        'mnuServiceTel
        '
        Me.mnuServiceTel.CheckOnClick = True
        Me.mnuServiceTel.Name = "mnuServiceTel"
        Me.mnuServiceTel.Size = New System.Drawing.Size(202, 22)
        Me.mnuServiceTel.Text = "Service Telefon"
        '
        'mnuFrei
        '
        Me.mnuFrei.CheckOnClick = True
        Me.mnuFrei.Name = "mnuFrei"
        Me.mnuFrei.Size = New System.Drawing.Size(202, 22)
        Me.mnuFrei.Text = "FREI"
        '
        'mnuStueck
        '
        Me.mnuStueck.Checked = True
        Me.mnuStueck.CheckOnClick = True
        Me.mnuStueck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStueck.Name = "mnuStueck"
        Me.mnuStueck.Size = New System.Drawing.Size(202, 22)
        Me.mnuStueck.Text = "Anzahl / Stück"
        '
        'mnuPreisJeStck
        '
        Me.mnuPreisJeStck.Checked = True
        Me.mnuPreisJeStck.CheckOnClick = True
        Me.mnuPreisJeStck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPreisJeStck.Name = "mnuPreisJeStck"
        Me.mnuPreisJeStck.Size = New System.Drawing.Size(202, 22)
        Me.mnuPreisJeStck.Text = "Preis je Stück"
        '
        'mnuEinkPreis
        '
        Me.mnuEinkPreis.Checked = True
        Me.mnuEinkPreis.CheckOnClick = True
        Me.mnuEinkPreis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEinkPreis.Name = "mnuEinkPreis"
        Me.mnuEinkPreis.Size = New System.Drawing.Size(202, 22)
        Me.mnuEinkPreis.Text = "EinkPreis"
        '
        'mnuSchaetzwert
        '
        Me.mnuSchaetzwert.CheckOnClick = True
        Me.mnuSchaetzwert.Name = "mnuSchaetzwert"
        Me.mnuSchaetzwert.Size = New System.Drawing.Size(202, 22)
        Me.mnuSchaetzwert.Text = "Schätzwert"
        '
        'mnuDifferenz
        '
        Me.mnuDifferenz.CheckOnClick = True
        Me.mnuDifferenz.Name = "mnuDifferenz"
        Me.mnuDifferenz.Size = New System.Drawing.Size(202, 22)
        Me.mnuDifferenz.Text = "Differenz"
        '
        'mnuSumGes
        '
        Me.mnuSumGes.CheckOnClick = True
        Me.mnuSumGes.Name = "mnuSumGes"
        Me.mnuSumGes.Size = New System.Drawing.Size(202, 22)
        Me.mnuSumGes.Text = "Summe gesamt"
        '
        'mnuSumSchaetzw
        '
        Me.mnuSumSchaetzw.CheckOnClick = True
        Me.mnuSumSchaetzw.Name = "mnuSumSchaetzw"
        Me.mnuSumSchaetzw.Size = New System.Drawing.Size(202, 22)
        Me.mnuSumSchaetzw.Text = "Summe Schätzwert"
        '
        'mnuGarAnfang
        '
        Me.mnuGarAnfang.CheckOnClick = True
        Me.mnuGarAnfang.Name = "mnuGarAnfang"
        Me.mnuGarAnfang.Size = New System.Drawing.Size(202, 22)
        Me.mnuGarAnfang.Text = "Garantie Anfang"
        '
        'mnuGarLaufzeit
        '
        Me.mnuGarLaufzeit.CheckOnClick = True
        Me.mnuGarLaufzeit.Name = "mnuGarLaufzeit"
        Me.mnuGarLaufzeit.Size = New System.Drawing.Size(202, 22)
        Me.mnuGarLaufzeit.Text = "Garantie Laufzeit"
        '
        'mnuGarRest
        '
        Me.mnuGarRest.CheckOnClick = True
        Me.mnuGarRest.Name = "mnuGarRest"
        Me.mnuGarRest.Size = New System.Drawing.Size(202, 22)
        Me.mnuGarRest.Text = "Garantie Restlaufzeit"
        '
        'mnuGarEnde
        '
        Me.mnuGarEnde.CheckOnClick = True
        Me.mnuGarEnde.Name = "mnuGarEnde"
        Me.mnuGarEnde.Size = New System.Drawing.Size(202, 22)
        Me.mnuGarEnde.Text = "Garantie Ende"
        '
        'mnuAnmerkung
        '
        Me.mnuAnmerkung.CheckOnClick = True
        Me.mnuAnmerkung.Name = "mnuAnmerkung"
        Me.mnuAnmerkung.Size = New System.Drawing.Size(202, 22)
        Me.mnuAnmerkung.Text = "Anmerkung"
        '
        'mnuPfadDok1
        '
        Me.mnuPfadDok1.CheckOnClick = True
        Me.mnuPfadDok1.Name = "mnuPfadDok1"
        Me.mnuPfadDok1.Size = New System.Drawing.Size(202, 22)
        Me.mnuPfadDok1.Text = "Dateiname Dokument 1"
        '
        'mnuPfadDok2
        '
        Me.mnuPfadDok2.CheckOnClick = True
        Me.mnuPfadDok2.Name = "mnuPfadDok2"
        Me.mnuPfadDok2.Size = New System.Drawing.Size(202, 22)
        Me.mnuPfadDok2.Text = "Dateiname Dokument 2 "
        '
        'mnuPfadFoto
        '
        Me.mnuPfadFoto.CheckOnClick = True
        Me.mnuPfadFoto.Name = "mnuPfadFoto"
        Me.mnuPfadFoto.Size = New System.Drawing.Size(202, 22)
        Me.mnuPfadFoto.Text = "Dateiname Foto"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHilfeListe, Me.SepInfo})
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Size = New System.Drawing.Size(24, 20)
        Me.mnuHilfe.Text = "&?"
        '
        'mnuHilfeListe
        '
        Me.mnuHilfeListe.Name = "mnuHilfeListe"
        Me.mnuHilfeListe.Size = New System.Drawing.Size(159, 22)
        Me.mnuHilfeListe.Text = "&Hilfe zur Tabelle"
        '
        'SepInfo
        '
        Me.SepInfo.Name = "SepInfo"
        Me.SepInfo.Size = New System.Drawing.Size(156, 6)
        '
        'Toolbar1
        '
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Toolbar1_Button1, Me.ToolStripSeparator1, Me.tlbMitFotos, Me.tlbOhneFotos, Me.tlbPlus, Me.tlbMinus, Me.ToolStripSeparator2, Me.tlbPrintDs, Me._Toolbar1_Button13, Me._Toolbar1_Button16, Me.tlbDelAusw, Me.tlbAuswahlReset, Me.tlbZws, Me.ToolStripSeparator3, Me.btnAutosize, Me.tlbZeilenUmbr, Me.tlbRowAnp, Me._Toolbar1_Button19, Me.tlbBlue, Me.tlbGolRed, Me.tlbYellow, Me.tlbCyan, Me.tlbGrau, Me.tlbWithe, Me.ToolStripSeparator4, Me.tlbEuro, Me.ToolStripSeparator6, Me._Toolbar1_Button21})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(864, 42)
        Me.Toolbar1.TabIndex = 114
        '
        '_Toolbar1_Button1
        '
        Me._Toolbar1_Button1.AutoSize = False
        Me._Toolbar1_Button1.Name = "_Toolbar1_Button1"
        Me._Toolbar1_Button1.Size = New System.Drawing.Size(0, 39)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 42)
        '
        'tlbMitFotos
        '
        Me.tlbMitFotos.AutoSize = False
        Me.tlbMitFotos.Image = CType(resources.GetObject("tlbMitFotos.Image"), System.Drawing.Image)
        Me.tlbMitFotos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbMitFotos.Name = "tlbMitFotos"
        Me.tlbMitFotos.Size = New System.Drawing.Size(40, 39)
        Me.tlbMitFotos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbMitFotos.ToolTipText = "Fotos anzeigen"
        '
        'tlbOhneFotos
        '
        Me.tlbOhneFotos.AutoSize = False
        Me.tlbOhneFotos.Enabled = False
        Me.tlbOhneFotos.Image = CType(resources.GetObject("tlbOhneFotos.Image"), System.Drawing.Image)
        Me.tlbOhneFotos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbOhneFotos.Name = "tlbOhneFotos"
        Me.tlbOhneFotos.Size = New System.Drawing.Size(40, 39)
        Me.tlbOhneFotos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbOhneFotos.ToolTipText = "Fotos ausblenden"
        '
        'tlbPlus
        '
        Me.tlbPlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPlus.Image = CType(resources.GetObject("tlbPlus.Image"), System.Drawing.Image)
        Me.tlbPlus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPlus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPlus.Name = "tlbPlus"
        Me.tlbPlus.Size = New System.Drawing.Size(23, 39)
        Me.tlbPlus.Text = "ToolStripButton1"
        Me.tlbPlus.ToolTipText = "Fotos größer"
        Me.tlbPlus.Visible = False
        '
        'tlbMinus
        '
        Me.tlbMinus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbMinus.Image = CType(resources.GetObject("tlbMinus.Image"), System.Drawing.Image)
        Me.tlbMinus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbMinus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbMinus.Name = "tlbMinus"
        Me.tlbMinus.Size = New System.Drawing.Size(23, 39)
        Me.tlbMinus.Text = "ToolStripButton1"
        Me.tlbMinus.ToolTipText = "Fotos kleiner"
        Me.tlbMinus.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 42)
        '
        'tlbPrintDs
        '
        Me.tlbPrintDs.AutoSize = False
        Me.tlbPrintDs.Image = CType(resources.GetObject("tlbPrintDs.Image"), System.Drawing.Image)
        Me.tlbPrintDs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPrintDs.Name = "tlbPrintDs"
        Me.tlbPrintDs.Size = New System.Drawing.Size(40, 39)
        Me.tlbPrintDs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tlbPrintDs.ToolTipText = "Drucken einzelner Datensat mit Bild"
        '
        '_Toolbar1_Button13
        '
        Me._Toolbar1_Button13.AutoSize = False
        Me._Toolbar1_Button13.Image = CType(resources.GetObject("_Toolbar1_Button13.Image"), System.Drawing.Image)
        Me._Toolbar1_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button13.Name = "_Toolbar1_Button13"
        Me._Toolbar1_Button13.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button13.ToolTipText = "Liste drucken"
        '
        '_Toolbar1_Button16
        '
        Me._Toolbar1_Button16.AutoSize = False
        Me._Toolbar1_Button16.Name = "_Toolbar1_Button16"
        Me._Toolbar1_Button16.Size = New System.Drawing.Size(6, 39)
        '
        'tlbDelAusw
        '
        Me.tlbDelAusw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbDelAusw.Image = CType(resources.GetObject("tlbDelAusw.Image"), System.Drawing.Image)
        Me.tlbDelAusw.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDelAusw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDelAusw.Name = "tlbDelAusw"
        Me.tlbDelAusw.Size = New System.Drawing.Size(36, 39)
        Me.tlbDelAusw.Text = "Ausgewählte Zeile (Adressen) löschen"
        '
        'tlbAuswahlReset
        '
        Me.tlbAuswahlReset.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbAuswahlReset.Image = CType(resources.GetObject("tlbAuswahlReset.Image"), System.Drawing.Image)
        Me.tlbAuswahlReset.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbAuswahlReset.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbAuswahlReset.Name = "tlbAuswahlReset"
        Me.tlbAuswahlReset.Size = New System.Drawing.Size(36, 39)
        Me.tlbAuswahlReset.Text = "Markierung zurücksetzen (keine Zeilen ausgewählt)"
        '
        'tlbZws
        '
        Me.tlbZws.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbZws.Image = CType(resources.GetObject("tlbZws.Image"), System.Drawing.Image)
        Me.tlbZws.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbZws.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbZws.Name = "tlbZws"
        Me.tlbZws.Size = New System.Drawing.Size(36, 39)
        Me.tlbZws.Text = "Bei Sortierung nach Kategorien Zwischensummen einfügen"
        Me.tlbZws.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 42)
        '
        'btnAutosize
        '
        Me.btnAutosize.Enabled = False
        Me.btnAutosize.Image = CType(resources.GetObject("btnAutosize.Image"), System.Drawing.Image)
        Me.btnAutosize.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnAutosize.Name = "btnAutosize"
        Me.btnAutosize.Size = New System.Drawing.Size(36, 39)
        Me.btnAutosize.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAutosize.ToolTipText = "Tabellenbreite an Textbreite anpassen"
        '
        'tlbZeilenUmbr
        '
        Me.tlbZeilenUmbr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbZeilenUmbr.Image = CType(resources.GetObject("tlbZeilenUmbr.Image"), System.Drawing.Image)
        Me.tlbZeilenUmbr.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbZeilenUmbr.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbZeilenUmbr.Name = "tlbZeilenUmbr"
        Me.tlbZeilenUmbr.Size = New System.Drawing.Size(36, 39)
        Me.tlbZeilenUmbr.Text = "Zeilenumbruch in Spalte Anmerkung"
        '
        'tlbRowAnp
        '
        Me.tlbRowAnp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbRowAnp.Enabled = False
        Me.tlbRowAnp.Image = CType(resources.GetObject("tlbRowAnp.Image"), System.Drawing.Image)
        Me.tlbRowAnp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbRowAnp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbRowAnp.Name = "tlbRowAnp"
        Me.tlbRowAnp.Size = New System.Drawing.Size(36, 39)
        Me.tlbRowAnp.Text = "Zeilenhöhe nur eine Textzeile (ohne Zeilenumbruch)"
        '
        '_Toolbar1_Button19
        '
        Me._Toolbar1_Button19.AutoSize = False
        Me._Toolbar1_Button19.Name = "_Toolbar1_Button19"
        Me._Toolbar1_Button19.Size = New System.Drawing.Size(6, 39)
        '
        'tlbBlue
        '
        Me.tlbBlue.BackColor = System.Drawing.SystemColors.Control
        Me.tlbBlue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tlbBlue.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbBlue.Image = CType(resources.GetObject("tlbBlue.Image"), System.Drawing.Image)
        Me.tlbBlue.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbBlue.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbBlue.Name = "tlbBlue"
        Me.tlbBlue.Size = New System.Drawing.Size(29, 39)
        Me.tlbBlue.ToolTipText = "Alternative Farbe Tabelle (blau)"
        '
        'tlbGolRed
        '
        Me.tlbGolRed.BackColor = System.Drawing.SystemColors.Control
        Me.tlbGolRed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbGolRed.Image = CType(resources.GetObject("tlbGolRed.Image"), System.Drawing.Image)
        Me.tlbGolRed.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbGolRed.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbGolRed.Name = "tlbGolRed"
        Me.tlbGolRed.Size = New System.Drawing.Size(29, 39)
        Me.tlbGolRed.Text = "ToolStripButton1"
        Me.tlbGolRed.ToolTipText = "Alternative Farbe Tabelle (gelb)"
        '
        'tlbYellow
        '
        Me.tlbYellow.BackColor = System.Drawing.SystemColors.Control
        Me.tlbYellow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbYellow.Image = CType(resources.GetObject("tlbYellow.Image"), System.Drawing.Image)
        Me.tlbYellow.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbYellow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbYellow.Name = "tlbYellow"
        Me.tlbYellow.Size = New System.Drawing.Size(29, 39)
        Me.tlbYellow.Text = "ToolStripButton2"
        Me.tlbYellow.ToolTipText = "Alternative Farbe Tabelle (hellgrün)"
        '
        'tlbCyan
        '
        Me.tlbCyan.BackColor = System.Drawing.SystemColors.Control
        Me.tlbCyan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbCyan.Image = CType(resources.GetObject("tlbCyan.Image"), System.Drawing.Image)
        Me.tlbCyan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbCyan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbCyan.Name = "tlbCyan"
        Me.tlbCyan.Size = New System.Drawing.Size(29, 39)
        Me.tlbCyan.Text = "ToolStripButton3"
        Me.tlbCyan.ToolTipText = "Alternative Farbe Tabelle (weiß)"
        '
        'tlbGrau
        '
        Me.tlbGrau.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbGrau.Image = CType(resources.GetObject("tlbGrau.Image"), System.Drawing.Image)
        Me.tlbGrau.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbGrau.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbGrau.Name = "tlbGrau"
        Me.tlbGrau.Size = New System.Drawing.Size(29, 39)
        Me.tlbGrau.Text = "ToolStripButton1"
        '
        'tlbWithe
        '
        Me.tlbWithe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbWithe.Image = CType(resources.GetObject("tlbWithe.Image"), System.Drawing.Image)
        Me.tlbWithe.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbWithe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbWithe.Name = "tlbWithe"
        Me.tlbWithe.Size = New System.Drawing.Size(29, 39)
        Me.tlbWithe.Text = "ToolStripButton1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 42)
        '
        'tlbEuro
        '
        Me.tlbEuro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbEuro.Image = CType(resources.GetObject("tlbEuro.Image"), System.Drawing.Image)
        Me.tlbEuro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbEuro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbEuro.Name = "tlbEuro"
        Me.tlbEuro.Size = New System.Drawing.Size(28, 39)
        Me.tlbEuro.Text = "Währungs-Symbol anzeigen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 42)
        '
        '_Toolbar1_Button21
        '
        Me._Toolbar1_Button21.AutoSize = False
        Me._Toolbar1_Button21.Image = CType(resources.GetObject("_Toolbar1_Button21.Image"), System.Drawing.Image)
        Me._Toolbar1_Button21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button21.Name = "_Toolbar1_Button21"
        Me._Toolbar1_Button21.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button21.ToolTipText = "Ansicht Tabelle verlassen"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 13
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grdTabelle, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboRaum, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboSorted, 12, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Picture1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cboFilter, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboKategorie, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFind, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboSuchSpalte, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.grdExport, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCount, 11, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLavender, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblYellow, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCyan, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWithe, 9, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdFind, 11, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboYear, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAll, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnResetSumKat, 4, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 66)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(864, 558)
        Me.TableLayoutPanel1.TabIndex = 115
        '
        'grdTabelle
        '
        Me.grdTabelle.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.grdTabelle.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.TableLayoutPanel1.SetColumnSpan(Me.grdTabelle, 13)
        Me.grdTabelle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTabelle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTabelle.Location = New System.Drawing.Point(3, 53)
        Me.grdTabelle.Name = "grdTabelle"
        Me.grdTabelle.Rows.Count = 1
        Me.grdTabelle.Rows.DefaultSize = 18
        Me.grdTabelle.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.grdTabelle.Size = New System.Drawing.Size(858, 480)
        Me.grdTabelle.StyleInfo = resources.GetString("grdTabelle.StyleInfo")
        Me.grdTabelle.TabIndex = 130
        '
        'cboRaum
        '
        Me.cboRaum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboRaum.FormattingEnabled = True
        Me.cboRaum.Items.AddRange(New Object() {"Privat", "Beruf", "Verein"})
        Me.cboRaum.Location = New System.Drawing.Point(223, 3)
        Me.cboRaum.Name = "cboRaum"
        Me.cboRaum.Size = New System.Drawing.Size(104, 21)
        Me.cboRaum.TabIndex = 235
        Me.cboRaum.Text = "Filter Raum"
        Me.ToolTip1.SetToolTip(Me.cboRaum, "Nur ausgewählte Gruppe anzeigen")
        '
        'cboSorted
        '
        Me.cboSorted.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSorted.FormattingEnabled = True
        Me.cboSorted.Location = New System.Drawing.Point(729, 3)
        Me.cboSorted.Name = "cboSorted"
        Me.cboSorted.Size = New System.Drawing.Size(132, 21)
        Me.cboSorted.TabIndex = 117
        Me.cboSorted.Text = "Sortieren nach Spalte"
        Me.ToolTip1.SetToolTip(Me.cboSorted, "Sortieren nach Auswahl Spalte")
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(3, 539)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(40, 15)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture1.TabIndex = 172
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'cboFilter
        '
        Me.cboFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFilter.FormattingEnabled = True
        Me.cboFilter.Items.AddRange(New Object() {"Nachname", "PLZ", "Ort"})
        Me.cboFilter.Location = New System.Drawing.Point(3, 3)
        Me.cboFilter.Name = "cboFilter"
        Me.cboFilter.Size = New System.Drawing.Size(104, 21)
        Me.cboFilter.TabIndex = 1
        Me.cboFilter.Text = "Filter Auswahl"
        Me.ToolTip1.SetToolTip(Me.cboFilter, "Daten Filtern")
        '
        'cboKategorie
        '
        Me.cboKategorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboKategorie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboKategorie.FormattingEnabled = True
        Me.cboKategorie.Location = New System.Drawing.Point(113, 3)
        Me.cboKategorie.Name = "cboKategorie"
        Me.cboKategorie.Size = New System.Drawing.Size(104, 21)
        Me.cboKategorie.TabIndex = 2
        Me.cboKategorie.Text = "Filter Kategorie"
        Me.ToolTip1.SetToolTip(Me.cboKategorie, "Nach Kategorie filtern")
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtFind, 6)
        Me.txtFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind.Location = New System.Drawing.Point(553, 3)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(126, 21)
        Me.txtFind.TabIndex = 173
        Me.txtFind.Text = "Eingabe Suchwort"
        Me.ToolTip1.SetToolTip(Me.txtFind, "Suchwort eingeben")
        Me.txtFind.WordWrap = False
        '
        'cboSuchSpalte
        '
        Me.cboSuchSpalte.BackColor = System.Drawing.Color.White
        Me.cboSuchSpalte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSuchSpalte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSuchSpalte.FormattingEnabled = True
        Me.cboSuchSpalte.Location = New System.Drawing.Point(443, 3)
        Me.cboSuchSpalte.Name = "cboSuchSpalte"
        Me.cboSuchSpalte.Size = New System.Drawing.Size(104, 21)
        Me.cboSuchSpalte.TabIndex = 174
        Me.cboSuchSpalte.Text = "Suche in Feld"
        Me.ToolTip1.SetToolTip(Me.cboSuchSpalte, "Suchspalte auswählen")
        '
        'grdExport
        '
        Me.grdExport.ColumnInfo = "10,1,0,0,0,85,Columns:"
        Me.grdExport.Location = New System.Drawing.Point(113, 539)
        Me.grdExport.Name = "grdExport"
        Me.grdExport.Rows.DefaultSize = 17
        Me.grdExport.Size = New System.Drawing.Size(72, 13)
        Me.grdExport.TabIndex = 175
        Me.grdExport.Visible = False
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblCount, 2)
        Me.lblCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(685, 536)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(176, 22)
        Me.lblCount.TabIndex = 177
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLavender
        '
        Me.lblLavender.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblLavender.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLavender.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLavender.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblLavender.Location = New System.Drawing.Point(572, 536)
        Me.lblLavender.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLavender.Name = "lblLavender"
        Me.lblLavender.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLavender.Size = New System.Drawing.Size(16, 16)
        Me.lblLavender.TabIndex = 148
        Me.lblLavender.Visible = False
        '
        'lblYellow
        '
        Me.lblYellow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.lblYellow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYellow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYellow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblYellow.Location = New System.Drawing.Point(594, 536)
        Me.lblYellow.Margin = New System.Windows.Forms.Padding(0)
        Me.lblYellow.Name = "lblYellow"
        Me.lblYellow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYellow.Size = New System.Drawing.Size(16, 16)
        Me.lblYellow.TabIndex = 147
        Me.lblYellow.Visible = False
        '
        'lblCyan
        '
        Me.lblCyan.BackColor = System.Drawing.Color.MintCream
        Me.lblCyan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCyan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCyan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCyan.Location = New System.Drawing.Point(616, 536)
        Me.lblCyan.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCyan.Name = "lblCyan"
        Me.lblCyan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCyan.Size = New System.Drawing.Size(16, 16)
        Me.lblCyan.TabIndex = 146
        Me.lblCyan.Visible = False
        '
        'lblWithe
        '
        Me.lblWithe.BackColor = System.Drawing.Color.White
        Me.lblWithe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWithe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWithe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblWithe.Location = New System.Drawing.Point(638, 536)
        Me.lblWithe.Margin = New System.Windows.Forms.Padding(0)
        Me.lblWithe.Name = "lblWithe"
        Me.lblWithe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWithe.Size = New System.Drawing.Size(16, 16)
        Me.lblWithe.TabIndex = 149
        Me.lblWithe.Visible = False
        '
        'cmdFind
        '
        Me.cmdFind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFind.Image = CType(resources.GetObject("cmdFind.Image"), System.Drawing.Image)
        Me.cmdFind.Location = New System.Drawing.Point(682, 0)
        Me.cmdFind.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(16, 16)
        Me.cmdFind.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cmdFind.TabIndex = 176
        Me.cmdFind.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdFind, "Weitersuchen")
        Me.cmdFind.Visible = False
        '
        'cboYear
        '
        Me.cboYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboYear.FormattingEnabled = True
        Me.cboYear.Location = New System.Drawing.Point(333, 3)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.Size = New System.Drawing.Size(104, 21)
        Me.cboYear.Sorted = True
        Me.cboYear.TabIndex = 238
        Me.cboYear.Text = "Filter Jahr"
        Me.ToolTip1.SetToolTip(Me.cboYear, "Filter Jahr")
        '
        'btnAll
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnAll, 4)
        Me.btnAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAll.Location = New System.Drawing.Point(0, 25)
        Me.btnAll.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(440, 25)
        Me.btnAll.TabIndex = 237
        Me.btnAll.Text = "Alle Datensätze anzeigen"
        Me.btnAll.UseVisualStyleBackColor = True
        Me.btnAll.Visible = False
        '
        'btnResetSumKat
        '
        Me.btnResetSumKat.BackColor = System.Drawing.Color.DarkRed
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnResetSumKat, 8)
        Me.btnResetSumKat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnResetSumKat.ForeColor = System.Drawing.Color.White
        Me.btnResetSumKat.Location = New System.Drawing.Point(440, 25)
        Me.btnResetSumKat.Margin = New System.Windows.Forms.Padding(0)
        Me.btnResetSumKat.Name = "btnResetSumKat"
        Me.btnResetSumKat.Size = New System.Drawing.Size(264, 25)
        Me.btnResetSumKat.TabIndex = 239
        Me.btnResetSumKat.Text = "RESET Summen Kategorien"
        Me.btnResetSumKat.UseVisualStyleBackColor = False
        Me.btnResetSumKat.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'lblSumme
        '
        Me.lblSumme.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSumme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumme.Location = New System.Drawing.Point(730, 37)
        Me.lblSumme.Name = "lblSumme"
        Me.lblSumme.Size = New System.Drawing.Size(131, 16)
        Me.lblSumme.TabIndex = 118
        Me.lblSumme.Text = "0"
        '
        'frmTabelle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 624)
        Me.Controls.Add(Me.lblSumme)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmTabelle"
        Me.Text = "Tabellenansicht Hausrat- und Inventarverwaltung"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.grdTabelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tlbTabClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExcel7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpExcAuswNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExcelOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpExcAusw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepNewGrp As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExpCsvGrp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSepExp As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMarkiertToNewDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTabShowAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepFotos As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDelAusw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRowDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sepAlleAnz As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEinstTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEuro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFontGruppe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTabFontSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSepSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExtListe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuColWith As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepKennung As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKennung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuListen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSortDruck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSortDrkTxt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepAuswDrL As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAuswDruckListe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpaltenOnOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClose1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHilfe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHilfeListe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SepInfo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
    Friend WithEvents _Toolbar1_Button1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbPrintDs As System.Windows.Forms.ToolStripButton
    Friend WithEvents _Toolbar1_Button13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _Toolbar1_Button16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbDelAusw As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbAuswahlReset As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Toolbar1_Button19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbBlue As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbGolRed As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbYellow As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbCyan As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbGrau As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbWithe As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbEuro As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Toolbar1_Button21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblLavender As System.Windows.Forms.Label
    Friend WithEvents lblYellow As System.Windows.Forms.Label
    Friend WithEvents lblCyan As System.Windows.Forms.Label
    Friend WithEvents lblWithe As System.Windows.Forms.Label
    Friend WithEvents cmdFind As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
