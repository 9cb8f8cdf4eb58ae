Partial Class frmExtras
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExtras))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.btnRezepte = New System.Windows.Forms.Button
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnHhb = New System.Windows.Forms.Button
        Me.btnAdr = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnTermine = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.fraText = New System.Windows.Forms.GroupBox
        Me.chkTextBstAdd = New System.Windows.Forms.CheckBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.txtBst1 = New System.Windows.Forms.RadioButton
        Me.txtBst8 = New System.Windows.Forms.RadioButton
        Me.txtBst7 = New System.Windows.Forms.RadioButton
        Me.txtBst6 = New System.Windows.Forms.RadioButton
        Me.txtBst5 = New System.Windows.Forms.RadioButton
        Me.txtBst4 = New System.Windows.Forms.RadioButton
        Me.txtBst3 = New System.Windows.Forms.RadioButton
        Me.txtBst2 = New System.Windows.Forms.RadioButton
        Me.txtBst9 = New System.Windows.Forms.RadioButton
        Me.txtBst10 = New System.Windows.Forms.RadioButton
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TextBox = New System.Windows.Forms.TextBox
        Me.ListBox = New System.Windows.Forms.ListBox
        Me.DelVorname = New System.Windows.Forms.Button
        Me.List1 = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBetreff = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.btnSaveLinks = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblText_10 = New System.Windows.Forms.TextBox
        Me.lblText_9 = New System.Windows.Forms.TextBox
        Me.lblText_8 = New System.Windows.Forms.TextBox
        Me.lblText_7 = New System.Windows.Forms.TextBox
        Me.lblText_6 = New System.Windows.Forms.TextBox
        Me.lblText_5 = New System.Windows.Forms.TextBox
        Me.lblText_4 = New System.Windows.Forms.TextBox
        Me.lblText_3 = New System.Windows.Forms.TextBox
        Me.lblText_2 = New System.Windows.Forms.TextBox
        Me.lblText_1 = New System.Windows.Forms.TextBox
        Me.txtLink_10 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_10 = New System.Windows.Forms.Button
        Me.txtLink_9 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_9 = New System.Windows.Forms.Button
        Me.txtLink_8 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_8 = New System.Windows.Forms.Button
        Me.txtLink_7 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_7 = New System.Windows.Forms.Button
        Me.txtLink_6 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_6 = New System.Windows.Forms.Button
        Me.txtLink_5 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_5 = New System.Windows.Forms.Button
        Me.txtLink_4 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_4 = New System.Windows.Forms.Button
        Me.txtLink_3 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_3 = New System.Windows.Forms.Button
        Me.txtLink_2 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_2 = New System.Windows.Forms.Button
        Me.txtLink_1 = New System.Windows.Forms.TextBox
        Me.btnOpenLink_1 = New System.Windows.Forms.Button
        Me.TabVers = New System.Windows.Forms.TabPage
        Me.cmdInternet = New System.Windows.Forms.Button
        Me.cmdEmail = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtVers_13 = New System.Windows.Forms.TextBox
        Me.txtVers_12 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtVers_11 = New System.Windows.Forms.TextBox
        Me.txtVers_9 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtVers_8 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtVers_10 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtVers_7 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtVers_6 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtVers_5 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtVers_4 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtVers_3 = New System.Windows.Forms.TextBox
        Me.txtVers_2 = New System.Windows.Forms.TextBox
        Me.txtVers_1 = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.fraText.SuspendLayout()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.TabVers.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabVers)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(807, 530)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.btnRezepte)
        Me.TabPage2.Controls.Add(Me.PictureBox6)
        Me.TabPage2.Controls.Add(Me.PictureBox4)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.btnHhb)
        Me.TabPage2.Controls.Add(Me.btnAdr)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.btnTermine)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(799, 504)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Programme"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(17, 246)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(166, 36)
        Me.Button10.TabIndex = 17
        Me.Button10.Text = "Task Manager"
        Me.ToolTip1.SetToolTip(Me.Button10, "Task-Manager öffnen")
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(17, 185)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(166, 36)
        Me.Button9.TabIndex = 16
        Me.Button9.Text = "Systemsteuerung"
        Me.ToolTip1.SetToolTip(Me.Button9, "Systemsteuerung öffnen")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(17, 130)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 36)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Rechner"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(17, 73)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(166, 36)
        Me.Button7.TabIndex = 14
        Me.Button7.Text = "Word"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(17, 19)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(166, 36)
        Me.Button6.TabIndex = 13
        Me.Button6.Text = "Excel"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'btnRezepte
        '
        Me.btnRezepte.Enabled = False
        Me.btnRezepte.Location = New System.Drawing.Point(560, 18)
        Me.btnRezepte.Name = "btnRezepte"
        Me.btnRezepte.Size = New System.Drawing.Size(150, 36)
        Me.btnRezepte.TabIndex = 12
        Me.btnRezepte.Text = "Rezeptverwaltung"
        Me.btnRezepte.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(208, 60)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(166, 118)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 11
        Me.PictureBox6.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(208, 246)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(166, 118)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 9
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(560, 60)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(166, 118)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'btnHhb
        '
        Me.btnHhb.Enabled = False
        Me.btnHhb.Location = New System.Drawing.Point(208, 18)
        Me.btnHhb.Name = "btnHhb"
        Me.btnHhb.Size = New System.Drawing.Size(152, 36)
        Me.btnHhb.TabIndex = 5
        Me.btnHhb.Text = "Haushaltsbuch"
        Me.btnHhb.UseVisualStyleBackColor = True
        '
        'btnAdr
        '
        Me.btnAdr.Enabled = False
        Me.btnAdr.Location = New System.Drawing.Point(385, 18)
        Me.btnAdr.Name = "btnAdr"
        Me.btnAdr.Size = New System.Drawing.Size(150, 36)
        Me.btnAdr.TabIndex = 4
        Me.btnAdr.Text = "Adressenverwaltung"
        Me.btnAdr.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(385, 60)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(166, 118)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'btnTermine
        '
        Me.btnTermine.Enabled = False
        Me.btnTermine.Location = New System.Drawing.Point(208, 204)
        Me.btnTermine.Name = "btnTermine"
        Me.btnTermine.Size = New System.Drawing.Size(152, 36)
        Me.btnTermine.TabIndex = 1
        Me.btnTermine.Text = "Termine"
        Me.btnTermine.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Controls.Add(Me.RichTextBox1)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(799, 504)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "WordPad"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(19, 45)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(112, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Einfügen"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(19, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(112, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Kopieren"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(155, 16)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(629, 410)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.Location = New System.Drawing.Point(590, 448)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(194, 41)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "WordPad öffnen"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.fraText)
        Me.TabPage5.Controls.Add(Me.ListBox1)
        Me.TabPage5.Controls.Add(Me.TextBox)
        Me.TabPage5.Controls.Add(Me.ListBox)
        Me.TabPage5.Controls.Add(Me.DelVorname)
        Me.TabPage5.Controls.Add(Me.List1)
        Me.TabPage5.Controls.Add(Me.TextBox3)
        Me.TabPage5.Controls.Add(Me.Label5)
        Me.TabPage5.Controls.Add(Me.Button8)
        Me.TabPage5.Controls.Add(Me.Label3)
        Me.TabPage5.Controls.Add(Me.Label2)
        Me.TabPage5.Controls.Add(Me.txtBetreff)
        Me.TabPage5.Controls.Add(Me.Label1)
        Me.TabPage5.Controls.Add(Me.TextBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(799, 504)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "E-Mail"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'fraText
        '
        Me.fraText.BackColor = System.Drawing.Color.White
        Me.fraText.Controls.Add(Me.chkTextBstAdd)
        Me.fraText.Controls.Add(Me.RadioButton1)
        Me.fraText.Controls.Add(Me.txtBst1)
        Me.fraText.Controls.Add(Me.txtBst8)
        Me.fraText.Controls.Add(Me.txtBst7)
        Me.fraText.Controls.Add(Me.txtBst6)
        Me.fraText.Controls.Add(Me.txtBst5)
        Me.fraText.Controls.Add(Me.txtBst4)
        Me.fraText.Controls.Add(Me.txtBst3)
        Me.fraText.Controls.Add(Me.txtBst2)
        Me.fraText.Controls.Add(Me.txtBst9)
        Me.fraText.Controls.Add(Me.txtBst10)
        Me.fraText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.fraText.Location = New System.Drawing.Point(430, 291)
        Me.fraText.Name = "fraText"
        Me.fraText.Padding = New System.Windows.Forms.Padding(0)
        Me.fraText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraText.Size = New System.Drawing.Size(308, 151)
        Me.fraText.TabIndex = 137
        Me.fraText.TabStop = False
        Me.fraText.Text = "Textbausteine"
        Me.fraText.Visible = False
        '
        'chkTextBstAdd
        '
        Me.chkTextBstAdd.AutoSize = True
        Me.chkTextBstAdd.Location = New System.Drawing.Point(8, 125)
        Me.chkTextBstAdd.Name = "chkTextBstAdd"
        Me.chkTextBstAdd.Size = New System.Drawing.Size(255, 17)
        Me.chkTextBstAdd.TabIndex = 138
        Me.chkTextBstAdd.Text = "Textbausteine zu vorhandenen Text hinzufügen "
        Me.chkTextBstAdd.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.Color.White
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioButton1.Location = New System.Drawing.Point(265, 8)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton1.Size = New System.Drawing.Size(43, 16)
        Me.RadioButton1.TabIndex = 15
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "leer"
        Me.RadioButton1.UseVisualStyleBackColor = False
        Me.RadioButton1.Visible = False
        '
        'txtBst1
        '
        Me.txtBst1.BackColor = System.Drawing.Color.White
        Me.txtBst1.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst1.Location = New System.Drawing.Point(8, 21)
        Me.txtBst1.Name = "txtBst1"
        Me.txtBst1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst1.Size = New System.Drawing.Size(138, 16)
        Me.txtBst1.TabIndex = 14
        Me.txtBst1.Text = "Textbaustein 1"
        Me.txtBst1.UseVisualStyleBackColor = False
        '
        'txtBst8
        '
        Me.txtBst8.BackColor = System.Drawing.Color.White
        Me.txtBst8.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst8.Location = New System.Drawing.Point(163, 63)
        Me.txtBst8.Name = "txtBst8"
        Me.txtBst8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst8.Size = New System.Drawing.Size(138, 16)
        Me.txtBst8.TabIndex = 13
        Me.txtBst8.Text = "Textbaustein 8"
        Me.txtBst8.UseVisualStyleBackColor = False
        '
        'txtBst7
        '
        Me.txtBst7.BackColor = System.Drawing.Color.White
        Me.txtBst7.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst7.Location = New System.Drawing.Point(163, 43)
        Me.txtBst7.Name = "txtBst7"
        Me.txtBst7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst7.Size = New System.Drawing.Size(138, 16)
        Me.txtBst7.TabIndex = 12
        Me.txtBst7.Text = "Textbaustein 7"
        Me.txtBst7.UseVisualStyleBackColor = False
        '
        'txtBst6
        '
        Me.txtBst6.BackColor = System.Drawing.Color.White
        Me.txtBst6.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst6.Location = New System.Drawing.Point(163, 21)
        Me.txtBst6.Name = "txtBst6"
        Me.txtBst6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst6.Size = New System.Drawing.Size(138, 16)
        Me.txtBst6.TabIndex = 11
        Me.txtBst6.Text = "Textbaustein 6"
        Me.txtBst6.UseVisualStyleBackColor = False
        '
        'txtBst5
        '
        Me.txtBst5.BackColor = System.Drawing.Color.White
        Me.txtBst5.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst5.Location = New System.Drawing.Point(8, 103)
        Me.txtBst5.Name = "txtBst5"
        Me.txtBst5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst5.Size = New System.Drawing.Size(138, 16)
        Me.txtBst5.TabIndex = 10
        Me.txtBst5.Text = "Textbaustein 5"
        Me.txtBst5.UseVisualStyleBackColor = False
        '
        'txtBst4
        '
        Me.txtBst4.BackColor = System.Drawing.Color.White
        Me.txtBst4.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst4.Location = New System.Drawing.Point(8, 83)
        Me.txtBst4.Name = "txtBst4"
        Me.txtBst4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst4.Size = New System.Drawing.Size(138, 16)
        Me.txtBst4.TabIndex = 9
        Me.txtBst4.Text = "Textbaustein 4"
        Me.txtBst4.UseVisualStyleBackColor = False
        '
        'txtBst3
        '
        Me.txtBst3.BackColor = System.Drawing.Color.White
        Me.txtBst3.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst3.Location = New System.Drawing.Point(8, 63)
        Me.txtBst3.Name = "txtBst3"
        Me.txtBst3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst3.Size = New System.Drawing.Size(138, 16)
        Me.txtBst3.TabIndex = 8
        Me.txtBst3.Text = "Textbaustein 3"
        Me.txtBst3.UseVisualStyleBackColor = False
        '
        'txtBst2
        '
        Me.txtBst2.BackColor = System.Drawing.Color.White
        Me.txtBst2.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst2.Location = New System.Drawing.Point(8, 43)
        Me.txtBst2.Name = "txtBst2"
        Me.txtBst2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst2.Size = New System.Drawing.Size(138, 16)
        Me.txtBst2.TabIndex = 7
        Me.txtBst2.Text = "Textbaustein 2"
        Me.txtBst2.UseVisualStyleBackColor = False
        '
        'txtBst9
        '
        Me.txtBst9.BackColor = System.Drawing.Color.White
        Me.txtBst9.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst9.Location = New System.Drawing.Point(163, 83)
        Me.txtBst9.Name = "txtBst9"
        Me.txtBst9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst9.Size = New System.Drawing.Size(138, 16)
        Me.txtBst9.TabIndex = 6
        Me.txtBst9.Text = "Textbaustein 9"
        Me.txtBst9.UseVisualStyleBackColor = False
        '
        'txtBst10
        '
        Me.txtBst10.BackColor = System.Drawing.Color.White
        Me.txtBst10.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBst10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBst10.Location = New System.Drawing.Point(163, 103)
        Me.txtBst10.Name = "txtBst10"
        Me.txtBst10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBst10.Size = New System.Drawing.Size(138, 16)
        Me.txtBst10.TabIndex = 5
        Me.txtBst10.Text = "Textbaustein 10"
        Me.txtBst10.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(11, 458)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(68, 17)
        Me.ListBox1.TabIndex = 136
        Me.ListBox1.Visible = False
        '
        'TextBox
        '
        Me.TextBox.Location = New System.Drawing.Point(69, 71)
        Me.TextBox.Margin = New System.Windows.Forms.Padding(3, 3, 6, 3)
        Me.TextBox.Multiline = True
        Me.TextBox.Name = "TextBox"
        Me.TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox.Size = New System.Drawing.Size(339, 205)
        Me.TextBox.TabIndex = 135
        '
        'ListBox
        '
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.Location = New System.Drawing.Point(113, 432)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.Size = New System.Drawing.Size(134, 43)
        Me.ListBox.TabIndex = 132
        Me.ListBox.Visible = False
        '
        'DelVorname
        '
        Me.DelVorname.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.DelVorname.BackgroundImage = My.Resources.Resources.cancel_round
        Me.DelVorname.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelVorname.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelVorname.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.DelVorname.Location = New System.Drawing.Point(85, 453)
        Me.DelVorname.Name = "DelVorname"
        Me.DelVorname.Size = New System.Drawing.Size(22, 22)
        Me.DelVorname.TabIndex = 131
        Me.ToolTip1.SetToolTip(Me.DelVorname, "Alle Felder leeren")
        Me.DelVorname.UseVisualStyleBackColor = False
        '
        'List1
        '
        Me.List1.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.SingleColumn
        Me.List1.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        Me.List1.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.List1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.List1.Location = New System.Drawing.Point(430, 71)
        Me.List1.Name = "List1"
        Me.List1.Rows.Count = 1
        Me.List1.Rows.DefaultSize = 18
        Me.List1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.List1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.List1.Size = New System.Drawing.Size(308, 205)
        Me.List1.StyleInfo = resources.GetString("List1.StyleInfo")
        Me.List1.TabIndex = 130
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(68, 355)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(340, 55)
        Me.TextBox3.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 363)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Parameter"
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.Location = New System.Drawing.Point(590, 458)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(194, 41)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "Email &Senden"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Nachricht"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Betreff"
        '
        'txtBetreff
        '
        Me.txtBetreff.Location = New System.Drawing.Point(68, 42)
        Me.txtBetreff.Name = "txtBetreff"
        Me.txtBetreff.Size = New System.Drawing.Size(340, 20)
        Me.txtBetreff.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Adresse(n)"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(68, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(340, 20)
        Me.TextBox1.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.btnSaveLinks)
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.Label4)
        Me.TabPage6.Controls.Add(Me.lblText_10)
        Me.TabPage6.Controls.Add(Me.lblText_9)
        Me.TabPage6.Controls.Add(Me.lblText_8)
        Me.TabPage6.Controls.Add(Me.lblText_7)
        Me.TabPage6.Controls.Add(Me.lblText_6)
        Me.TabPage6.Controls.Add(Me.lblText_5)
        Me.TabPage6.Controls.Add(Me.lblText_4)
        Me.TabPage6.Controls.Add(Me.lblText_3)
        Me.TabPage6.Controls.Add(Me.lblText_2)
        Me.TabPage6.Controls.Add(Me.lblText_1)
        Me.TabPage6.Controls.Add(Me.txtLink_10)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_10)
        Me.TabPage6.Controls.Add(Me.txtLink_9)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_9)
        Me.TabPage6.Controls.Add(Me.txtLink_8)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_8)
        Me.TabPage6.Controls.Add(Me.txtLink_7)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_7)
        Me.TabPage6.Controls.Add(Me.txtLink_6)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_6)
        Me.TabPage6.Controls.Add(Me.txtLink_5)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_5)
        Me.TabPage6.Controls.Add(Me.txtLink_4)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_4)
        Me.TabPage6.Controls.Add(Me.txtLink_3)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_3)
        Me.TabPage6.Controls.Add(Me.txtLink_2)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_2)
        Me.TabPage6.Controls.Add(Me.txtLink_1)
        Me.TabPage6.Controls.Add(Me.btnOpenLink_1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(799, 504)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Browser"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'btnSaveLinks
        '
        Me.btnSaveLinks.Image = CType(resources.GetObject("btnSaveLinks.Image"), System.Drawing.Image)
        Me.btnSaveLinks.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveLinks.Location = New System.Drawing.Point(590, 451)
        Me.btnSaveLinks.Name = "btnSaveLinks"
        Me.btnSaveLinks.Size = New System.Drawing.Size(194, 40)
        Me.btnSaveLinks.TabIndex = 11
        Me.btnSaveLinks.Text = "Hyperlinks speichern"
        Me.btnSaveLinks.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(597, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Beschreibungen"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(19, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Hyperlinks"
        '
        'lblText_10
        '
        Me.lblText_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_10.Location = New System.Drawing.Point(600, 396)
        Me.lblText_10.Name = "lblText_10"
        Me.lblText_10.Size = New System.Drawing.Size(125, 21)
        Me.lblText_10.TabIndex = 40
        '
        'lblText_9
        '
        Me.lblText_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_9.Location = New System.Drawing.Point(599, 357)
        Me.lblText_9.Name = "lblText_9"
        Me.lblText_9.Size = New System.Drawing.Size(125, 21)
        Me.lblText_9.TabIndex = 39
        '
        'lblText_8
        '
        Me.lblText_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_8.Location = New System.Drawing.Point(600, 316)
        Me.lblText_8.Name = "lblText_8"
        Me.lblText_8.Size = New System.Drawing.Size(125, 21)
        Me.lblText_8.TabIndex = 38
        '
        'lblText_7
        '
        Me.lblText_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_7.Location = New System.Drawing.Point(600, 275)
        Me.lblText_7.Name = "lblText_7"
        Me.lblText_7.Size = New System.Drawing.Size(125, 21)
        Me.lblText_7.TabIndex = 37
        '
        'lblText_6
        '
        Me.lblText_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_6.Location = New System.Drawing.Point(599, 234)
        Me.lblText_6.Name = "lblText_6"
        Me.lblText_6.Size = New System.Drawing.Size(125, 21)
        Me.lblText_6.TabIndex = 36
        '
        'lblText_5
        '
        Me.lblText_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_5.Location = New System.Drawing.Point(600, 194)
        Me.lblText_5.Name = "lblText_5"
        Me.lblText_5.Size = New System.Drawing.Size(125, 21)
        Me.lblText_5.TabIndex = 35
        '
        'lblText_4
        '
        Me.lblText_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_4.Location = New System.Drawing.Point(599, 155)
        Me.lblText_4.Name = "lblText_4"
        Me.lblText_4.Size = New System.Drawing.Size(125, 21)
        Me.lblText_4.TabIndex = 34
        '
        'lblText_3
        '
        Me.lblText_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_3.Location = New System.Drawing.Point(599, 118)
        Me.lblText_3.Name = "lblText_3"
        Me.lblText_3.Size = New System.Drawing.Size(125, 21)
        Me.lblText_3.TabIndex = 33
        '
        'lblText_2
        '
        Me.lblText_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_2.Location = New System.Drawing.Point(600, 82)
        Me.lblText_2.Name = "lblText_2"
        Me.lblText_2.Size = New System.Drawing.Size(125, 21)
        Me.lblText_2.TabIndex = 32
        Me.lblText_2.Text = "Haushaltsbuch FAQ"
        '
        'lblText_1
        '
        Me.lblText_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText_1.Location = New System.Drawing.Point(599, 43)
        Me.lblText_1.Name = "lblText_1"
        Me.lblText_1.Size = New System.Drawing.Size(125, 21)
        Me.lblText_1.TabIndex = 31
        Me.lblText_1.Text = "Haushaltsbuch"
        '
        'txtLink_10
        '
        Me.txtLink_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_10.Location = New System.Drawing.Point(16, 396)
        Me.txtLink_10.Name = "txtLink_10"
        Me.txtLink_10.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_10.TabIndex = 20
        Me.txtLink_10.Text = "http://"
        '
        'btnOpenLink_10
        '
        Me.btnOpenLink_10.Location = New System.Drawing.Point(531, 396)
        Me.btnOpenLink_10.Name = "btnOpenLink_10"
        Me.btnOpenLink_10.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_10.TabIndex = 19
        Me.btnOpenLink_10.Text = "Start"
        Me.btnOpenLink_10.UseVisualStyleBackColor = True
        '
        'txtLink_9
        '
        Me.txtLink_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_9.Location = New System.Drawing.Point(16, 357)
        Me.txtLink_9.Name = "txtLink_9"
        Me.txtLink_9.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_9.TabIndex = 18
        Me.txtLink_9.Text = "http://"
        '
        'btnOpenLink_9
        '
        Me.btnOpenLink_9.Location = New System.Drawing.Point(531, 357)
        Me.btnOpenLink_9.Name = "btnOpenLink_9"
        Me.btnOpenLink_9.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_9.TabIndex = 17
        Me.btnOpenLink_9.Text = "Start"
        Me.btnOpenLink_9.UseVisualStyleBackColor = True
        '
        'txtLink_8
        '
        Me.txtLink_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_8.Location = New System.Drawing.Point(16, 316)
        Me.txtLink_8.Name = "txtLink_8"
        Me.txtLink_8.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_8.TabIndex = 16
        Me.txtLink_8.Text = "http://"
        '
        'btnOpenLink_8
        '
        Me.btnOpenLink_8.Location = New System.Drawing.Point(531, 316)
        Me.btnOpenLink_8.Name = "btnOpenLink_8"
        Me.btnOpenLink_8.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_8.TabIndex = 15
        Me.btnOpenLink_8.Text = "Start"
        Me.btnOpenLink_8.UseVisualStyleBackColor = True
        '
        'txtLink_7
        '
        Me.txtLink_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_7.Location = New System.Drawing.Point(16, 275)
        Me.txtLink_7.Name = "txtLink_7"
        Me.txtLink_7.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_7.TabIndex = 14
        Me.txtLink_7.Text = "http://"
        '
        'btnOpenLink_7
        '
        Me.btnOpenLink_7.Location = New System.Drawing.Point(531, 275)
        Me.btnOpenLink_7.Name = "btnOpenLink_7"
        Me.btnOpenLink_7.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_7.TabIndex = 13
        Me.btnOpenLink_7.Text = "Start"
        Me.btnOpenLink_7.UseVisualStyleBackColor = True
        '
        'txtLink_6
        '
        Me.txtLink_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_6.Location = New System.Drawing.Point(16, 234)
        Me.txtLink_6.Name = "txtLink_6"
        Me.txtLink_6.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_6.TabIndex = 12
        Me.txtLink_6.Text = "http://"
        '
        'btnOpenLink_6
        '
        Me.btnOpenLink_6.Location = New System.Drawing.Point(531, 234)
        Me.btnOpenLink_6.Name = "btnOpenLink_6"
        Me.btnOpenLink_6.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_6.TabIndex = 11
        Me.btnOpenLink_6.Text = "Start"
        Me.btnOpenLink_6.UseVisualStyleBackColor = True
        '
        'txtLink_5
        '
        Me.txtLink_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_5.Location = New System.Drawing.Point(16, 194)
        Me.txtLink_5.Name = "txtLink_5"
        Me.txtLink_5.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_5.TabIndex = 10
        Me.txtLink_5.Text = "http://"
        '
        'btnOpenLink_5
        '
        Me.btnOpenLink_5.Location = New System.Drawing.Point(531, 194)
        Me.btnOpenLink_5.Name = "btnOpenLink_5"
        Me.btnOpenLink_5.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_5.TabIndex = 9
        Me.btnOpenLink_5.Text = "Start"
        Me.btnOpenLink_5.UseVisualStyleBackColor = True
        '
        'txtLink_4
        '
        Me.txtLink_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_4.Location = New System.Drawing.Point(16, 155)
        Me.txtLink_4.Name = "txtLink_4"
        Me.txtLink_4.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_4.TabIndex = 8
        Me.txtLink_4.Text = "http://"
        '
        'btnOpenLink_4
        '
        Me.btnOpenLink_4.Location = New System.Drawing.Point(531, 155)
        Me.btnOpenLink_4.Name = "btnOpenLink_4"
        Me.btnOpenLink_4.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_4.TabIndex = 7
        Me.btnOpenLink_4.Text = "Start"
        Me.btnOpenLink_4.UseVisualStyleBackColor = True
        '
        'txtLink_3
        '
        Me.txtLink_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_3.Location = New System.Drawing.Point(16, 118)
        Me.txtLink_3.Name = "txtLink_3"
        Me.txtLink_3.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_3.TabIndex = 6
        Me.txtLink_3.Text = "http://"
        '
        'btnOpenLink_3
        '
        Me.btnOpenLink_3.Location = New System.Drawing.Point(531, 118)
        Me.btnOpenLink_3.Name = "btnOpenLink_3"
        Me.btnOpenLink_3.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_3.TabIndex = 5
        Me.btnOpenLink_3.Text = "Start"
        Me.btnOpenLink_3.UseVisualStyleBackColor = True
        '
        'txtLink_2
        '
        Me.txtLink_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_2.Location = New System.Drawing.Point(16, 82)
        Me.txtLink_2.Name = "txtLink_2"
        Me.txtLink_2.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_2.TabIndex = 4
        Me.txtLink_2.Text = "https://www.program-site.example/hilfe.html"
        '
        'btnOpenLink_2
        '
        Me.btnOpenLink_2.Location = New System.Drawing.Point(531, 82)
        Me.btnOpenLink_2.Name = "btnOpenLink_2"
        Me.btnOpenLink_2.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_2.TabIndex = 3
        Me.btnOpenLink_2.Text = "Start"
        Me.btnOpenLink_2.UseVisualStyleBackColor = True
        '
        'txtLink_1
        '
        Me.txtLink_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink_1.Location = New System.Drawing.Point(16, 43)
        Me.txtLink_1.Name = "txtLink_1"
        Me.txtLink_1.Size = New System.Drawing.Size(499, 22)
        Me.txtLink_1.TabIndex = 1
        Me.txtLink_1.Text = "https://www.program-site.example"
        '
        'btnOpenLink_1
        '
        Me.btnOpenLink_1.Location = New System.Drawing.Point(531, 43)
        Me.btnOpenLink_1.Name = "btnOpenLink_1"
        Me.btnOpenLink_1.Size = New System.Drawing.Size(50, 22)
        Me.btnOpenLink_1.TabIndex = 0
        Me.btnOpenLink_1.Text = "Start"
        Me.btnOpenLink_1.UseVisualStyleBackColor = True
        '
        'TabVers
        '
        Me.TabVers.Controls.Add(Me.cmdInternet)
        Me.TabVers.Controls.Add(Me.cmdEmail)
        Me.TabVers.Controls.Add(Me.Label17)
        Me.TabVers.Controls.Add(Me.txtVers_13)
        Me.TabVers.Controls.Add(Me.txtVers_12)
        Me.TabVers.Controls.Add(Me.Button2)
        Me.TabVers.Controls.Add(Me.txtVers_11)
        Me.TabVers.Controls.Add(Me.txtVers_9)
        Me.TabVers.Controls.Add(Me.Label16)
        Me.TabVers.Controls.Add(Me.txtVers_8)
        Me.TabVers.Controls.Add(Me.Label14)
        Me.TabVers.Controls.Add(Me.txtVers_10)
        Me.TabVers.Controls.Add(Me.Label15)
        Me.TabVers.Controls.Add(Me.txtVers_7)
        Me.TabVers.Controls.Add(Me.Label13)
        Me.TabVers.Controls.Add(Me.txtVers_6)
        Me.TabVers.Controls.Add(Me.Label12)
        Me.TabVers.Controls.Add(Me.txtVers_5)
        Me.TabVers.Controls.Add(Me.Label11)
        Me.TabVers.Controls.Add(Me.txtVers_4)
        Me.TabVers.Controls.Add(Me.Label10)
        Me.TabVers.Controls.Add(Me.Label9)
        Me.TabVers.Controls.Add(Me.Label8)
        Me.TabVers.Controls.Add(Me.Label7)
        Me.TabVers.Controls.Add(Me.txtVers_3)
        Me.TabVers.Controls.Add(Me.txtVers_2)
        Me.TabVers.Controls.Add(Me.txtVers_1)
        Me.TabVers.Location = New System.Drawing.Point(4, 22)
        Me.TabVers.Name = "TabVers"
        Me.TabVers.Padding = New System.Windows.Forms.Padding(3)
        Me.TabVers.Size = New System.Drawing.Size(799, 504)
        Me.TabVers.TabIndex = 6
        Me.TabVers.Text = "Info Versicherung"
        Me.TabVers.UseVisualStyleBackColor = True
        '
        'cmdInternet
        '
        Me.cmdInternet.Image = CType(resources.GetObject("cmdInternet.Image"), System.Drawing.Image)
        Me.cmdInternet.Location = New System.Drawing.Point(525, 195)
        Me.cmdInternet.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdInternet.Name = "cmdInternet"
        Me.cmdInternet.Size = New System.Drawing.Size(24, 21)
        Me.cmdInternet.TabIndex = 254
        Me.ToolTip1.SetToolTip(Me.cmdInternet, "Internetseite anzeigen")
        Me.cmdInternet.UseVisualStyleBackColor = True
        '
        'cmdEmail
        '
        Me.cmdEmail.Image = CType(resources.GetObject("cmdEmail.Image"), System.Drawing.Image)
        Me.cmdEmail.Location = New System.Drawing.Point(525, 220)
        Me.cmdEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(24, 21)
        Me.cmdEmail.TabIndex = 253
        Me.ToolTip1.SetToolTip(Me.cmdEmail, "Email senden (Standard Emailprogramm)")
        Me.cmdEmail.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(39, 93)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Strasse und Haus-Nr."
        '
        'txtVers_13
        '
        Me.txtVers_13.Location = New System.Drawing.Point(243, 90)
        Me.txtVers_13.Name = "txtVers_13"
        Me.txtVers_13.Size = New System.Drawing.Size(277, 20)
        Me.txtVers_13.TabIndex = 12
        '
        'txtVers_12
        '
        Me.txtVers_12.Location = New System.Drawing.Point(333, 64)
        Me.txtVers_12.Name = "txtVers_12"
        Me.txtVers_12.Size = New System.Drawing.Size(187, 20)
        Me.txtVers_12.TabIndex = 10
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(590, 445)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(186, 41)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "An Brief-Box übergeben"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtVers_11
        '
        Me.txtVers_11.Location = New System.Drawing.Point(399, 246)
        Me.txtVers_11.Name = "txtVers_11"
        Me.txtVers_11.Size = New System.Drawing.Size(121, 20)
        Me.txtVers_11.TabIndex = 25
        Me.txtVers_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVers_9
        '
        Me.txtVers_9.Location = New System.Drawing.Point(242, 64)
        Me.txtVers_9.Name = "txtVers_9"
        Me.txtVers_9.Size = New System.Drawing.Size(75, 20)
        Me.txtVers_9.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(38, 67)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "PLZ und Ort"
        '
        'txtVers_8
        '
        Me.txtVers_8.Location = New System.Drawing.Point(242, 273)
        Me.txtVers_8.Name = "txtVers_8"
        Me.txtVers_8.Size = New System.Drawing.Size(138, 20)
        Me.txtVers_8.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(39, 276)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Service Telefon - Nr.:"
        '
        'txtVers_10
        '
        Me.txtVers_10.Location = New System.Drawing.Point(242, 316)
        Me.txtVers_10.Multiline = True
        Me.txtVers_10.Name = "txtVers_10"
        Me.txtVers_10.Size = New System.Drawing.Size(534, 96)
        Me.txtVers_10.TabIndex = 29
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(39, 319)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Anmerkungen:"
        '
        'txtVers_7
        '
        Me.txtVers_7.Location = New System.Drawing.Point(242, 246)
        Me.txtVers_7.Name = "txtVers_7"
        Me.txtVers_7.Size = New System.Drawing.Size(138, 20)
        Me.txtVers_7.TabIndex = 24
        Me.txtVers_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(39, 249)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Versicherung Kosten jährlich / monatlich:"
        '
        'txtVers_6
        '
        Me.txtVers_6.Location = New System.Drawing.Point(242, 220)
        Me.txtVers_6.Name = "txtVers_6"
        Me.txtVers_6.Size = New System.Drawing.Size(278, 20)
        Me.txtVers_6.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(39, 223)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Email-Adresse der Versicherung:"
        '
        'txtVers_5
        '
        Me.txtVers_5.Location = New System.Drawing.Point(242, 194)
        Me.txtVers_5.Name = "txtVers_5"
        Me.txtVers_5.Size = New System.Drawing.Size(278, 20)
        Me.txtVers_5.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(39, 197)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(170, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Internet-Adresse der Versicherung:"
        '
        'txtVers_4
        '
        Me.txtVers_4.Location = New System.Drawing.Point(242, 168)
        Me.txtVers_4.Name = "txtVers_4"
        Me.txtVers_4.Size = New System.Drawing.Size(534, 20)
        Me.txtVers_4.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(39, 171)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Laufzeit der Versicherung in Jahren:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(38, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(171, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Summe des versicherten Hausrats:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(38, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Versicherungsschein - Nr.:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(38, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Name Versicherung:"
        '
        'txtVers_3
        '
        Me.txtVers_3.Location = New System.Drawing.Point(242, 142)
        Me.txtVers_3.Name = "txtVers_3"
        Me.txtVers_3.Size = New System.Drawing.Size(534, 20)
        Me.txtVers_3.TabIndex = 16
        '
        'txtVers_2
        '
        Me.txtVers_2.Location = New System.Drawing.Point(242, 116)
        Me.txtVers_2.Name = "txtVers_2"
        Me.txtVers_2.Size = New System.Drawing.Size(534, 20)
        Me.txtVers_2.TabIndex = 14
        '
        'txtVers_1
        '
        Me.txtVers_1.Location = New System.Drawing.Point(242, 38)
        Me.txtVers_1.Name = "txtVers_1"
        Me.txtVers_1.Size = New System.Drawing.Size(534, 20)
        Me.txtVers_1.TabIndex = 7
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(606, 562)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(194, 41)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "&Schließen"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmExtras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 634)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExtras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Extras"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.fraText.ResumeLayout(False)
        Me.fraText.PerformLayout()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabVers.ResumeLayout(False)
        Me.TabVers.PerformLayout()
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

    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btnRezepte As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnHhb As System.Windows.Forms.Button
    Friend WithEvents btnAdr As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnTermine As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents fraText As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox As System.Windows.Forms.ListBox
    Friend WithEvents DelVorname As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents btnSaveLinks As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblText_10 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_9 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_8 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_7 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_6 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_5 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_4 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblText_1 As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenLink_10 As System.Windows.Forms.Button
    Friend WithEvents btnOpenLink_9 As System.Windows.Forms.Button
    Friend WithEvents btnOpenLink_8 As System.Windows.Forms.Button
    Friend WithEvents btnOpenLink_7 As System.Windows.Forms.Button
    Friend WithEvents btnOpenLink_6 As System.Windows.Forms.Button
    Friend WithEvents btnOpenLink_5 As System.Windows.Forms.Button
    Friend WithEvents txtLink_4 As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenLink_4 As System.Windows.Forms.Button
    Friend WithEvents txtLink_3 As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenLink_3 As System.Windows.Forms.Button
    Friend WithEvents txtLink_2 As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenLink_2 As System.Windows.Forms.Button
    Friend WithEvents txtLink_1 As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenLink_1 As System.Windows.Forms.Button
    Friend WithEvents TabVers As System.Windows.Forms.TabPage
    Friend WithEvents cmdInternet As System.Windows.Forms.Button
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtVers_11 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtVers_8 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtVers_10 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtVers_7 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtVers_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtVers_3 As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
