<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiagramme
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiagramme))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboKategorie = New System.Windows.Forms.ComboBox
        Me.grdTabelle = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.chkOutlines = New System.Windows.Forms.CheckBox
        Me.chkSaveEinst = New System.Windows.Forms.CheckBox
        Me.cboFormat = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.chkInvert = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.updFSize = New System.Windows.Forms.NumericUpDown
        Me.chkLegende = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.updAbstand = New System.Windows.Forms.NumericUpDown
        Me.lblHorizSchat = New System.Windows.Forms.NumericUpDown
        Me.lblElevation = New System.Windows.Forms.NumericUpDown
        Me.lblDepth = New System.Windows.Forms.NumericUpDown
        Me.chk3D = New System.Windows.Forms.CheckBox
        Me.lblHorizontal = New System.Windows.Forms.Label
        Me.lblVertikal = New System.Windows.Forms.Label
        Me.lblTiefe = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.DiagrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeichernAlsBMPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResetEinst = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AufSeiteAnpassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DruckvorschauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Schatten3DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MusterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OhneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPosText = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNord = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSued = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOst = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWest = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRotation0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRotation90 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRotation180 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRotation270 = New System.Windows.Forms.ToolStripMenuItem
        Me.FarbenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OfficeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UrbanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SolsticeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TechnikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OriginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpulentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MetroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MedianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Diagr = New C1.Win.C1Chart.C1Chart
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdTabelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updFSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHorizSchat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblElevation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Diagr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboKategorie)
        Me.GroupBox1.Controls.Add(Me.grdTabelle)
        Me.GroupBox1.Controls.Add(Me.chkOutlines)
        Me.GroupBox1.Controls.Add(Me.chkSaveEinst)
        Me.GroupBox1.Controls.Add(Me.cboFormat)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.chkInvert)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.updFSize)
        Me.GroupBox1.Controls.Add(Me.chkLegende)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.updAbstand)
        Me.GroupBox1.Controls.Add(Me.lblHorizSchat)
        Me.GroupBox1.Controls.Add(Me.lblElevation)
        Me.GroupBox1.Controls.Add(Me.lblDepth)
        Me.GroupBox1.Controls.Add(Me.chk3D)
        Me.GroupBox1.Controls.Add(Me.lblHorizontal)
        Me.GroupBox1.Controls.Add(Me.lblVertikal)
        Me.GroupBox1.Controls.Add(Me.lblTiefe)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 537)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(878, 124)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'cboKategorie
        '
        Me.cboKategorie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboKategorie.FormattingEnabled = True
        Me.cboKategorie.Location = New System.Drawing.Point(597, 89)
        Me.cboKategorie.Name = "cboKategorie"
        Me.cboKategorie.Size = New System.Drawing.Size(83, 21)
        Me.cboKategorie.TabIndex = 132
        Me.cboKategorie.Text = "Filter Kategorie"
        Me.ToolTip1.SetToolTip(Me.cboKategorie, "Nach Kategorie filtern")
        Me.cboKategorie.Visible = False
        '
        'grdTabelle
        '
        Me.grdTabelle.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.Flat
        Me.grdTabelle.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.grdTabelle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTabelle.Location = New System.Drawing.Point(597, 16)
        Me.grdTabelle.Name = "grdTabelle"
        Me.grdTabelle.Rows.Count = 1
        Me.grdTabelle.Rows.DefaultSize = 18
        Me.grdTabelle.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.grdTabelle.Size = New System.Drawing.Size(83, 70)
        Me.grdTabelle.StyleInfo = resources.GetString("grdTabelle.StyleInfo")
        Me.grdTabelle.TabIndex = 131
        Me.grdTabelle.Visible = False
        '
        'chkOutlines
        '
        Me.chkOutlines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkOutlines.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkOutlines.Location = New System.Drawing.Point(478, 71)
        Me.chkOutlines.Name = "chkOutlines"
        Me.chkOutlines.Size = New System.Drawing.Size(63, 22)
        Me.chkOutlines.TabIndex = 57
        Me.chkOutlines.Text = "Rahmen"
        Me.chkOutlines.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.chkOutlines, "Balken mit oder ohne Rahmen")
        Me.chkOutlines.UseVisualStyleBackColor = True
        '
        'chkSaveEinst
        '
        Me.chkSaveEinst.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSaveEinst.AutoSize = True
        Me.chkSaveEinst.Checked = True
        Me.chkSaveEinst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveEinst.Location = New System.Drawing.Point(722, 50)
        Me.chkSaveEinst.Name = "chkSaveEinst"
        Me.chkSaveEinst.Size = New System.Drawing.Size(138, 17)
        Me.chkSaveEinst.TabIndex = 35
        Me.chkSaveEinst.Text = "Einstellungen speichern"
        Me.chkSaveEinst.UseVisualStyleBackColor = True
        '
        'cboFormat
        '
        Me.cboFormat.FormattingEnabled = True
        Me.cboFormat.Items.AddRange(New Object() {"Anzeige Betrag gerundet", "Anzeige Betrag mit Dezimalstellen", "Anzeige Bezeichnung und Betrag", "Anzeige Bezeichnung", "Anzeige Diagramm ohne Text"})
        Me.cboFormat.Location = New System.Drawing.Point(128, 41)
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.Size = New System.Drawing.Size(193, 21)
        Me.cboFormat.TabIndex = 52
        Me.cboFormat.Text = "Anzeige Betrag gerundet"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Nord", "Nordost", "Ost", "Südost", "Süd", "Südwest", "West", "Nordwest", "Radial", "Orthogonal", "Automatisch"})
        Me.ComboBox2.Location = New System.Drawing.Point(128, 13)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(193, 21)
        Me.ComboBox2.TabIndex = 38
        Me.ComboBox2.Text = "Position Text"
        Me.ToolTip1.SetToolTip(Me.ComboBox2, "Position Text")
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Balken", "Torte"})
        Me.ComboBox1.Location = New System.Drawing.Point(6, 14)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 37
        Me.ComboBox1.Text = "Diagramm - Typ"
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Diagramm - Typ")
        '
        'chkInvert
        '
        Me.chkInvert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInvert.AutoSize = True
        Me.chkInvert.Location = New System.Drawing.Point(478, 16)
        Me.chkInvert.Name = "chkInvert"
        Me.chkInvert.Size = New System.Drawing.Size(76, 17)
        Me.chkInvert.TabIndex = 36
        Me.chkInvert.Text = "Invertieren"
        Me.chkInvert.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(722, 85)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 22)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "&Schließen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(182, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Größe"
        Me.ToolTip1.SetToolTip(Me.Label2, " Größe Text")
        '
        'updFSize
        '
        Me.updFSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.updFSize.Location = New System.Drawing.Point(128, 69)
        Me.updFSize.Maximum = New Decimal(New Integer() {14, 0, 0, 0})
        Me.updFSize.Minimum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.updFSize.Name = "updFSize"
        Me.updFSize.Size = New System.Drawing.Size(48, 20)
        Me.updFSize.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.updFSize, "Textgröße für Diagramm einstellen")
        Me.updFSize.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'chkLegende
        '
        Me.chkLegende.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLegende.AutoSize = True
        Me.chkLegende.Checked = True
        Me.chkLegende.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLegende.Location = New System.Drawing.Point(722, 19)
        Me.chkLegende.Name = "chkLegende"
        Me.chkLegende.Size = New System.Drawing.Size(107, 17)
        Me.chkLegende.TabIndex = 19
        Me.chkLegende.Text = "Legende ein/aus"
        Me.chkLegende.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(182, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Abstand"
        Me.ToolTip1.SetToolTip(Me.Label1, " Abstand Text (Keine Funktion bei Auswahl Position automatisch)")
        '
        'updAbstand
        '
        Me.updAbstand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.updAbstand.Location = New System.Drawing.Point(128, 95)
        Me.updAbstand.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.updAbstand.Name = "updAbstand"
        Me.updAbstand.Size = New System.Drawing.Size(48, 20)
        Me.updAbstand.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.updAbstand, "Textabstand von Grafik")
        Me.updAbstand.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'lblHorizSchat
        '
        Me.lblHorizSchat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHorizSchat.Location = New System.Drawing.Point(6, 95)
        Me.lblHorizSchat.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblHorizSchat.Name = "lblHorizSchat"
        Me.lblHorizSchat.Size = New System.Drawing.Size(48, 20)
        Me.lblHorizSchat.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.lblHorizSchat, "Schatten horizontale Position")
        Me.lblHorizSchat.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblElevation
        '
        Me.lblElevation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblElevation.Location = New System.Drawing.Point(6, 69)
        Me.lblElevation.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblElevation.Name = "lblElevation"
        Me.lblElevation.Size = New System.Drawing.Size(48, 20)
        Me.lblElevation.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.lblElevation, "Schatten vertikale Position")
        Me.lblElevation.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblDepth
        '
        Me.lblDepth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDepth.Location = New System.Drawing.Point(6, 43)
        Me.lblDepth.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.Size = New System.Drawing.Size(48, 20)
        Me.lblDepth.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.lblDepth, "Schattentiefe bei 3D - Einstellung")
        Me.lblDepth.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'chk3D
        '
        Me.chk3D.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk3D.Checked = True
        Me.chk3D.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk3D.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chk3D.Location = New System.Drawing.Point(478, 42)
        Me.chk3D.Name = "chk3D"
        Me.chk3D.Size = New System.Drawing.Size(74, 22)
        Me.chk3D.TabIndex = 10
        Me.chk3D.Text = "2D/3D"
        Me.chk3D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.chk3D, "3D oder 2D Darstellung")
        Me.chk3D.UseVisualStyleBackColor = True
        '
        'lblHorizontal
        '
        Me.lblHorizontal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHorizontal.AutoSize = True
        Me.lblHorizontal.Location = New System.Drawing.Point(52, 97)
        Me.lblHorizontal.Name = "lblHorizontal"
        Me.lblHorizontal.Size = New System.Drawing.Size(54, 13)
        Me.lblHorizontal.TabIndex = 7
        Me.lblHorizontal.Text = "Horizontal"
        '
        'lblVertikal
        '
        Me.lblVertikal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVertikal.AutoSize = True
        Me.lblVertikal.Location = New System.Drawing.Point(52, 71)
        Me.lblVertikal.Name = "lblVertikal"
        Me.lblVertikal.Size = New System.Drawing.Size(42, 13)
        Me.lblVertikal.TabIndex = 6
        Me.lblVertikal.Text = "Vertikal"
        '
        'lblTiefe
        '
        Me.lblTiefe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTiefe.AutoSize = True
        Me.lblTiefe.Location = New System.Drawing.Point(52, 46)
        Me.lblTiefe.Name = "lblTiefe"
        Me.lblTiefe.Size = New System.Drawing.Size(31, 13)
        Me.lblTiefe.TabIndex = 4
        Me.lblTiefe.Text = "Tiefe"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Diagr, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(884, 664)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DiagrammToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.Schatten3DToolStripMenuItem, Me.mnuPosText, Me.FarbenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DiagrammToolStripMenuItem
        '
        Me.DiagrammToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernAlsBMPToolStripMenuItem, Me.ToolStripSeparator1, Me.KopiereBMPInZwischenspeicherToolStripMenuItem, Me.ToolStripSeparator2, Me.EinstellungenToolStripMenuItem, Me.mnuResetEinst, Me.ToolStripSeparator4, Me.ToolStripMenuItem1})
        Me.DiagrammToolStripMenuItem.Name = "DiagrammToolStripMenuItem"
        Me.DiagrammToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.DiagrammToolStripMenuItem.Text = "&Diagramm"
        '
        'SpeichernAlsBMPToolStripMenuItem
        '
        Me.SpeichernAlsBMPToolStripMenuItem.Name = "SpeichernAlsBMPToolStripMenuItem"
        Me.SpeichernAlsBMPToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.SpeichernAlsBMPToolStripMenuItem.Text = "&Speichern unter"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(274, 6)
        '
        'KopiereBMPInZwischenspeicherToolStripMenuItem
        '
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Name = "KopiereBMPInZwischenspeicherToolStripMenuItem"
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.KopiereBMPInZwischenspeicherToolStripMenuItem.Text = "&Kopiere BMP in Zwischenspeicher"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(274, 6)
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.EinstellungenToolStripMenuItem.Text = "&Einstellungen"
        '
        'mnuResetEinst
        '
        Me.mnuResetEinst.Name = "mnuResetEinst"
        Me.mnuResetEinst.Size = New System.Drawing.Size(277, 22)
        Me.mnuResetEinst.Text = "Rücksetzen gespeicherte Einstellungen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(274, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(277, 22)
        Me.ToolStripMenuItem1.Text = "&Fenster schließen"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AufSeiteAnpassToolStripMenuItem, Me.DruckvorschauToolStripMenuItem})
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.DruckenToolStripMenuItem.Text = "Druc&ken"
        '
        'AufSeiteAnpassToolStripMenuItem
        '
        Me.AufSeiteAnpassToolStripMenuItem.Name = "AufSeiteAnpassToolStripMenuItem"
        Me.AufSeiteAnpassToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AufSeiteAnpassToolStripMenuItem.Text = "Drucken Diagramm"
        Me.AufSeiteAnpassToolStripMenuItem.Visible = False
        '
        'DruckvorschauToolStripMenuItem
        '
        Me.DruckvorschauToolStripMenuItem.Name = "DruckvorschauToolStripMenuItem"
        Me.DruckvorschauToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.DruckvorschauToolStripMenuItem.Text = "Drucken"
        '
        'Schatten3DToolStripMenuItem
        '
        Me.Schatten3DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FarbeToolStripMenuItem, Me.MusterToolStripMenuItem, Me.OhneToolStripMenuItem})
        Me.Schatten3DToolStripMenuItem.Name = "Schatten3DToolStripMenuItem"
        Me.Schatten3DToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.Schatten3DToolStripMenuItem.Text = "&Schatten 3D"
        '
        'FarbeToolStripMenuItem
        '
        Me.FarbeToolStripMenuItem.Name = "FarbeToolStripMenuItem"
        Me.FarbeToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.FarbeToolStripMenuItem.Text = "Hell"
        '
        'MusterToolStripMenuItem
        '
        Me.MusterToolStripMenuItem.Name = "MusterToolStripMenuItem"
        Me.MusterToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.MusterToolStripMenuItem.Text = "Dunkel"
        '
        'OhneToolStripMenuItem
        '
        Me.OhneToolStripMenuItem.Name = "OhneToolStripMenuItem"
        Me.OhneToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.OhneToolStripMenuItem.Text = "Ohne"
        '
        'mnuPosText
        '
        Me.mnuPosText.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNord, Me.mnuSued, Me.mnuOst, Me.mnuWest, Me.ToolStripSeparator3, Me.mnuRotation0, Me.mnuRotation90, Me.mnuRotation180, Me.mnuRotation270})
        Me.mnuPosText.Name = "mnuPosText"
        Me.mnuPosText.Size = New System.Drawing.Size(159, 20)
        Me.mnuPosText.Text = "&Position und Rotation Text"
        '
        'mnuNord
        '
        Me.mnuNord.Checked = True
        Me.mnuNord.CheckOnClick = True
        Me.mnuNord.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuNord.Name = "mnuNord"
        Me.mnuNord.Size = New System.Drawing.Size(170, 22)
        Me.mnuNord.Text = "&Nord"
        '
        'mnuSued
        '
        Me.mnuSued.CheckOnClick = True
        Me.mnuSued.Name = "mnuSued"
        Me.mnuSued.Size = New System.Drawing.Size(170, 22)
        Me.mnuSued.Text = "&Süd"
        '
        'mnuOst
        '
        Me.mnuOst.CheckOnClick = True
        Me.mnuOst.Name = "mnuOst"
        Me.mnuOst.Size = New System.Drawing.Size(170, 22)
        Me.mnuOst.Text = "&Ost"
        '
        'mnuWest
        '
        Me.mnuWest.CheckOnClick = True
        Me.mnuWest.Name = "mnuWest"
        Me.mnuWest.Size = New System.Drawing.Size(170, 22)
        Me.mnuWest.Text = "&West"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(167, 6)
        '
        'mnuRotation0
        '
        Me.mnuRotation0.CheckOnClick = True
        Me.mnuRotation0.Name = "mnuRotation0"
        Me.mnuRotation0.Size = New System.Drawing.Size(170, 22)
        Me.mnuRotation0.Text = "Rotation Text &0°"
        '
        'mnuRotation90
        '
        Me.mnuRotation90.CheckOnClick = True
        Me.mnuRotation90.Name = "mnuRotation90"
        Me.mnuRotation90.Size = New System.Drawing.Size(170, 22)
        Me.mnuRotation90.Text = "Rotation Text &90°"
        '
        'mnuRotation180
        '
        Me.mnuRotation180.CheckOnClick = True
        Me.mnuRotation180.Name = "mnuRotation180"
        Me.mnuRotation180.Size = New System.Drawing.Size(170, 22)
        Me.mnuRotation180.Text = "Rotation Text &180°"
        '
        'mnuRotation270
        '
        Me.mnuRotation270.Checked = True
        Me.mnuRotation270.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRotation270.Name = "mnuRotation270"
        Me.mnuRotation270.Size = New System.Drawing.Size(170, 22)
        Me.mnuRotation270.Text = "Rotation Text &270°"
        '
        'FarbenToolStripMenuItem
        '
        Me.FarbenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardToolStripMenuItem, Me.OfficeToolStripMenuItem, Me.UrbanToolStripMenuItem, Me.SolsticeToolStripMenuItem, Me.TechnikToolStripMenuItem, Me.PaperToolStripMenuItem, Me.OrielToolStripMenuItem, Me.OriginToolStripMenuItem, Me.OpulentToolStripMenuItem, Me.ModuleToolStripMenuItem, Me.MetroToolStripMenuItem, Me.MedianToolStripMenuItem, Me.ApexToolStripMenuItem})
        Me.FarbenToolStripMenuItem.Name = "FarbenToolStripMenuItem"
        Me.FarbenToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.FarbenToolStripMenuItem.Text = "&Farben"
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'OfficeToolStripMenuItem
        '
        Me.OfficeToolStripMenuItem.Name = "OfficeToolStripMenuItem"
        Me.OfficeToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OfficeToolStripMenuItem.Text = "Office"
        '
        'UrbanToolStripMenuItem
        '
        Me.UrbanToolStripMenuItem.Name = "UrbanToolStripMenuItem"
        Me.UrbanToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.UrbanToolStripMenuItem.Text = "Urban"
        '
        'SolsticeToolStripMenuItem
        '
        Me.SolsticeToolStripMenuItem.Name = "SolsticeToolStripMenuItem"
        Me.SolsticeToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.SolsticeToolStripMenuItem.Text = "Solstice"
        '
        'TechnikToolStripMenuItem
        '
        Me.TechnikToolStripMenuItem.Name = "TechnikToolStripMenuItem"
        Me.TechnikToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.TechnikToolStripMenuItem.Text = "Technik"
        '
        'PaperToolStripMenuItem
        '
        Me.PaperToolStripMenuItem.Name = "PaperToolStripMenuItem"
        Me.PaperToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.PaperToolStripMenuItem.Text = "Paper"
        '
        'OrielToolStripMenuItem
        '
        Me.OrielToolStripMenuItem.Name = "OrielToolStripMenuItem"
        Me.OrielToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OrielToolStripMenuItem.Text = "Oriel"
        '
        'OriginToolStripMenuItem
        '
        Me.OriginToolStripMenuItem.Name = "OriginToolStripMenuItem"
        Me.OriginToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OriginToolStripMenuItem.Text = "Origin"
        '
        'OpulentToolStripMenuItem
        '
        Me.OpulentToolStripMenuItem.Name = "OpulentToolStripMenuItem"
        Me.OpulentToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OpulentToolStripMenuItem.Text = "Opulent"
        '
        'ModuleToolStripMenuItem
        '
        Me.ModuleToolStripMenuItem.Name = "ModuleToolStripMenuItem"
        Me.ModuleToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ModuleToolStripMenuItem.Text = "Module"
        '
        'MetroToolStripMenuItem
        '
        Me.MetroToolStripMenuItem.Name = "MetroToolStripMenuItem"
        Me.MetroToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.MetroToolStripMenuItem.Text = "Metro"
        '
        'MedianToolStripMenuItem
        '
        Me.MedianToolStripMenuItem.Name = "MedianToolStripMenuItem"
        Me.MedianToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.MedianToolStripMenuItem.Text = "Median"
        '
        'ApexToolStripMenuItem
        '
        Me.ApexToolStripMenuItem.Name = "ApexToolStripMenuItem"
        Me.ApexToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ApexToolStripMenuItem.Text = "Apex"
        '
        'Diagr
        '
        Me.Diagr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Diagr.Location = New System.Drawing.Point(3, 31)
        Me.Diagr.Name = "Diagr"
        Me.Diagr.PropBag = resources.GetString("Diagr.PropBag")
        Me.Diagr.Size = New System.Drawing.Size(878, 500)
        Me.Diagr.TabIndex = 3
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmDiagramme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 664)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmDiagramme"
        Me.Text = "Diagramm Hausratverwaltung Kategorien"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdTabelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updFSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHorizSchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblElevation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDepth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Diagr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents updFSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkLegende As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents updAbstand As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHorizSchat As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblElevation As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDepth As System.Windows.Forms.NumericUpDown
    Friend WithEvents chk3D As System.Windows.Forms.CheckBox
    Friend WithEvents lblHorizontal As System.Windows.Forms.Label
    Friend WithEvents lblVertikal As System.Windows.Forms.Label
    Friend WithEvents lblTiefe As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Diagr As C1.Win.C1Chart.C1Chart
    Friend WithEvents chkInvert As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DiagrammToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernAlsBMPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KopiereBMPInZwischenspeicherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AufSeiteAnpassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Schatten3DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FarbeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MusterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OhneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPosText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSued As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRotation0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRotation90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRotation180 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FarbenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OfficeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrbanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolsticeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TechnikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OriginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpulentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MetroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MedianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRotation270 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboFormat As System.Windows.Forms.ComboBox
    Friend WithEvents DruckvorschauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents chkSaveEinst As System.Windows.Forms.CheckBox
    Friend WithEvents mnuResetEinst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkOutlines As System.Windows.Forms.CheckBox
    Friend WithEvents grdTabelle As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboKategorie As System.Windows.Forms.ComboBox
    Private WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
End Class
