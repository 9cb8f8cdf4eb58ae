<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrief
    Inherits System.Windows.Forms.Form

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuBrief = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBenutzer1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBenutzer2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBriefkopf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSchriftBriefkopf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbstandBrKopf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbstand1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbstand15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbstand2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbstand25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbstand3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSchriftText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPosTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabRechts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabMitteRechts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbsAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbsFenster = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLogoAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBriefSchreiben = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtAbsVorname = New System.Windows.Forms.TextBox()
        Me.txtAbsNachname = New System.Windows.Forms.TextBox()
        Me.txtAbsStrasse = New System.Windows.Forms.TextBox()
        Me.txtAbsPLZ = New System.Windows.Forms.TextBox()
        Me.txtAbsOrt = New System.Windows.Forms.TextBox()
        Me.txtAbsTelefon = New System.Windows.Forms.TextBox()
        Me.txtAbsMobil = New System.Windows.Forms.TextBox()
        Me.txtAbsFenster = New System.Windows.Forms.TextBox()
        Me.txtBetreff = New System.Windows.Forms.TextBox()
        Me.txtIhrZ = New System.Windows.Forms.TextBox()
        Me.txtUnsZ = New System.Windows.Forms.TextBox()
        Me.txtAnlage = New System.Windows.Forms.TextBox()
        Me.cboBriefanrede = New System.Windows.Forms.ComboBox()
        Me.cboGrußformel = New System.Windows.Forms.ComboBox()
        Me.cboAnrede = New System.Windows.Forms.ComboBox()
        Me.cboTitel = New System.Windows.Forms.ComboBox()
        Me.txtVorname = New System.Windows.Forms.TextBox()
        Me.txtNachname = New System.Windows.Forms.TextBox()
        Me.txtZuHd = New System.Windows.Forms.TextBox()
        Me.txtNameZhd = New System.Windows.Forms.TextBox()
        Me.txtStrasse = New System.Windows.Forms.TextBox()
        Me.txtPlZ = New System.Windows.Forms.TextBox()
        Me.txtOrt = New System.Windows.Forms.TextBox()
        Me.txtLKZ = New System.Windows.Forms.TextBox()
        Me.txtLand = New System.Windows.Forms.TextBox()
        Me.txtMtglnr = New System.Windows.Forms.TextBox()
        Me.chkMitglnr = New System.Windows.Forms.CheckBox()
        Me.grpBoxLogo = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkLogo = New System.Windows.Forms.CheckBox()
        Me.btnLogo = New System.Windows.Forms.Button()
        Me.btnLogoDel = New System.Windows.Forms.Button()
        Me.btnNeueAdr = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnLoadAdrVers = New System.Windows.Forms.Button()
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
        Me.List1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpBoxLogo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBrief, Me.mnuBriefSchreiben, Me.mnuHilfe})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(960, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuBrief
        '
        Me.mnuBrief.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBenutzer1, Me.mnuBenutzer2, Me.mnuSep1, Me.mnuBriefkopf, Me.mnuSchriftText, Me.mnuPosTab, Me.mnuAbsAnz, Me.mnuAbsFenster, Me.mnuSep2, Me.mnuLogo, Me.mnuLogoAnz, Me.mnuDelLogo})
        Me.mnuBrief.Name = "mnuBrief"
        Me.mnuBrief.Text = "&Brief"
        '
        'mnuBenutzer1
        '
        Me.mnuBenutzer1.CheckOnClick = True
        Me.mnuBenutzer1.Name = "mnuBenutzer1"
        Me.mnuBenutzer1.Text = "Absender &1"
        '
        'mnuBenutzer2
        '
        Me.mnuBenutzer2.CheckOnClick = True
        Me.mnuBenutzer2.Name = "mnuBenutzer2"
        Me.mnuBenutzer2.Text = "Absender &2"
        '
        'mnuSep1
        '
        Me.mnuSep1.Name = "mnuSep1"
        '
        'mnuBriefkopf
        '
        Me.mnuBriefkopf.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSchriftBriefkopf, Me.mnuAbstandBrKopf})
        Me.mnuBriefkopf.Name = "mnuBriefkopf"
        Me.mnuBriefkopf.Text = "Brief&kopf"
        '
        'mnuSchriftBriefkopf
        '
        Me.mnuSchriftBriefkopf.Name = "mnuSchriftBriefkopf"
        Me.mnuSchriftBriefkopf.Text = "&Schrift Briefkopf..."
        '
        'mnuAbstandBrKopf
        '
        Me.mnuAbstandBrKopf.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbstand1, Me.mnuAbstand15, Me.mnuAbstand2, Me.mnuAbstand25, Me.mnuAbstand3})
        Me.mnuAbstandBrKopf.Name = "mnuAbstandBrKopf"
        Me.mnuAbstandBrKopf.Text = "&Zeilenabstand Briefkopf"
        '
        'mnuAbstand1
        '
        Me.mnuAbstand1.Name = "mnuAbstand1"
        Me.mnuAbstand1.Tag = "1"
        Me.mnuAbstand1.Text = "1-zeilig"
        '
        'mnuAbstand15
        '
        Me.mnuAbstand15.Name = "mnuAbstand15"
        Me.mnuAbstand15.Tag = "1.5"
        Me.mnuAbstand15.Text = "1,5-zeilig"
        '
        'mnuAbstand2
        '
        Me.mnuAbstand2.Name = "mnuAbstand2"
        Me.mnuAbstand2.Tag = "2"
        Me.mnuAbstand2.Text = "2-zeilig"
        '
        'mnuAbstand25
        '
        Me.mnuAbstand25.Name = "mnuAbstand25"
        Me.mnuAbstand25.Tag = "2.5"
        Me.mnuAbstand25.Text = "2,5-zeilig"
        '
        'mnuAbstand3
        '
        Me.mnuAbstand3.Name = "mnuAbstand3"
        Me.mnuAbstand3.Tag = "3"
        Me.mnuAbstand3.Text = "3-zeilig"
        '
        'mnuSchriftText
        '
        Me.mnuSchriftText.Name = "mnuSchriftText"
        Me.mnuSchriftText.Text = "Schrift &Brieftext..."
        '
        'mnuPosTab
        '
        Me.mnuPosTab.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTabRechts, Me.mnuTabMitteRechts})
        Me.mnuPosTab.Name = "mnuPosTab"
        Me.mnuPosTab.Text = "&Datum (Tabulator)"
        '
        'mnuTabRechts
        '
        Me.mnuTabRechts.Name = "mnuTabRechts"
        Me.mnuTabRechts.Text = "&Rechts"
        '
        'mnuTabMitteRechts
        '
        Me.mnuTabMitteRechts.Name = "mnuTabMitteRechts"
        Me.mnuTabMitteRechts.Text = "&Mitte rechts"
        '
        'mnuAbsAnz
        '
        Me.mnuAbsAnz.Checked = True
        Me.mnuAbsAnz.CheckOnClick = True
        Me.mnuAbsAnz.Name = "mnuAbsAnz"
        Me.mnuAbsAnz.Text = "Briefkopf mit &Absender drucken"
        '
        'mnuAbsFenster
        '
        Me.mnuAbsFenster.Checked = True
        Me.mnuAbsFenster.CheckOnClick = True
        Me.mnuAbsFenster.Name = "mnuAbsFenster"
        Me.mnuAbsFenster.Text = "Absenderzeile im &Anschriftfeld drucken"
        '
        'mnuSep2
        '
        Me.mnuSep2.Name = "mnuSep2"
        '
        'mnuLogo
        '
        Me.mnuLogo.Name = "mnuLogo"
        Me.mnuLogo.Text = "&Logo laden..."
        '
        'mnuLogoAnz
        '
        Me.mnuLogoAnz.CheckOnClick = True
        Me.mnuLogoAnz.Enabled = False
        Me.mnuLogoAnz.Name = "mnuLogoAnz"
        Me.mnuLogoAnz.Text = "Logo &drucken"
        '
        'mnuDelLogo
        '
        Me.mnuDelLogo.Name = "mnuDelLogo"
        Me.mnuDelLogo.Text = "Logo l&öschen"
        '
        'mnuBriefSchreiben
        '
        Me.mnuBriefSchreiben.Name = "mnuBriefSchreiben"
        Me.mnuBriefSchreiben.Text = "Brief &schreiben"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Text = "&Hilfe"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbsVorname, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbsNachname, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbsStrasse, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbsPLZ, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbsOrt, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbsTelefon, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbsMobil, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbsFenster, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBetreff, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtIhrZ, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUnsZ, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAnlage, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.cboBriefanrede, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.cboGrußformel, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cboAnrede, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboTitel, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtVorname, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNachname, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtZuHd, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNameZhd, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStrasse, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPlZ, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOrt, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLKZ, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLand, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMtglnr, 3, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.chkMitglnr, 3, 13)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 16
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(640, 392)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Absender"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Vorname"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Nachname"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Straße"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "PLZ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Ort"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Telefon"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Mobil"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Absenderzeile"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Betreff"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Ihr Zeichen"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Unser Zeichen"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Anlage"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Briefanrede"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Grußformel"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Empfänger"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Anrede"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Titel"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Vorname"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Nachname"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "z. Hd. Anrede"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "z. Hd. Name"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Straße"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "PLZ"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Ort"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "LKZ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Land"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Mitglieds-Nr."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAbsVorname
        '
        Me.txtAbsVorname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbsVorname.Name = "txtAbsVorname"
        Me.txtAbsVorname.TabIndex = 11
        '
        'txtAbsNachname
        '
        Me.txtAbsNachname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbsNachname.Name = "txtAbsNachname"
        Me.txtAbsNachname.TabIndex = 12
        '
        'txtAbsStrasse
        '
        Me.txtAbsStrasse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbsStrasse.Name = "txtAbsStrasse"
        Me.txtAbsStrasse.TabIndex = 13
        '
        'txtAbsPLZ
        '
        Me.txtAbsPLZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbsPLZ.Name = "txtAbsPLZ"
        Me.txtAbsPLZ.TabIndex = 14
        '
        'txtAbsOrt
        '
        Me.txtAbsOrt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbsOrt.Name = "txtAbsOrt"
        Me.txtAbsOrt.TabIndex = 15
        '
        'txtAbsTelefon
        '
        Me.txtAbsTelefon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbsTelefon.Name = "txtAbsTelefon"
        Me.txtAbsTelefon.TabIndex = 16
        '
        'txtAbsMobil
        '
        Me.txtAbsMobil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbsMobil.Name = "txtAbsMobil"
        Me.txtAbsMobil.TabIndex = 17
        '
        'txtAbsFenster
        '
        Me.txtAbsFenster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAbsFenster.Name = "txtAbsFenster"
        Me.txtAbsFenster.ReadOnly = True
        Me.txtAbsFenster.TabIndex = 18
        '
        'txtBetreff
        '
        Me.txtBetreff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBetreff.Name = "txtBetreff"
        Me.txtBetreff.TabIndex = 19
        '
        'txtIhrZ
        '
        Me.txtIhrZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIhrZ.Name = "txtIhrZ"
        Me.txtIhrZ.TabIndex = 20
        '
        'txtUnsZ
        '
        Me.txtUnsZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUnsZ.Name = "txtUnsZ"
        Me.txtUnsZ.TabIndex = 21
        '
        'txtAnlage
        '
        Me.txtAnlage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAnlage.Name = "txtAnlage"
        Me.txtAnlage.TabIndex = 22
        '
        'cboBriefanrede
        '
        Me.cboBriefanrede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboBriefanrede.Items.AddRange(New Object() {"Sehr geehrter Herr", "Sehr geehrte Frau", "Sehr geehrte Damen und Herren,"})
        Me.cboBriefanrede.Name = "cboBriefanrede"
        Me.cboBriefanrede.TabIndex = 23
        '
        'cboGrußformel
        '
        Me.cboGrußformel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboGrußformel.Items.AddRange(New Object() {"Mit freundlichen Grüßen", "Freundliche Grüße", "Viele Grüße"})
        Me.cboGrußformel.Name = "cboGrußformel"
        Me.cboGrußformel.TabIndex = 24
        Me.cboGrußformel.Text = "Mit freundlichen Grüßen"
        '
        'cboAnrede
        '
        Me.cboAnrede.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboAnrede.Items.AddRange(New Object() {"Herrn", "Frau", "Firma"})
        Me.cboAnrede.Name = "cboAnrede"
        Me.cboAnrede.TabIndex = 25
        '
        'cboTitel
        '
        Me.cboTitel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboTitel.Items.AddRange(New Object() {"", "Dr.", "Prof.", "Prof. Dr."})
        Me.cboTitel.Name = "cboTitel"
        Me.cboTitel.TabIndex = 26
        '
        'txtVorname
        '
        Me.txtVorname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.TabIndex = 27
        '
        'txtNachname
        '
        Me.txtNachname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNachname.Name = "txtNachname"
        Me.txtNachname.TabIndex = 28
        '
        'txtZuHd
        '
        Me.txtZuHd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtZuHd.Name = "txtZuHd"
        Me.txtZuHd.TabIndex = 29
        '
        'txtNameZhd
        '
        Me.txtNameZhd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNameZhd.Name = "txtNameZhd"
        Me.txtNameZhd.TabIndex = 30
        '
        'txtStrasse
        '
        Me.txtStrasse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStrasse.Name = "txtStrasse"
        Me.txtStrasse.TabIndex = 31
        '
        'txtPlZ
        '
        Me.txtPlZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPlZ.Name = "txtPlZ"
        Me.txtPlZ.TabIndex = 32
        '
        'txtOrt
        '
        Me.txtOrt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.TabIndex = 33
        '
        'txtLKZ
        '
        Me.txtLKZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLKZ.Name = "txtLKZ"
        Me.txtLKZ.TabIndex = 34
        '
        'txtLand
        '
        Me.txtLand.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLand.Name = "txtLand"
        Me.txtLand.TabIndex = 35
        '
        'txtMtglnr
        '
        Me.txtMtglnr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMtglnr.Name = "txtMtglnr"
        Me.txtMtglnr.TabIndex = 36
        '
        'chkMitglnr
        '
        Me.chkMitglnr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMitglnr.Name = "chkMitglnr"
        Me.chkMitglnr.TabIndex = 37
        Me.chkMitglnr.Text = "Mitglieds-Nr. drucken"
        '
        'grpBoxLogo
        '
        Me.grpBoxLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grpBoxLogo.Controls.Add(Me.PictureBox1)
        Me.grpBoxLogo.Location = New System.Drawing.Point(660, 32)
        Me.grpBoxLogo.Name = "grpBoxLogo"
        Me.grpBoxLogo.Size = New System.Drawing.Size(290, 130)
        Me.grpBoxLogo.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(268, 108)
        Me.PictureBox1.TabStop = False
        '
        'chkLogo
        '
        Me.chkLogo.Enabled = False
        Me.chkLogo.Location = New System.Drawing.Point(660, 168)
        Me.chkLogo.Name = "chkLogo"
        Me.chkLogo.Size = New System.Drawing.Size(290, 22)
        Me.chkLogo.TabIndex = 3
        Me.chkLogo.Text = "Logo drucken / anzeigen"
        '
        'btnLogo
        '
        Me.btnLogo.Location = New System.Drawing.Point(660, 196)
        Me.btnLogo.Name = "btnLogo"
        Me.btnLogo.Size = New System.Drawing.Size(140, 26)
        Me.btnLogo.TabIndex = 4
        Me.btnLogo.Text = "Logo &laden..."
        Me.ToolTip1.SetToolTip(Me.btnLogo, "Ein Bild (jpg, bmp, gif) als Logo laden")
        Me.btnLogo.UseVisualStyleBackColor = True
        '
        'btnLogoDel
        '
        Me.btnLogoDel.Location = New System.Drawing.Point(810, 196)
        Me.btnLogoDel.Name = "btnLogoDel"
        Me.btnLogoDel.Size = New System.Drawing.Size(140, 26)
        Me.btnLogoDel.TabIndex = 5
        Me.btnLogoDel.Text = "Logo l&öschen"
        Me.ToolTip1.SetToolTip(Me.btnLogoDel, "Das Logo entfernen")
        Me.btnLogoDel.UseVisualStyleBackColor = True
        '
        'btnNeueAdr
        '
        Me.btnNeueAdr.Location = New System.Drawing.Point(660, 250)
        Me.btnNeueAdr.Name = "btnNeueAdr"
        Me.btnNeueAdr.Size = New System.Drawing.Size(290, 28)
        Me.btnNeueAdr.TabIndex = 6
        Me.btnNeueAdr.Text = "&Neue Adresse"
        Me.ToolTip1.SetToolTip(Me.btnNeueAdr, "Eine neue Empfängeradresse anlegen")
        Me.btnNeueAdr.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(660, 284)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(290, 28)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Adresse &löschen"
        Me.ToolTip1.SetToolTip(Me.Button2, "Die gewählte Adresse löschen")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnLoadAdrVers
        '
        Me.btnLoadAdrVers.Location = New System.Drawing.Point(660, 318)
        Me.btnLoadAdrVers.Name = "btnLoadAdrVers"
        Me.btnLoadAdrVers.Size = New System.Drawing.Size(290, 28)
        Me.btnLoadAdrVers.TabIndex = 8
        Me.btnLoadAdrVers.Text = "Adresse &Versicherung"
        Me.ToolTip1.SetToolTip(Me.btnLoadAdrVers, "Anschrift der Hausratversicherung als Empfänger übernehmen")
        Me.btnLoadAdrVers.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.TabControl1.ItemSize = New System.Drawing.Size(40, 20)
        Me.TabControl1.Location = New System.Drawing.Point(8, 430)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(944, 24)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TabControl1, "Adressen nach dem Anfangsbuchstaben des Nachnamens zeigen")
        '
        'a
        '
        Me.a.Name = "a"
        Me.a.TabIndex = 0
        Me.a.Text = "A"
        '
        'b
        '
        Me.b.Name = "b"
        Me.b.TabIndex = 1
        Me.b.Text = "B"
        '
        'c
        '
        Me.c.Name = "c"
        Me.c.TabIndex = 2
        Me.c.Text = "C"
        '
        'd
        '
        Me.d.Name = "d"
        Me.d.TabIndex = 3
        Me.d.Text = "D"
        '
        'e
        '
        Me.e.Name = "e"
        Me.e.TabIndex = 4
        Me.e.Text = "E"
        '
        'f
        '
        Me.f.Name = "f"
        Me.f.TabIndex = 5
        Me.f.Text = "F"
        '
        'g
        '
        Me.g.Name = "g"
        Me.g.TabIndex = 6
        Me.g.Text = "G"
        '
        'h
        '
        Me.h.Name = "h"
        Me.h.TabIndex = 7
        Me.h.Text = "H"
        '
        'i
        '
        Me.i.Name = "i"
        Me.i.TabIndex = 8
        Me.i.Text = "I"
        '
        'j
        '
        Me.j.Name = "j"
        Me.j.TabIndex = 9
        Me.j.Text = "J"
        '
        'k
        '
        Me.k.Name = "k"
        Me.k.TabIndex = 10
        Me.k.Text = "K"
        '
        'l
        '
        Me.l.Name = "l"
        Me.l.TabIndex = 11
        Me.l.Text = "L"
        '
        'm
        '
        Me.m.Name = "m"
        Me.m.TabIndex = 12
        Me.m.Text = "M"
        '
        'n
        '
        Me.n.Name = "n"
        Me.n.TabIndex = 13
        Me.n.Text = "N"
        '
        'o
        '
        Me.o.Name = "o"
        Me.o.TabIndex = 14
        Me.o.Text = "O"
        '
        'p
        '
        Me.p.Name = "p"
        Me.p.TabIndex = 15
        Me.p.Text = "P"
        '
        'q
        '
        Me.q.Name = "q"
        Me.q.TabIndex = 16
        Me.q.Text = "Q"
        '
        'r
        '
        Me.r.Name = "r"
        Me.r.TabIndex = 17
        Me.r.Text = "R"
        '
        's
        '
        Me.s.Name = "s"
        Me.s.TabIndex = 18
        Me.s.Text = "S"
        '
        't
        '
        Me.t.Name = "t"
        Me.t.TabIndex = 19
        Me.t.Text = "T"
        '
        'u
        '
        Me.u.Name = "u"
        Me.u.TabIndex = 20
        Me.u.Text = "U-Z"
        '
        'List1
        '
        Me.List1.AllowEditing = False
        Me.List1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.List1.ColumnInfo = "15,1,0,0,0,90,Columns:"
        Me.List1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.List1.Location = New System.Drawing.Point(8, 456)
        Me.List1.Name = "List1"
        Me.List1.Rows.Count = 2
        Me.List1.Rows.DefaultSize = 18
        Me.List1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.List1.Size = New System.Drawing.Size(944, 236)
        Me.List1.TabIndex = 10
        '
        'frmBrief
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 700)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnLoadAdrVers)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnNeueAdr)
        Me.Controls.Add(Me.btnLogoDel)
        Me.Controls.Add(Me.btnLogo)
        Me.Controls.Add(Me.chkLogo)
        Me.Controls.Add(Me.grpBoxLogo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(976, 600)
        Me.Name = "frmBrief"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Briefbox"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.grpBoxLogo.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.List1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog

    Friend WithEvents mnuBrief As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBriefkopf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSchriftText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSchriftBriefkopf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbstandBrKopf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbstand1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbstand15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbstand2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbstand25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbstand3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPosTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTabRechts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTabMitteRechts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAbsAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbsFenster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtAbsMobil As System.Windows.Forms.TextBox
    Friend WithEvents List1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents txtAbsTelefon As System.Windows.Forms.TextBox
    Friend WithEvents txtNachname As System.Windows.Forms.TextBox
    Friend WithEvents txtZuHd As System.Windows.Forms.TextBox
    Friend WithEvents txtStrasse As System.Windows.Forms.TextBox
    Friend WithEvents txtPlZ As System.Windows.Forms.TextBox
    Friend WithEvents txtOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtLKZ As System.Windows.Forms.TextBox
    Friend WithEvents txtNameZhd As System.Windows.Forms.TextBox
    Friend WithEvents txtMtglnr As System.Windows.Forms.TextBox
    Friend WithEvents txtBetreff As System.Windows.Forms.TextBox
    Friend WithEvents txtUnsZ As System.Windows.Forms.TextBox
    Friend WithEvents txtIhrZ As System.Windows.Forms.TextBox
    Friend WithEvents txtAnlage As System.Windows.Forms.TextBox
    Friend WithEvents txtLand As System.Windows.Forms.TextBox
    Friend WithEvents txtVorname As System.Windows.Forms.TextBox
    Friend WithEvents cboBriefanrede As System.Windows.Forms.ComboBox
    Friend WithEvents cboGrußformel As System.Windows.Forms.ComboBox
    Friend WithEvents chkMitglnr As System.Windows.Forms.CheckBox
    Friend WithEvents cboAnrede As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents a As System.Windows.Forms.TabPage
    Friend WithEvents b As System.Windows.Forms.TabPage
    Friend WithEvents c As System.Windows.Forms.TabPage
    Friend WithEvents d As System.Windows.Forms.TabPage
    Friend WithEvents e As System.Windows.Forms.TabPage
    Friend WithEvents f As System.Windows.Forms.TabPage
    Friend WithEvents g As System.Windows.Forms.TabPage
    Friend WithEvents h As System.Windows.Forms.TabPage
    Friend WithEvents i As System.Windows.Forms.TabPage
    Friend WithEvents j As System.Windows.Forms.TabPage
    Friend WithEvents k As System.Windows.Forms.TabPage
    Friend WithEvents l As System.Windows.Forms.TabPage
    Friend WithEvents m As System.Windows.Forms.TabPage
    Friend WithEvents n As System.Windows.Forms.TabPage
    Friend WithEvents o As System.Windows.Forms.TabPage
    Friend WithEvents p As System.Windows.Forms.TabPage
    Friend WithEvents q As System.Windows.Forms.TabPage
    Friend WithEvents r As System.Windows.Forms.TabPage
    Friend WithEvents s As System.Windows.Forms.TabPage
    Friend WithEvents t As System.Windows.Forms.TabPage
    Friend WithEvents u As System.Windows.Forms.TabPage
    Friend WithEvents btnLogo As System.Windows.Forms.Button
    Friend WithEvents mnuLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDelLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHilfe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBriefSchreiben As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLogoDel As System.Windows.Forms.Button
    Friend WithEvents btnNeueAdr As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnLoadAdrVers As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
End Class
