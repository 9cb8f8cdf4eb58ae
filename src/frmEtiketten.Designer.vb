Partial Class frmEtiketten
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Sie können sie mit dem Windows Form-Designer ändern.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEtiketten))
        Me.tabDrucken = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.List1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkMFAw = New System.Windows.Forms.CheckBox()
        Me.cboKategorie = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdAlleAus = New System.Windows.Forms.Button()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.PanelFind = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.chkFontSize = New System.Windows.Forms.ListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkLines = New System.Windows.Forms.CheckBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.btnInventar = New System.Windows.Forms.CheckBox()
        Me.btnAbs = New System.Windows.Forms.CheckBox()
        Me.btnHilfe = New System.Windows.Forms.Button()
        Me.txtAbs = New System.Windows.Forms.TextBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.lblTxtZeile6 = New System.Windows.Forms.Label()
        Me.cboZeile6 = New System.Windows.Forms.ComboBox()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.btnAlle = New System.Windows.Forms.Button()
        Me.lblZeile4 = New System.Windows.Forms.Label()
        Me.lblZeile5 = New System.Windows.Forms.Label()
        Me.lblZeile2 = New System.Windows.Forms.Label()
        Me.lblZeile3 = New System.Windows.Forms.Label()
        Me.lblTxtZeile3 = New System.Windows.Forms.Label()
        Me.lblTxtZeile4 = New System.Windows.Forms.Label()
        Me.lblTxtZeile5 = New System.Windows.Forms.Label()
        Me.lblTxtZeile2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        CType(Me.tabDrucken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelFind.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDrucken
        '
        Me.tabDrucken.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.tabDrucken.ColumnInfo = resources.GetString("tabDrucken.ColumnInfo")
        Me.TableLayoutPanel1.SetColumnSpan(Me.tabDrucken, 2)
        Me.tabDrucken.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDrucken.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDrucken.Location = New System.Drawing.Point(3, 183)
        Me.tabDrucken.Name = "tabDrucken"
        Me.tabDrucken.Rows.Count = 30
        Me.tabDrucken.Rows.DefaultSize = 18
        Me.tabDrucken.Rows.Fixed = 0
        Me.TableLayoutPanel1.SetRowSpan(Me.tabDrucken, 14)
        Me.tabDrucken.Size = New System.Drawing.Size(802, 443)
        Me.tabDrucken.StyleInfo = resources.GetString("tabDrucken.StyleInfo")
        Me.tabDrucken.TabIndex = 0
        '
        'List1
        '
        Me.List1.ColumnInfo = "10,1,0,0,0,85,Columns:0{Width:19;}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Width:116;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:125;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.List1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List1.Location = New System.Drawing.Point(3, 3)
        Me.List1.Name = "List1"
        Me.List1.Rows.DefaultSize = 17
        Me.List1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.List1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.List1.Size = New System.Drawing.Size(314, 174)
        Me.List1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(348, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 163
        Me.Label1.Text = "Suchen Beschreibung"
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(348, 111)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(129, 20)
        Me.txtFind.TabIndex = 162
        '
        'Button1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Button1, 3)
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(810, 374)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(146, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Alle Etiketten ein"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkMFAw
        '
        Me.chkMFAw.AutoSize = True
        Me.chkMFAw.Location = New System.Drawing.Point(14, 142)
        Me.chkMFAw.Name = "chkMFAw"
        Me.chkMFAw.Size = New System.Drawing.Size(110, 17)
        Me.chkMFAw.TabIndex = 165
        Me.chkMFAw.Text = "Mehrfachauswahl"
        Me.ToolTip1.SetToolTip(Me.chkMFAw, "Mehrfachauswahl von Adressen mit SHIFT oder STRG - Taste")
        Me.chkMFAw.UseVisualStyleBackColor = True
        '
        'cboKategorie
        '
        Me.cboKategorie.FormattingEnabled = True
        Me.cboKategorie.Items.AddRange(New Object() {"Privat", "Beruf", "Verein"})
        Me.cboKategorie.Location = New System.Drawing.Point(348, 28)
        Me.cboKategorie.Name = "cboKategorie"
        Me.cboKategorie.Size = New System.Drawing.Size(129, 21)
        Me.cboKategorie.TabIndex = 234
        Me.cboKategorie.Text = "Filter Kategorie"
        Me.ToolTip1.SetToolTip(Me.cboKategorie, "Nur ausgewählte Kategorie zeigen")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmdAlleAus, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel24, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel23, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel22, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel21, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel20, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel19, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel18, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel17, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel16, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel15, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel13, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tabDrucken, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.List1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 2, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPrint, 2, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelFind, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel25, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel26, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel27, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 16
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(958, 664)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'cmdAlleAus
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmdAlleAus, 3)
        Me.cmdAlleAus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdAlleAus.Location = New System.Drawing.Point(810, 404)
        Me.cmdAlleAus.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdAlleAus.Name = "cmdAlleAus"
        Me.cmdAlleAus.Size = New System.Drawing.Size(146, 26)
        Me.cmdAlleAus.TabIndex = 164
        Me.cmdAlleAus.Text = "Alle Etiketten aus"
        Me.cmdAlleAus.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.White
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(911, 351)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(44, 18)
        Me.Panel24.TabIndex = 167
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.White
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(861, 351)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(44, 18)
        Me.Panel23.TabIndex = 167
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(811, 351)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(44, 18)
        Me.Panel22.TabIndex = 167
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(911, 327)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(44, 18)
        Me.Panel21.TabIndex = 167
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.White
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(861, 327)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(44, 18)
        Me.Panel20.TabIndex = 167
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(811, 327)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(44, 18)
        Me.Panel19.TabIndex = 167
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.White
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(911, 303)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(44, 18)
        Me.Panel18.TabIndex = 167
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.White
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(861, 303)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(44, 18)
        Me.Panel17.TabIndex = 167
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(811, 303)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(44, 18)
        Me.Panel16.TabIndex = 167
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(911, 279)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(44, 18)
        Me.Panel15.TabIndex = 167
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(861, 279)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(44, 18)
        Me.Panel14.TabIndex = 167
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(811, 279)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(44, 18)
        Me.Panel13.TabIndex = 167
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(911, 255)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(44, 18)
        Me.Panel12.TabIndex = 167
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(861, 255)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(44, 18)
        Me.Panel11.TabIndex = 167
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(811, 255)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(44, 18)
        Me.Panel10.TabIndex = 167
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(911, 231)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(44, 18)
        Me.Panel9.TabIndex = 167
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(861, 231)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(44, 18)
        Me.Panel8.TabIndex = 167
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(811, 231)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(44, 18)
        Me.Panel7.TabIndex = 167
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(911, 207)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(44, 18)
        Me.Panel6.TabIndex = 167
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(861, 207)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(44, 18)
        Me.Panel5.TabIndex = 167
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(811, 207)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(44, 18)
        Me.Panel4.TabIndex = 167
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(911, 183)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(44, 18)
        Me.Panel3.TabIndex = 167
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(861, 183)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(44, 18)
        Me.Panel2.TabIndex = 166
        '
        'btnClose
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnClose, 3)
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(810, 631)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(146, 31)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Schließen"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnPrint, 3)
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(810, 596)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(146, 31)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "Drucken"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'PanelFind
        '
        Me.PanelFind.BackColor = System.Drawing.Color.LightYellow
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelFind, 3)
        Me.PanelFind.Controls.Add(Me.Label4)
        Me.PanelFind.Controls.Add(Me.Label5)
        Me.PanelFind.Controls.Add(Me.Label7)
        Me.PanelFind.Controls.Add(Me.Label3)
        Me.PanelFind.Controls.Add(Me.Label6)
        Me.PanelFind.Controls.Add(Me.Label2)
        Me.PanelFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFind.Location = New System.Drawing.Point(811, 3)
        Me.PanelFind.Name = "PanelFind"
        Me.PanelFind.Size = New System.Drawing.Size(144, 174)
        Me.PanelFind.TabIndex = 164
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = " XEROX 3R96227"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "PEARL PE-8004-913"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "3 Spalten und 8 Zeilen"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Herma 4615 und 4671"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "24 Etiketten je 36 x 70 mm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Zweckform  3490 u. 3475"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(811, 183)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(44, 18)
        Me.Panel1.TabIndex = 165
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.LightYellow
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel25, 3)
        Me.Panel25.Controls.Add(Me.Label15)
        Me.Panel25.Controls.Add(Me.ListBox1)
        Me.Panel25.Controls.Add(Me.chkFontSize)
        Me.Panel25.Controls.Add(Me.Label14)
        Me.Panel25.Controls.Add(Me.chkLines)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(808, 432)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel25.Name = "Panel25"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel25, 3)
        Me.Panel25.Size = New System.Drawing.Size(150, 162)
        Me.Panel25.TabIndex = 168
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 179
        Me.Label15.Text = "Schrift"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"Arial", "Microsoft Sans Serif", "Courier New", "Times New Roman", "Tahoma", "Verdana"})
        Me.ListBox1.Location = New System.Drawing.Point(9, 54)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(134, 43)
        Me.ListBox1.TabIndex = 178
        '
        'chkFontSize
        '
        Me.chkFontSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkFontSize.FormattingEnabled = True
        Me.chkFontSize.Items.AddRange(New Object() {"8", "9", "10"})
        Me.chkFontSize.Location = New System.Drawing.Point(9, 116)
        Me.chkFontSize.Name = "chkFontSize"
        Me.chkFontSize.Size = New System.Drawing.Size(62, 43)
        Me.chkFontSize.TabIndex = 177
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(74, 116)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 176
        Me.Label14.Text = "Schriftgröße"
        '
        'chkLines
        '
        Me.chkLines.AutoSize = True
        Me.chkLines.Checked = True
        Me.chkLines.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLines.Location = New System.Drawing.Point(9, 12)
        Me.chkLines.Name = "chkLines"
        Me.chkLines.Size = New System.Drawing.Size(99, 17)
        Me.chkLines.TabIndex = 166
        Me.chkLines.Text = "Linien ein / aus"
        Me.chkLines.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel26, 2)
        Me.Panel26.Controls.Add(Me.btnInventar)
        Me.Panel26.Controls.Add(Me.btnAbs)
        Me.Panel26.Controls.Add(Me.btnHilfe)
        Me.Panel26.Controls.Add(Me.txtAbs)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(3, 632)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(802, 29)
        Me.Panel26.TabIndex = 170
        '
        'btnInventar
        '
        Me.btnInventar.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnInventar.Location = New System.Drawing.Point(343, 7)
        Me.btnInventar.Name = "btnInventar"
        Me.btnInventar.Size = New System.Drawing.Size(128, 23)
        Me.btnInventar.TabIndex = 5
        Me.btnInventar.Text = "Inventar Nr. hinzufügen"
        Me.btnInventar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnInventar.UseVisualStyleBackColor = True
        '
        'btnAbs
        '
        Me.btnAbs.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnAbs.Location = New System.Drawing.Point(209, 6)
        Me.btnAbs.Name = "btnAbs"
        Me.btnAbs.Size = New System.Drawing.Size(128, 23)
        Me.btnAbs.TabIndex = 3
        Me.btnAbs.Text = "Text hinzufügen"
        Me.btnAbs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAbs.UseVisualStyleBackColor = True
        '
        'btnHilfe
        '
        Me.btnHilfe.Image = CType(resources.GetObject("btnHilfe.Image"), System.Drawing.Image)
        Me.btnHilfe.Location = New System.Drawing.Point(6, 3)
        Me.btnHilfe.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHilfe.Name = "btnHilfe"
        Me.btnHilfe.Size = New System.Drawing.Size(26, 22)
        Me.btnHilfe.TabIndex = 2
        Me.btnHilfe.UseVisualStyleBackColor = True
        '
        'txtAbs
        '
        Me.txtAbs.Location = New System.Drawing.Point(44, 5)
        Me.txtAbs.Name = "txtAbs"
        Me.txtAbs.Size = New System.Drawing.Size(159, 20)
        Me.txtAbs.TabIndex = 0
        Me.txtAbs.Text = "Eingabe Text Name/Firma ect."
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.lblTxtZeile6)
        Me.Panel27.Controls.Add(Me.cboZeile6)
        Me.Panel27.Controls.Add(Me.lblFilter)
        Me.Panel27.Controls.Add(Me.btnAlle)
        Me.Panel27.Controls.Add(Me.cboKategorie)
        Me.Panel27.Controls.Add(Me.lblZeile4)
        Me.Panel27.Controls.Add(Me.lblZeile5)
        Me.Panel27.Controls.Add(Me.lblZeile2)
        Me.Panel27.Controls.Add(Me.lblZeile3)
        Me.Panel27.Controls.Add(Me.lblTxtZeile3)
        Me.Panel27.Controls.Add(Me.lblTxtZeile4)
        Me.Panel27.Controls.Add(Me.lblTxtZeile5)
        Me.Panel27.Controls.Add(Me.lblTxtZeile2)
        Me.Panel27.Controls.Add(Me.chkMFAw)
        Me.Panel27.Controls.Add(Me.txtFind)
        Me.Panel27.Controls.Add(Me.Label1)
        Me.Panel27.Controls.Add(Me.Button3)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(323, 3)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(482, 174)
        Me.Panel27.TabIndex = 171
        '
        'lblTxtZeile6
        '
        Me.lblTxtZeile6.BackColor = System.Drawing.Color.LightYellow
        Me.lblTxtZeile6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtZeile6.Location = New System.Drawing.Point(130, 96)
        Me.lblTxtZeile6.Name = "lblTxtZeile6"
        Me.lblTxtZeile6.Size = New System.Drawing.Size(153, 18)
        Me.lblTxtZeile6.TabIndex = 264
        '
        'cboZeile6
        '
        Me.cboZeile6.BackColor = System.Drawing.SystemColors.Control
        Me.cboZeile6.FormattingEnabled = True
        Me.cboZeile6.Location = New System.Drawing.Point(14, 96)
        Me.cboZeile6.Name = "cboZeile6"
        Me.cboZeile6.Size = New System.Drawing.Size(96, 21)
        Me.cboZeile6.TabIndex = 263
        '
        'lblFilter
        '
        Me.lblFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFilter.AutoSize = True
        Me.lblFilter.Location = New System.Drawing.Point(348, 10)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(95, 13)
        Me.lblFilter.TabIndex = 262
        Me.lblFilter.Text = "Auswahl Kategorie"
        '
        'btnAlle
        '
        Me.btnAlle.Location = New System.Drawing.Point(348, 54)
        Me.btnAlle.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAlle.Name = "btnAlle"
        Me.btnAlle.Size = New System.Drawing.Size(129, 25)
        Me.btnAlle.TabIndex = 261
        Me.btnAlle.Text = "Alle anzeigen"
        Me.btnAlle.UseVisualStyleBackColor = True
        Me.btnAlle.Visible = False
        '
        'lblZeile4
        '
        Me.lblZeile4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblZeile4.AutoSize = True
        Me.lblZeile4.Location = New System.Drawing.Point(11, 54)
        Me.lblZeile4.Name = "lblZeile4"
        Me.lblZeile4.Size = New System.Drawing.Size(54, 13)
        Me.lblZeile4.TabIndex = 173
        Me.lblZeile4.Text = "Hersteller:"
        '
        'lblZeile5
        '
        Me.lblZeile5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblZeile5.AutoSize = True
        Me.lblZeile5.Location = New System.Drawing.Point(11, 75)
        Me.lblZeile5.Name = "lblZeile5"
        Me.lblZeile5.Size = New System.Drawing.Size(62, 13)
        Me.lblZeile5.TabIndex = 172
        Me.lblZeile5.Text = "Modell Typ:"
        '
        'lblZeile2
        '
        Me.lblZeile2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblZeile2.AutoSize = True
        Me.lblZeile2.Location = New System.Drawing.Point(11, 12)
        Me.lblZeile2.Name = "lblZeile2"
        Me.lblZeile2.Size = New System.Drawing.Size(75, 13)
        Me.lblZeile2.TabIndex = 171
        Me.lblZeile2.Text = "Beschreibung:"
        '
        'lblZeile3
        '
        Me.lblZeile3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblZeile3.AutoSize = True
        Me.lblZeile3.Location = New System.Drawing.Point(11, 33)
        Me.lblZeile3.Name = "lblZeile3"
        Me.lblZeile3.Size = New System.Drawing.Size(38, 13)
        Me.lblZeile3.TabIndex = 170
        Me.lblZeile3.Text = "Raum:"
        '
        'lblTxtZeile3
        '
        Me.lblTxtZeile3.BackColor = System.Drawing.Color.LightYellow
        Me.lblTxtZeile3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtZeile3.Location = New System.Drawing.Point(130, 33)
        Me.lblTxtZeile3.Name = "lblTxtZeile3"
        Me.lblTxtZeile3.Size = New System.Drawing.Size(153, 18)
        Me.lblTxtZeile3.TabIndex = 169
        '
        'lblTxtZeile4
        '
        Me.lblTxtZeile4.BackColor = System.Drawing.Color.LightYellow
        Me.lblTxtZeile4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtZeile4.Location = New System.Drawing.Point(130, 54)
        Me.lblTxtZeile4.Name = "lblTxtZeile4"
        Me.lblTxtZeile4.Size = New System.Drawing.Size(153, 18)
        Me.lblTxtZeile4.TabIndex = 168
        '
        'lblTxtZeile5
        '
        Me.lblTxtZeile5.BackColor = System.Drawing.Color.LightYellow
        Me.lblTxtZeile5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtZeile5.Location = New System.Drawing.Point(130, 75)
        Me.lblTxtZeile5.Name = "lblTxtZeile5"
        Me.lblTxtZeile5.Size = New System.Drawing.Size(153, 18)
        Me.lblTxtZeile5.TabIndex = 167
        '
        'lblTxtZeile2
        '
        Me.lblTxtZeile2.BackColor = System.Drawing.Color.LightYellow
        Me.lblTxtZeile2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTxtZeile2.Location = New System.Drawing.Point(130, 12)
        Me.lblTxtZeile2.Name = "lblTxtZeile2"
        Me.lblTxtZeile2.Size = New System.Drawing.Size(153, 18)
        Me.lblTxtZeile2.TabIndex = 166
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(130, 136)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(191, 26)
        Me.Button3.TabIndex = 164
        Me.Button3.Text = "Von Auswahl je 1 Etikett erstellen"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmEtiketten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 664)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmEtiketten"
        Me.Text = " Etiketten drucken"
        CType(Me.tabDrucken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelFind.ResumeLayout(False)
        Me.PanelFind.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.ResumeLayout(False)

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkMFAw As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdAlleAus As System.Windows.Forms.Button
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PanelFind As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkLines As System.Windows.Forms.CheckBox
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents btnInventar As System.Windows.Forms.CheckBox
    Friend WithEvents btnAbs As System.Windows.Forms.CheckBox
    Friend WithEvents btnHilfe As System.Windows.Forms.Button
    Friend WithEvents txtAbs As System.Windows.Forms.TextBox
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents lblZeile4 As System.Windows.Forms.Label
    Friend WithEvents lblZeile5 As System.Windows.Forms.Label
    Friend WithEvents lblZeile2 As System.Windows.Forms.Label
    Friend WithEvents lblZeile3 As System.Windows.Forms.Label
    Friend WithEvents lblTxtZeile3 As System.Windows.Forms.Label
    Friend WithEvents lblTxtZeile4 As System.Windows.Forms.Label
    Friend WithEvents lblTxtZeile5 As System.Windows.Forms.Label
    Friend WithEvents lblTxtZeile2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
