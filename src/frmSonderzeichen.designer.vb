Partial Class frmSonderzeichen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.TextBox109 = New System.Windows.Forms.TextBox()
        Me.TextBox110 = New System.Windows.Forms.TextBox()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.TextBox117 = New System.Windows.Forms.TextBox()
        Me.TextBox118 = New System.Windows.Forms.TextBox()
        Me.TextBox119 = New System.Windows.Forms.TextBox()
        Me.TextBox120 = New System.Windows.Forms.TextBox()
        Me.TextBox121 = New System.Windows.Forms.TextBox()
        Me.TextBox122 = New System.Windows.Forms.TextBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.TextBox124 = New System.Windows.Forms.TextBox()
        Me.TextBox125 = New System.Windows.Forms.TextBox()
        Me.TextBox126 = New System.Windows.Forms.TextBox()
        Me.TextBox127 = New System.Windows.Forms.TextBox()
        Me.TextBox128 = New System.Windows.Forms.TextBox()
        Me.TextBox129 = New System.Windows.Forms.TextBox()
        Me.TextBox130 = New System.Windows.Forms.TextBox()
        Me.TextBox131 = New System.Windows.Forms.TextBox()
        Me.TextBox132 = New System.Windows.Forms.TextBox()
        Me.TextBox133 = New System.Windows.Forms.TextBox()
        Me.TextBox134 = New System.Windows.Forms.TextBox()
        Me.TextBox135 = New System.Windows.Forms.TextBox()
        Me.TextBox136 = New System.Windows.Forms.TextBox()
        Me.TextBox137 = New System.Windows.Forms.TextBox()
        Me.TextBox138 = New System.Windows.Forms.TextBox()
        Me.TextBox139 = New System.Windows.Forms.TextBox()
        Me.TextBox140 = New System.Windows.Forms.TextBox()
        Me.TextBox141 = New System.Windows.Forms.TextBox()
        Me.TextBox142 = New System.Windows.Forms.TextBox()
        Me.TextBox143 = New System.Windows.Forms.TextBox()
        Me.TextBox144 = New System.Windows.Forms.TextBox()
        Me.TextBox145 = New System.Windows.Forms.TextBox()
        Me.TextBox146 = New System.Windows.Forms.TextBox()
        Me.TextBox147 = New System.Windows.Forms.TextBox()
        Me.TextBox148 = New System.Windows.Forms.TextBox()
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.TextBox150 = New System.Windows.Forms.TextBox()
        Me.TextBox151 = New System.Windows.Forms.TextBox()
        Me.TextBox152 = New System.Windows.Forms.TextBox()
        Me.TextBox153 = New System.Windows.Forms.TextBox()
        Me.TextBox154 = New System.Windows.Forms.TextBox()
        Me.TextBox155 = New System.Windows.Forms.TextBox()
        Me.TextBox156 = New System.Windows.Forms.TextBox()
        Me.TextBox157 = New System.Windows.Forms.TextBox()
        Me.TextBox158 = New System.Windows.Forms.TextBox()
        Me.TextBox159 = New System.Windows.Forms.TextBox()
        Me.TextBox160 = New System.Windows.Forms.TextBox()
        Me.TextBox161 = New System.Windows.Forms.TextBox()
        Me.TextBox162 = New System.Windows.Forms.TextBox()
        Me.TextBox163 = New System.Windows.Forms.TextBox()
        Me.TextBox164 = New System.Windows.Forms.TextBox()
        Me.TextBox165 = New System.Windows.Forms.TextBox()
        Me.TextBox166 = New System.Windows.Forms.TextBox()
        Me.TextBox167 = New System.Windows.Forms.TextBox()
        Me.TextBox168 = New System.Windows.Forms.TextBox()
        Me.TextBox169 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox170 = New System.Windows.Forms.TextBox()
        Me.TextBox171 = New System.Windows.Forms.TextBox()
        Me.TextBox172 = New System.Windows.Forms.TextBox()
        Me.TextBox173 = New System.Windows.Forms.TextBox()
        Me.TextBox174 = New System.Windows.Forms.TextBox()
        Me.TextBox175 = New System.Windows.Forms.TextBox()
        Me.TextBox176 = New System.Windows.Forms.TextBox()
        Me.TextBox177 = New System.Windows.Forms.TextBox()
        Me.TextBox178 = New System.Windows.Forms.TextBox()
        Me.TextBox179 = New System.Windows.Forms.TextBox()
        Me.TextBox180 = New System.Windows.Forms.TextBox()
        Me.TextBox181 = New System.Windows.Forms.TextBox()
        Me.TextBox182 = New System.Windows.Forms.TextBox()
        Me.TextBox183 = New System.Windows.Forms.TextBox()
        Me.TextBox184 = New System.Windows.Forms.TextBox()
        Me.TextBox185 = New System.Windows.Forms.TextBox()
        Me.TextBox186 = New System.Windows.Forms.TextBox()
        Me.TextBox187 = New System.Windows.Forms.TextBox()
        Me.TextBox188 = New System.Windows.Forms.TextBox()
        Me.TextBox189 = New System.Windows.Forms.TextBox()
        Me.TextBox190 = New System.Windows.Forms.TextBox()
        Me.TextBox191 = New System.Windows.Forms.TextBox()
        Me.TextBox192 = New System.Windows.Forms.TextBox()
        Me.TextBox193 = New System.Windows.Forms.TextBox()
        Me.TextBox194 = New System.Windows.Forms.TextBox()
        Me.TextBox195 = New System.Windows.Forms.TextBox()
        Me.TextBox196 = New System.Windows.Forms.TextBox()
        Me.TextBox197 = New System.Windows.Forms.TextBox()
        Me.TextBox198 = New System.Windows.Forms.TextBox()
        Me.TextBox199 = New System.Windows.Forms.TextBox()
        Me.TextBox200 = New System.Windows.Forms.TextBox()
        Me.TextBox201 = New System.Windows.Forms.TextBox()
        Me.TextBox202 = New System.Windows.Forms.TextBox()
        Me.TextBox203 = New System.Windows.Forms.TextBox()
        Me.TextBox204 = New System.Windows.Forms.TextBox()
        Me.TextBox205 = New System.Windows.Forms.TextBox()
        Me.TextBox206 = New System.Windows.Forms.TextBox()
        Me.TextBox207 = New System.Windows.Forms.TextBox()
        Me.TextBox208 = New System.Windows.Forms.TextBox()
        Me.TextBox209 = New System.Windows.Forms.TextBox()
        Me.TextBox210 = New System.Windows.Forms.TextBox()
        Me.TextBox211 = New System.Windows.Forms.TextBox()
        Me.TextBox212 = New System.Windows.Forms.TextBox()
        Me.TextBox213 = New System.Windows.Forms.TextBox()
        Me.TextBox214 = New System.Windows.Forms.TextBox()
        Me.TextBox215 = New System.Windows.Forms.TextBox()
        Me.TextBox216 = New System.Windows.Forms.TextBox()
        Me.TextBox217 = New System.Windows.Forms.TextBox()
        Me.TextBox218 = New System.Windows.Forms.TextBox()
        Me.TextBox219 = New System.Windows.Forms.TextBox()
        Me.TextBox220 = New System.Windows.Forms.TextBox()
        Me.TextBox221 = New System.Windows.Forms.TextBox()
        Me.TextBox222 = New System.Windows.Forms.TextBox()
        Me.TextBox223 = New System.Windows.Forms.TextBox()
        Me.TextBox224 = New System.Windows.Forms.TextBox()
        Me.TextBox225 = New System.Windows.Forms.TextBox()
        Me.TextBox226 = New System.Windows.Forms.TextBox()
        Me.TextBox227 = New System.Windows.Forms.TextBox()
        Me.TextBox228 = New System.Windows.Forms.TextBox()
        Me.TextBox229 = New System.Windows.Forms.TextBox()
        Me.TextBox230 = New System.Windows.Forms.TextBox()
        Me.TextBox231 = New System.Windows.Forms.TextBox()
        Me.TextBox232 = New System.Windows.Forms.TextBox()
        Me.TextBox233 = New System.Windows.Forms.TextBox()
        Me.TextBox234 = New System.Windows.Forms.TextBox()
        Me.TextBox235 = New System.Windows.Forms.TextBox()
        Me.TextBox236 = New System.Windows.Forms.TextBox()
        Me.TextBox237 = New System.Windows.Forms.TextBox()
        Me.TextBox238 = New System.Windows.Forms.TextBox()
        Me.TextBox239 = New System.Windows.Forms.TextBox()
        Me.TextBox240 = New System.Windows.Forms.TextBox()
        Me.TextBox241 = New System.Windows.Forms.TextBox()
        Me.TextBox242 = New System.Windows.Forms.TextBox()
        Me.TextBox243 = New System.Windows.Forms.TextBox()
        Me.TextBox244 = New System.Windows.Forms.TextBox()
        Me.TextBox245 = New System.Windows.Forms.TextBox()
        Me.TextBox246 = New System.Windows.Forms.TextBox()
        Me.TextBox247 = New System.Windows.Forms.TextBox()
        Me.TextBox248 = New System.Windows.Forms.TextBox()
        Me.TextBox249 = New System.Windows.Forms.TextBox()
        Me.TextBox250 = New System.Windows.Forms.TextBox()
        Me.TextBox251 = New System.Windows.Forms.TextBox()
        Me.TextBox252 = New System.Windows.Forms.TextBox()
        Me.TextBox253 = New System.Windows.Forms.TextBox()
        Me.TextBox254 = New System.Windows.Forms.TextBox()
        Me.TextBox255 = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cboFont = New System.Windows.Forms.ListBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(644, 544)
        Me.SplitContainer1.SplitterDistance = 414
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboFont)
        Me.GroupBox1.Controls.Add(Me.Text1)
        Me.GroupBox1.Controls.Add(Me.btnOK)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(226, 544)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TextBox29
        '
        Me.TextBox29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox29.Location = New System.Drawing.Point(3, 81)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(22, 20)
        Me.TextBox29.TabIndex = 28
        '
        'TextBox28
        '
        Me.TextBox28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox28.Location = New System.Drawing.Point(367, 55)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(22, 20)
        Me.TextBox28.TabIndex = 27
        '
        'TextBox27
        '
        Me.TextBox27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox27.Location = New System.Drawing.Point(339, 55)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(22, 20)
        Me.TextBox27.TabIndex = 26
        '
        'TextBox26
        '
        Me.TextBox26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox26.Location = New System.Drawing.Point(311, 55)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(22, 20)
        Me.TextBox26.TabIndex = 25
        '
        'TextBox25
        '
        Me.TextBox25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox25.Location = New System.Drawing.Point(283, 55)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(22, 20)
        Me.TextBox25.TabIndex = 24
        '
        'TextBox24
        '
        Me.TextBox24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox24.Location = New System.Drawing.Point(255, 55)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(22, 20)
        Me.TextBox24.TabIndex = 23
        '
        'TextBox23
        '
        Me.TextBox23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox23.Location = New System.Drawing.Point(227, 55)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(22, 20)
        Me.TextBox23.TabIndex = 22
        '
        'TextBox22
        '
        Me.TextBox22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox22.Location = New System.Drawing.Point(199, 55)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(22, 20)
        Me.TextBox22.TabIndex = 21
        '
        'TextBox21
        '
        Me.TextBox21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox21.Location = New System.Drawing.Point(171, 55)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(22, 20)
        Me.TextBox21.TabIndex = 20
        '
        'TextBox20
        '
        Me.TextBox20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox20.Location = New System.Drawing.Point(143, 55)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(22, 20)
        Me.TextBox20.TabIndex = 19
        '
        'TextBox19
        '
        Me.TextBox19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox19.Location = New System.Drawing.Point(115, 55)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(22, 20)
        Me.TextBox19.TabIndex = 18
        '
        'TextBox18
        '
        Me.TextBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox18.Location = New System.Drawing.Point(87, 55)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(22, 20)
        Me.TextBox18.TabIndex = 17
        '
        'TextBox17
        '
        Me.TextBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox17.Location = New System.Drawing.Point(59, 55)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(22, 20)
        Me.TextBox17.TabIndex = 16
        '
        'TextBox16
        '
        Me.TextBox16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox16.Location = New System.Drawing.Point(31, 55)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(22, 20)
        Me.TextBox16.TabIndex = 15
        '
        'TextBox15
        '
        Me.TextBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox15.Location = New System.Drawing.Point(3, 55)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(22, 20)
        Me.TextBox15.TabIndex = 14
        '
        'TextBox14
        '
        Me.TextBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox14.Location = New System.Drawing.Point(367, 29)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(22, 20)
        Me.TextBox14.TabIndex = 13
        '
        'TextBox13
        '
        Me.TextBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox13.Location = New System.Drawing.Point(339, 29)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(22, 20)
        Me.TextBox13.TabIndex = 12
        '
        'TextBox12
        '
        Me.TextBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox12.Location = New System.Drawing.Point(311, 29)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(22, 20)
        Me.TextBox12.TabIndex = 11
        '
        'TextBox11
        '
        Me.TextBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox11.Location = New System.Drawing.Point(283, 29)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(22, 20)
        Me.TextBox11.TabIndex = 10
        '
        'TextBox10
        '
        Me.TextBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox10.Location = New System.Drawing.Point(255, 29)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(22, 20)
        Me.TextBox10.TabIndex = 9
        '
        'TextBox9
        '
        Me.TextBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox9.Location = New System.Drawing.Point(227, 29)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(22, 20)
        Me.TextBox9.TabIndex = 8
        '
        'TextBox8
        '
        Me.TextBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox8.Location = New System.Drawing.Point(199, 29)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(22, 20)
        Me.TextBox8.TabIndex = 7
        '
        'TextBox7
        '
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox7.Location = New System.Drawing.Point(171, 29)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(22, 20)
        Me.TextBox7.TabIndex = 6
        '
        'TextBox6
        '
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox6.Location = New System.Drawing.Point(143, 29)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(22, 20)
        Me.TextBox6.TabIndex = 5
        '
        'TextBox5
        '
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox5.Location = New System.Drawing.Point(115, 29)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(22, 20)
        Me.TextBox5.TabIndex = 4
        '
        'TextBox4
        '
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.Location = New System.Drawing.Point(87, 29)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(22, 20)
        Me.TextBox4.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Location = New System.Drawing.Point(59, 29)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(22, 20)
        Me.TextBox3.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Location = New System.Drawing.Point(31, 29)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(22, 20)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(3, 29)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(22, 20)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox30
        '
        Me.TextBox30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox30.Location = New System.Drawing.Point(31, 81)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(22, 20)
        Me.TextBox30.TabIndex = 34
        '
        'TextBox31
        '
        Me.TextBox31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox31.Location = New System.Drawing.Point(59, 81)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(22, 20)
        Me.TextBox31.TabIndex = 35
        '
        'TextBox32
        '
        Me.TextBox32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox32.Location = New System.Drawing.Point(87, 81)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(22, 20)
        Me.TextBox32.TabIndex = 36
        '
        'TextBox33
        '
        Me.TextBox33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox33.Location = New System.Drawing.Point(115, 81)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(22, 20)
        Me.TextBox33.TabIndex = 37
        '
        'TextBox34
        '
        Me.TextBox34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox34.Location = New System.Drawing.Point(143, 81)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(22, 20)
        Me.TextBox34.TabIndex = 38
        '
        'TextBox35
        '
        Me.TextBox35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox35.Location = New System.Drawing.Point(171, 81)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(22, 20)
        Me.TextBox35.TabIndex = 39
        '
        'TextBox36
        '
        Me.TextBox36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox36.Location = New System.Drawing.Point(199, 81)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(22, 20)
        Me.TextBox36.TabIndex = 40
        '
        'TextBox37
        '
        Me.TextBox37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox37.Location = New System.Drawing.Point(227, 81)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(22, 20)
        Me.TextBox37.TabIndex = 41
        '
        'TextBox38
        '
        Me.TextBox38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox38.Location = New System.Drawing.Point(255, 81)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(22, 20)
        Me.TextBox38.TabIndex = 42
        '
        'TextBox39
        '
        Me.TextBox39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox39.Location = New System.Drawing.Point(283, 81)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(22, 20)
        Me.TextBox39.TabIndex = 43
        '
        'TextBox40
        '
        Me.TextBox40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox40.Location = New System.Drawing.Point(311, 81)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(22, 20)
        Me.TextBox40.TabIndex = 44
        '
        'TextBox41
        '
        Me.TextBox41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox41.Location = New System.Drawing.Point(339, 81)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(22, 20)
        Me.TextBox41.TabIndex = 45
        '
        'TextBox42
        '
        Me.TextBox42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox42.Location = New System.Drawing.Point(367, 81)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(22, 20)
        Me.TextBox42.TabIndex = 46
        '
        'TextBox43
        '
        Me.TextBox43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox43.Location = New System.Drawing.Point(3, 107)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(22, 20)
        Me.TextBox43.TabIndex = 47
        '
        'TextBox44
        '
        Me.TextBox44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox44.Location = New System.Drawing.Point(31, 107)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(22, 20)
        Me.TextBox44.TabIndex = 48
        '
        'TextBox45
        '
        Me.TextBox45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox45.Location = New System.Drawing.Point(59, 107)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(22, 20)
        Me.TextBox45.TabIndex = 49
        '
        'TextBox46
        '
        Me.TextBox46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox46.Location = New System.Drawing.Point(87, 107)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(22, 20)
        Me.TextBox46.TabIndex = 50
        '
        'TextBox47
        '
        Me.TextBox47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox47.Location = New System.Drawing.Point(115, 107)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(22, 20)
        Me.TextBox47.TabIndex = 51
        '
        'TextBox48
        '
        Me.TextBox48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox48.Location = New System.Drawing.Point(143, 107)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(22, 20)
        Me.TextBox48.TabIndex = 52
        '
        'TextBox49
        '
        Me.TextBox49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox49.Location = New System.Drawing.Point(171, 107)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(22, 20)
        Me.TextBox49.TabIndex = 53
        '
        'TextBox50
        '
        Me.TextBox50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox50.Location = New System.Drawing.Point(199, 107)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(22, 20)
        Me.TextBox50.TabIndex = 54
        '
        'TextBox51
        '
        Me.TextBox51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox51.Location = New System.Drawing.Point(227, 107)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(22, 20)
        Me.TextBox51.TabIndex = 55
        '
        'TextBox52
        '
        Me.TextBox52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox52.Location = New System.Drawing.Point(255, 107)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(22, 20)
        Me.TextBox52.TabIndex = 56
        '
        'TextBox53
        '
        Me.TextBox53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox53.Location = New System.Drawing.Point(283, 107)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(22, 20)
        Me.TextBox53.TabIndex = 57
        '
        'TextBox54
        '
        Me.TextBox54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox54.Location = New System.Drawing.Point(311, 107)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(22, 20)
        Me.TextBox54.TabIndex = 58
        '
        'TextBox55
        '
        Me.TextBox55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox55.Location = New System.Drawing.Point(339, 107)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(22, 20)
        Me.TextBox55.TabIndex = 59
        '
        'TextBox56
        '
        Me.TextBox56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox56.Location = New System.Drawing.Point(367, 107)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(22, 20)
        Me.TextBox56.TabIndex = 60
        '
        'TextBox57
        '
        Me.TextBox57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox57.Location = New System.Drawing.Point(3, 133)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(22, 20)
        Me.TextBox57.TabIndex = 61
        '
        'TextBox58
        '
        Me.TextBox58.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox58.Location = New System.Drawing.Point(31, 133)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(22, 20)
        Me.TextBox58.TabIndex = 62
        '
        'TextBox59
        '
        Me.TextBox59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox59.Location = New System.Drawing.Point(59, 133)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(22, 20)
        Me.TextBox59.TabIndex = 63
        '
        'TextBox60
        '
        Me.TextBox60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox60.Location = New System.Drawing.Point(87, 133)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(22, 20)
        Me.TextBox60.TabIndex = 64
        '
        'TextBox61
        '
        Me.TextBox61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox61.Location = New System.Drawing.Point(115, 133)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(22, 20)
        Me.TextBox61.TabIndex = 65
        '
        'TextBox62
        '
        Me.TextBox62.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox62.Location = New System.Drawing.Point(143, 133)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(22, 20)
        Me.TextBox62.TabIndex = 66
        '
        'TextBox63
        '
        Me.TextBox63.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox63.Location = New System.Drawing.Point(171, 133)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(22, 20)
        Me.TextBox63.TabIndex = 67
        '
        'TextBox64
        '
        Me.TextBox64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox64.Location = New System.Drawing.Point(199, 133)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(22, 20)
        Me.TextBox64.TabIndex = 68
        '
        'TextBox65
        '
        Me.TextBox65.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox65.Location = New System.Drawing.Point(227, 133)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(22, 20)
        Me.TextBox65.TabIndex = 69
        '
        'TextBox66
        '
        Me.TextBox66.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox66.Location = New System.Drawing.Point(255, 133)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(22, 20)
        Me.TextBox66.TabIndex = 70
        '
        'TextBox67
        '
        Me.TextBox67.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox67.Location = New System.Drawing.Point(283, 133)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(22, 20)
        Me.TextBox67.TabIndex = 71
        '
        'TextBox68
        '
        Me.TextBox68.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox68.Location = New System.Drawing.Point(311, 133)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(22, 20)
        Me.TextBox68.TabIndex = 72
        '
        'TextBox69
        '
        Me.TextBox69.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox69.Location = New System.Drawing.Point(339, 133)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(22, 20)
        Me.TextBox69.TabIndex = 73
        '
        'TextBox70
        '
        Me.TextBox70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox70.Location = New System.Drawing.Point(367, 133)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(22, 20)
        Me.TextBox70.TabIndex = 74
        '
        'TextBox71
        '
        Me.TextBox71.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox71.Location = New System.Drawing.Point(3, 159)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(22, 20)
        Me.TextBox71.TabIndex = 75
        '
        'TextBox72
        '
        Me.TextBox72.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox72.Location = New System.Drawing.Point(31, 159)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(22, 20)
        Me.TextBox72.TabIndex = 76
        '
        'TextBox73
        '
        Me.TextBox73.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox73.Location = New System.Drawing.Point(59, 159)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(22, 20)
        Me.TextBox73.TabIndex = 77
        '
        'TextBox74
        '
        Me.TextBox74.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox74.Location = New System.Drawing.Point(87, 159)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(22, 20)
        Me.TextBox74.TabIndex = 78
        '
        'TextBox75
        '
        Me.TextBox75.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox75.Location = New System.Drawing.Point(115, 159)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(22, 20)
        Me.TextBox75.TabIndex = 79
        '
        'TextBox76
        '
        Me.TextBox76.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox76.Location = New System.Drawing.Point(143, 159)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(22, 20)
        Me.TextBox76.TabIndex = 80
        '
        'TextBox77
        '
        Me.TextBox77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox77.Location = New System.Drawing.Point(171, 159)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(22, 20)
        Me.TextBox77.TabIndex = 81
        '
        'TextBox78
        '
        Me.TextBox78.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox78.Location = New System.Drawing.Point(199, 159)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(22, 20)
        Me.TextBox78.TabIndex = 82
        '
        'TextBox79
        '
        Me.TextBox79.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox79.Location = New System.Drawing.Point(227, 159)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(22, 20)
        Me.TextBox79.TabIndex = 83
        '
        'TextBox80
        '
        Me.TextBox80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox80.Location = New System.Drawing.Point(255, 159)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(22, 20)
        Me.TextBox80.TabIndex = 84
        '
        'TextBox81
        '
        Me.TextBox81.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox81.Location = New System.Drawing.Point(283, 159)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(22, 20)
        Me.TextBox81.TabIndex = 85
        '
        'TextBox82
        '
        Me.TextBox82.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox82.Location = New System.Drawing.Point(311, 159)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(22, 20)
        Me.TextBox82.TabIndex = 86
        '
        'TextBox83
        '
        Me.TextBox83.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox83.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox83.Location = New System.Drawing.Point(339, 159)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(22, 20)
        Me.TextBox83.TabIndex = 87
        '
        'TextBox84
        '
        Me.TextBox84.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox84.Location = New System.Drawing.Point(367, 159)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(22, 20)
        Me.TextBox84.TabIndex = 88
        '
        'TextBox85
        '
        Me.TextBox85.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox85.Location = New System.Drawing.Point(3, 185)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(22, 20)
        Me.TextBox85.TabIndex = 89
        '
        'TextBox86
        '
        Me.TextBox86.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox86.Location = New System.Drawing.Point(31, 185)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(22, 20)
        Me.TextBox86.TabIndex = 90
        '
        'TextBox87
        '
        Me.TextBox87.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox87.Location = New System.Drawing.Point(59, 185)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(22, 20)
        Me.TextBox87.TabIndex = 91
        '
        'TextBox88
        '
        Me.TextBox88.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox88.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox88.Location = New System.Drawing.Point(87, 185)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(22, 20)
        Me.TextBox88.TabIndex = 92
        '
        'TextBox89
        '
        Me.TextBox89.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox89.Location = New System.Drawing.Point(115, 185)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(22, 20)
        Me.TextBox89.TabIndex = 93
        '
        'TextBox90
        '
        Me.TextBox90.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox90.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox90.Location = New System.Drawing.Point(143, 185)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(22, 20)
        Me.TextBox90.TabIndex = 94
        '
        'TextBox91
        '
        Me.TextBox91.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox91.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox91.Location = New System.Drawing.Point(171, 185)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(22, 20)
        Me.TextBox91.TabIndex = 95
        '
        'TextBox92
        '
        Me.TextBox92.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox92.Location = New System.Drawing.Point(199, 185)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(22, 20)
        Me.TextBox92.TabIndex = 96
        '
        'TextBox93
        '
        Me.TextBox93.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox93.Location = New System.Drawing.Point(227, 185)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(22, 20)
        Me.TextBox93.TabIndex = 97
        '
        'TextBox94
        '
        Me.TextBox94.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox94.Location = New System.Drawing.Point(255, 185)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(22, 20)
        Me.TextBox94.TabIndex = 98
        '
        'TextBox95
        '
        Me.TextBox95.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox95.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox95.Location = New System.Drawing.Point(283, 185)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(22, 20)
        Me.TextBox95.TabIndex = 99
        '
        'TextBox96
        '
        Me.TextBox96.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox96.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox96.Location = New System.Drawing.Point(311, 185)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(22, 20)
        Me.TextBox96.TabIndex = 100
        '
        'TextBox97
        '
        Me.TextBox97.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox97.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox97.Location = New System.Drawing.Point(339, 185)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(22, 20)
        Me.TextBox97.TabIndex = 101
        '
        'TextBox98
        '
        Me.TextBox98.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox98.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox98.Location = New System.Drawing.Point(367, 185)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(22, 20)
        Me.TextBox98.TabIndex = 102
        '
        'TextBox99
        '
        Me.TextBox99.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox99.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox99.Location = New System.Drawing.Point(3, 211)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(22, 20)
        Me.TextBox99.TabIndex = 103
        '
        'TextBox100
        '
        Me.TextBox100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox100.Location = New System.Drawing.Point(31, 211)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(22, 20)
        Me.TextBox100.TabIndex = 104
        '
        'TextBox101
        '
        Me.TextBox101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox101.Location = New System.Drawing.Point(59, 211)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(22, 20)
        Me.TextBox101.TabIndex = 105
        '
        'TextBox102
        '
        Me.TextBox102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox102.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox102.Location = New System.Drawing.Point(87, 211)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(22, 20)
        Me.TextBox102.TabIndex = 106
        '
        'TextBox103
        '
        Me.TextBox103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox103.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox103.Location = New System.Drawing.Point(115, 211)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(22, 20)
        Me.TextBox103.TabIndex = 107
        '
        'TextBox104
        '
        Me.TextBox104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox104.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox104.Location = New System.Drawing.Point(143, 211)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(22, 20)
        Me.TextBox104.TabIndex = 108
        '
        'TextBox105
        '
        Me.TextBox105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox105.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox105.Location = New System.Drawing.Point(171, 211)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(22, 20)
        Me.TextBox105.TabIndex = 109
        '
        'TextBox106
        '
        Me.TextBox106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox106.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox106.Location = New System.Drawing.Point(199, 211)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(22, 20)
        Me.TextBox106.TabIndex = 110
        '
        'TextBox107
        '
        Me.TextBox107.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox107.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox107.Location = New System.Drawing.Point(227, 211)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(22, 20)
        Me.TextBox107.TabIndex = 111
        '
        'TextBox108
        '
        Me.TextBox108.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox108.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox108.Location = New System.Drawing.Point(255, 211)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(22, 20)
        Me.TextBox108.TabIndex = 112
        '
        'TextBox109
        '
        Me.TextBox109.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox109.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox109.Location = New System.Drawing.Point(283, 211)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(22, 20)
        Me.TextBox109.TabIndex = 113
        '
        'TextBox110
        '
        Me.TextBox110.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox110.Location = New System.Drawing.Point(311, 211)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(22, 20)
        Me.TextBox110.TabIndex = 114
        '
        'TextBox111
        '
        Me.TextBox111.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox111.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox111.Location = New System.Drawing.Point(339, 211)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(22, 20)
        Me.TextBox111.TabIndex = 115
        '
        'TextBox112
        '
        Me.TextBox112.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox112.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox112.Location = New System.Drawing.Point(367, 211)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(22, 20)
        Me.TextBox112.TabIndex = 116
        '
        'TextBox113
        '
        Me.TextBox113.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox113.Location = New System.Drawing.Point(3, 237)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(22, 20)
        Me.TextBox113.TabIndex = 117
        '
        'TextBox114
        '
        Me.TextBox114.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox114.Location = New System.Drawing.Point(31, 237)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(22, 20)
        Me.TextBox114.TabIndex = 118
        '
        'TextBox115
        '
        Me.TextBox115.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox115.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox115.Location = New System.Drawing.Point(59, 237)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(22, 20)
        Me.TextBox115.TabIndex = 119
        '
        'TextBox116
        '
        Me.TextBox116.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox116.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox116.Location = New System.Drawing.Point(87, 237)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(22, 20)
        Me.TextBox116.TabIndex = 120
        '
        'TextBox117
        '
        Me.TextBox117.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox117.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox117.Location = New System.Drawing.Point(115, 237)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(22, 20)
        Me.TextBox117.TabIndex = 121
        '
        'TextBox118
        '
        Me.TextBox118.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox118.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox118.Location = New System.Drawing.Point(143, 237)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(22, 20)
        Me.TextBox118.TabIndex = 122
        '
        'TextBox119
        '
        Me.TextBox119.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox119.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox119.Location = New System.Drawing.Point(171, 237)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(22, 20)
        Me.TextBox119.TabIndex = 123
        '
        'TextBox120
        '
        Me.TextBox120.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox120.Location = New System.Drawing.Point(199, 237)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(22, 20)
        Me.TextBox120.TabIndex = 124
        '
        'TextBox121
        '
        Me.TextBox121.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox121.Location = New System.Drawing.Point(227, 237)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(22, 20)
        Me.TextBox121.TabIndex = 125
        '
        'TextBox122
        '
        Me.TextBox122.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox122.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox122.Location = New System.Drawing.Point(255, 237)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(22, 20)
        Me.TextBox122.TabIndex = 126
        '
        'TextBox123
        '
        Me.TextBox123.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox123.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox123.Location = New System.Drawing.Point(283, 237)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(22, 20)
        Me.TextBox123.TabIndex = 127
        '
        'TextBox124
        '
        Me.TextBox124.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox124.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox124.Location = New System.Drawing.Point(311, 237)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(22, 20)
        Me.TextBox124.TabIndex = 128
        '
        'TextBox125
        '
        Me.TextBox125.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox125.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox125.Location = New System.Drawing.Point(339, 237)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(22, 20)
        Me.TextBox125.TabIndex = 129
        '
        'TextBox126
        '
        Me.TextBox126.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox126.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox126.Location = New System.Drawing.Point(367, 237)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(22, 20)
        Me.TextBox126.TabIndex = 130
        '
        'TextBox127
        '
        Me.TextBox127.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox127.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox127.Location = New System.Drawing.Point(3, 263)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(22, 20)
        Me.TextBox127.TabIndex = 131
        '
        'TextBox128
        '
        Me.TextBox128.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox128.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox128.Location = New System.Drawing.Point(31, 263)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(22, 20)
        Me.TextBox128.TabIndex = 132
        '
        'TextBox129
        '
        Me.TextBox129.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox129.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox129.Location = New System.Drawing.Point(59, 263)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(22, 20)
        Me.TextBox129.TabIndex = 133
        '
        'TextBox130
        '
        Me.TextBox130.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox130.Location = New System.Drawing.Point(87, 263)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(22, 20)
        Me.TextBox130.TabIndex = 134
        '
        'TextBox131
        '
        Me.TextBox131.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox131.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox131.Location = New System.Drawing.Point(115, 263)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(22, 20)
        Me.TextBox131.TabIndex = 135
        '
        'TextBox132
        '
        Me.TextBox132.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox132.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox132.Location = New System.Drawing.Point(143, 263)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(22, 20)
        Me.TextBox132.TabIndex = 136
        '
        'TextBox133
        '
        Me.TextBox133.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox133.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox133.Location = New System.Drawing.Point(171, 263)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New System.Drawing.Size(22, 20)
        Me.TextBox133.TabIndex = 137
        '
        'TextBox134
        '
        Me.TextBox134.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox134.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox134.Location = New System.Drawing.Point(199, 263)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New System.Drawing.Size(22, 20)
        Me.TextBox134.TabIndex = 138
        '
        'TextBox135
        '
        Me.TextBox135.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox135.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox135.Location = New System.Drawing.Point(227, 263)
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(22, 20)
        Me.TextBox135.TabIndex = 139
        '
        'TextBox136
        '
        Me.TextBox136.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox136.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox136.Location = New System.Drawing.Point(255, 263)
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New System.Drawing.Size(22, 20)
        Me.TextBox136.TabIndex = 140
        '
        'TextBox137
        '
        Me.TextBox137.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox137.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox137.Location = New System.Drawing.Point(283, 263)
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New System.Drawing.Size(22, 20)
        Me.TextBox137.TabIndex = 141
        '
        'TextBox138
        '
        Me.TextBox138.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox138.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox138.Location = New System.Drawing.Point(311, 263)
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New System.Drawing.Size(22, 20)
        Me.TextBox138.TabIndex = 142
        '
        'TextBox139
        '
        Me.TextBox139.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox139.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox139.Location = New System.Drawing.Point(339, 263)
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Size = New System.Drawing.Size(22, 20)
        Me.TextBox139.TabIndex = 143
        '
        'TextBox140
        '
        Me.TextBox140.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox140.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox140.Location = New System.Drawing.Point(367, 263)
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New System.Drawing.Size(22, 20)
        Me.TextBox140.TabIndex = 144
        '
        'TextBox141
        '
        Me.TextBox141.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox141.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox141.Location = New System.Drawing.Point(3, 289)
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New System.Drawing.Size(22, 20)
        Me.TextBox141.TabIndex = 145
        '
        'TextBox142
        '
        Me.TextBox142.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox142.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox142.Location = New System.Drawing.Point(31, 289)
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(22, 20)
        Me.TextBox142.TabIndex = 146
        '
        'TextBox143
        '
        Me.TextBox143.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox143.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox143.Location = New System.Drawing.Point(59, 289)
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New System.Drawing.Size(22, 20)
        Me.TextBox143.TabIndex = 147
        '
        'TextBox144
        '
        Me.TextBox144.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox144.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox144.Location = New System.Drawing.Point(87, 289)
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New System.Drawing.Size(22, 20)
        Me.TextBox144.TabIndex = 148
        '
        'TextBox145
        '
        Me.TextBox145.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox145.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox145.Location = New System.Drawing.Point(115, 289)
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(22, 20)
        Me.TextBox145.TabIndex = 149
        '
        'TextBox146
        '
        Me.TextBox146.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox146.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox146.Location = New System.Drawing.Point(143, 289)
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(22, 20)
        Me.TextBox146.TabIndex = 150
        '
        'TextBox147
        '
        Me.TextBox147.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox147.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox147.Location = New System.Drawing.Point(171, 289)
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(22, 20)
        Me.TextBox147.TabIndex = 151
        '
        'TextBox148
        '
        Me.TextBox148.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox148.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox148.Location = New System.Drawing.Point(199, 289)
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(22, 20)
        Me.TextBox148.TabIndex = 152
        '
        'TextBox149
        '
        Me.TextBox149.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox149.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox149.Location = New System.Drawing.Point(227, 289)
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New System.Drawing.Size(22, 20)
        Me.TextBox149.TabIndex = 153
        '
        'TextBox150
        '
        Me.TextBox150.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox150.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox150.Location = New System.Drawing.Point(255, 289)
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(22, 20)
        Me.TextBox150.TabIndex = 154
        '
        'TextBox151
        '
        Me.TextBox151.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox151.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox151.Location = New System.Drawing.Point(283, 289)
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(22, 20)
        Me.TextBox151.TabIndex = 155
        '
        'TextBox152
        '
        Me.TextBox152.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox152.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox152.Location = New System.Drawing.Point(311, 289)
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(22, 20)
        Me.TextBox152.TabIndex = 156
        '
        'TextBox153
        '
        Me.TextBox153.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox153.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox153.Location = New System.Drawing.Point(339, 289)
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(22, 20)
        Me.TextBox153.TabIndex = 157
        '
        'TextBox154
        '
        Me.TextBox154.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox154.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox154.Location = New System.Drawing.Point(367, 289)
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(22, 20)
        Me.TextBox154.TabIndex = 158
        '
        'TextBox155
        '
        Me.TextBox155.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox155.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox155.Location = New System.Drawing.Point(3, 315)
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New System.Drawing.Size(22, 20)
        Me.TextBox155.TabIndex = 159
        '
        'TextBox156
        '
        Me.TextBox156.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox156.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox156.Location = New System.Drawing.Point(31, 315)
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Size = New System.Drawing.Size(22, 20)
        Me.TextBox156.TabIndex = 160
        '
        'TextBox157
        '
        Me.TextBox157.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox157.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox157.Location = New System.Drawing.Point(59, 315)
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New System.Drawing.Size(22, 20)
        Me.TextBox157.TabIndex = 161
        '
        'TextBox158
        '
        Me.TextBox158.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox158.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox158.Location = New System.Drawing.Point(87, 315)
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New System.Drawing.Size(22, 20)
        Me.TextBox158.TabIndex = 162
        '
        'TextBox159
        '
        Me.TextBox159.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox159.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox159.Location = New System.Drawing.Point(115, 315)
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.Size = New System.Drawing.Size(22, 20)
        Me.TextBox159.TabIndex = 163
        '
        'TextBox160
        '
        Me.TextBox160.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox160.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox160.Location = New System.Drawing.Point(143, 315)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New System.Drawing.Size(22, 20)
        Me.TextBox160.TabIndex = 164
        '
        'TextBox161
        '
        Me.TextBox161.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox161.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox161.Location = New System.Drawing.Point(171, 315)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.Size = New System.Drawing.Size(22, 20)
        Me.TextBox161.TabIndex = 165
        '
        'TextBox162
        '
        Me.TextBox162.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox162.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox162.Location = New System.Drawing.Point(199, 315)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New System.Drawing.Size(22, 20)
        Me.TextBox162.TabIndex = 166
        '
        'TextBox163
        '
        Me.TextBox163.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox163.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox163.Location = New System.Drawing.Point(227, 315)
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New System.Drawing.Size(22, 20)
        Me.TextBox163.TabIndex = 167
        '
        'TextBox164
        '
        Me.TextBox164.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox164.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox164.Location = New System.Drawing.Point(255, 315)
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New System.Drawing.Size(22, 20)
        Me.TextBox164.TabIndex = 168
        '
        'TextBox165
        '
        Me.TextBox165.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox165.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox165.Location = New System.Drawing.Point(283, 315)
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Size = New System.Drawing.Size(22, 20)
        Me.TextBox165.TabIndex = 169
        '
        'TextBox166
        '
        Me.TextBox166.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox166.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox166.Location = New System.Drawing.Point(311, 315)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(22, 20)
        Me.TextBox166.TabIndex = 170
        '
        'TextBox167
        '
        Me.TextBox167.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox167.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox167.Location = New System.Drawing.Point(339, 315)
        Me.TextBox167.Name = "TextBox167"
        Me.TextBox167.Size = New System.Drawing.Size(22, 20)
        Me.TextBox167.TabIndex = 171
        '
        'TextBox168
        '
        Me.TextBox168.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox168.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox168.Location = New System.Drawing.Point(367, 315)
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Size = New System.Drawing.Size(22, 20)
        Me.TextBox168.TabIndex = 172
        '
        'TextBox169
        '
        Me.TextBox169.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox169.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox169.Location = New System.Drawing.Point(3, 341)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(22, 20)
        Me.TextBox169.TabIndex = 173
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 15
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142857!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.142856!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox29, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox28, 13, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox27, 12, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox26, 11, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox25, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox24, 9, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox23, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox22, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox21, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox20, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox19, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox18, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox17, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox16, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox15, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox14, 13, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox13, 12, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox12, 11, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox11, 10, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox10, 9, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox9, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox8, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox7, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox6, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox5, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox4, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox30, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox31, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox32, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox33, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox34, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox35, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox36, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox37, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox38, 9, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox39, 10, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox40, 11, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox41, 12, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox42, 13, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox43, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox44, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox45, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox46, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox47, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox48, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox49, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox50, 7, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox51, 8, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox52, 9, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox53, 10, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox54, 11, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox55, 12, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox56, 13, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox57, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox58, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox59, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox60, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox61, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox62, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox63, 6, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox64, 7, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox65, 8, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox66, 9, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox67, 10, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox68, 11, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox69, 12, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox70, 13, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox71, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox72, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox73, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox74, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox75, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox76, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox77, 6, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox78, 7, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox79, 8, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox80, 9, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox81, 10, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox82, 11, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox83, 12, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox84, 13, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox85, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox86, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox87, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox88, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox89, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox90, 5, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox91, 6, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox92, 7, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox93, 8, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox94, 9, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox95, 10, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox96, 11, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox97, 12, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox98, 13, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox99, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox100, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox101, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox102, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox103, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox104, 5, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox105, 6, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox106, 7, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox107, 8, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox108, 9, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox109, 10, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox110, 11, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox111, 12, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox112, 13, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox113, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox114, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox115, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox116, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox117, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox118, 5, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox119, 6, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox120, 7, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox121, 8, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox122, 9, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox123, 10, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox124, 11, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox125, 12, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox126, 13, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox127, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox128, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox129, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox130, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox131, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox132, 5, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox133, 6, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox134, 7, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox135, 8, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox136, 9, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox137, 10, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox138, 11, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox139, 12, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox140, 13, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox141, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox142, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox143, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox144, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox145, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox146, 5, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox147, 6, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox148, 7, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox149, 8, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox150, 9, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox151, 10, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox152, 11, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox153, 12, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox154, 13, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox155, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox156, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox157, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox158, 3, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox159, 4, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox160, 5, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox161, 6, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox162, 7, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox163, 8, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox164, 9, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox165, 10, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox166, 11, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox167, 12, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox168, 13, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox169, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox170, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox171, 2, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox172, 3, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox173, 4, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox174, 5, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox175, 6, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox176, 7, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox177, 8, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox178, 9, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox179, 10, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox180, 11, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox181, 12, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox182, 13, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox183, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox184, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox185, 2, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox186, 3, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox187, 4, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox188, 5, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox189, 6, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox190, 7, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox191, 8, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox192, 9, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox193, 10, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox194, 11, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox195, 12, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox196, 13, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox197, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox198, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox199, 2, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox200, 3, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox201, 4, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox202, 5, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox203, 6, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox204, 7, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox205, 8, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox206, 9, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox207, 10, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox208, 11, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox209, 12, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox210, 13, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox211, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox212, 1, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox213, 2, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox214, 3, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox215, 4, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox216, 5, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox217, 6, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox218, 7, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox219, 8, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox220, 9, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox221, 10, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox222, 11, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox223, 12, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox224, 13, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox225, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox226, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox227, 2, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox228, 3, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox229, 4, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox230, 5, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox231, 6, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox232, 7, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox233, 8, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox234, 9, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox235, 10, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox236, 11, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox237, 12, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox238, 13, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox239, 0, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox240, 1, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox241, 2, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox242, 3, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox243, 4, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox244, 5, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox245, 6, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox246, 7, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox247, 8, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox248, 9, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox249, 10, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox250, 11, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox251, 12, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox252, 13, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox253, 0, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox254, 1, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox255, 2, 19)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 21
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.856544!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.949161!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.954154!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 1.019499!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(414, 544)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'TextBox170
        '
        Me.TextBox170.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox170.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox170.Location = New System.Drawing.Point(31, 341)
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Size = New System.Drawing.Size(22, 20)
        Me.TextBox170.TabIndex = 174
        '
        'TextBox171
        '
        Me.TextBox171.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox171.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox171.Location = New System.Drawing.Point(59, 341)
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Size = New System.Drawing.Size(22, 20)
        Me.TextBox171.TabIndex = 175
        '
        'TextBox172
        '
        Me.TextBox172.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox172.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox172.Location = New System.Drawing.Point(87, 341)
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.Size = New System.Drawing.Size(22, 20)
        Me.TextBox172.TabIndex = 176
        '
        'TextBox173
        '
        Me.TextBox173.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox173.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox173.Location = New System.Drawing.Point(115, 341)
        Me.TextBox173.Name = "TextBox173"
        Me.TextBox173.Size = New System.Drawing.Size(22, 20)
        Me.TextBox173.TabIndex = 177
        '
        'TextBox174
        '
        Me.TextBox174.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox174.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox174.Location = New System.Drawing.Point(143, 341)
        Me.TextBox174.Name = "TextBox174"
        Me.TextBox174.Size = New System.Drawing.Size(22, 20)
        Me.TextBox174.TabIndex = 178
        '
        'TextBox175
        '
        Me.TextBox175.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox175.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox175.Location = New System.Drawing.Point(171, 341)
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New System.Drawing.Size(22, 20)
        Me.TextBox175.TabIndex = 179
        '
        'TextBox176
        '
        Me.TextBox176.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox176.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox176.Location = New System.Drawing.Point(199, 341)
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New System.Drawing.Size(22, 20)
        Me.TextBox176.TabIndex = 180
        '
        'TextBox177
        '
        Me.TextBox177.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox177.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox177.Location = New System.Drawing.Point(227, 341)
        Me.TextBox177.Name = "TextBox177"
        Me.TextBox177.Size = New System.Drawing.Size(22, 20)
        Me.TextBox177.TabIndex = 181
        '
        'TextBox178
        '
        Me.TextBox178.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox178.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox178.Location = New System.Drawing.Point(255, 341)
        Me.TextBox178.Name = "TextBox178"
        Me.TextBox178.Size = New System.Drawing.Size(22, 20)
        Me.TextBox178.TabIndex = 182
        '
        'TextBox179
        '
        Me.TextBox179.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox179.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox179.Location = New System.Drawing.Point(283, 341)
        Me.TextBox179.Name = "TextBox179"
        Me.TextBox179.Size = New System.Drawing.Size(22, 20)
        Me.TextBox179.TabIndex = 183
        '
        'TextBox180
        '
        Me.TextBox180.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox180.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox180.Location = New System.Drawing.Point(311, 341)
        Me.TextBox180.Name = "TextBox180"
        Me.TextBox180.Size = New System.Drawing.Size(22, 20)
        Me.TextBox180.TabIndex = 184
        '
        'TextBox181
        '
        Me.TextBox181.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox181.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox181.Location = New System.Drawing.Point(339, 341)
        Me.TextBox181.Name = "TextBox181"
        Me.TextBox181.Size = New System.Drawing.Size(22, 20)
        Me.TextBox181.TabIndex = 185
        '
        'TextBox182
        '
        Me.TextBox182.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox182.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox182.Location = New System.Drawing.Point(367, 341)
        Me.TextBox182.Name = "TextBox182"
        Me.TextBox182.Size = New System.Drawing.Size(22, 20)
        Me.TextBox182.TabIndex = 186
        '
        'TextBox183
        '
        Me.TextBox183.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox183.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox183.Location = New System.Drawing.Point(3, 367)
        Me.TextBox183.Name = "TextBox183"
        Me.TextBox183.Size = New System.Drawing.Size(22, 20)
        Me.TextBox183.TabIndex = 187
        '
        'TextBox184
        '
        Me.TextBox184.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox184.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox184.Location = New System.Drawing.Point(31, 367)
        Me.TextBox184.Name = "TextBox184"
        Me.TextBox184.Size = New System.Drawing.Size(22, 20)
        Me.TextBox184.TabIndex = 188
        '
        'TextBox185
        '
        Me.TextBox185.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox185.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox185.Location = New System.Drawing.Point(59, 367)
        Me.TextBox185.Name = "TextBox185"
        Me.TextBox185.Size = New System.Drawing.Size(22, 20)
        Me.TextBox185.TabIndex = 189
        '
        'TextBox186
        '
        Me.TextBox186.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox186.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox186.Location = New System.Drawing.Point(87, 367)
        Me.TextBox186.Name = "TextBox186"
        Me.TextBox186.Size = New System.Drawing.Size(22, 20)
        Me.TextBox186.TabIndex = 190
        '
        'TextBox187
        '
        Me.TextBox187.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox187.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox187.Location = New System.Drawing.Point(115, 367)
        Me.TextBox187.Name = "TextBox187"
        Me.TextBox187.Size = New System.Drawing.Size(22, 20)
        Me.TextBox187.TabIndex = 191
        '
        'TextBox188
        '
        Me.TextBox188.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox188.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox188.Location = New System.Drawing.Point(143, 367)
        Me.TextBox188.Name = "TextBox188"
        Me.TextBox188.Size = New System.Drawing.Size(22, 20)
        Me.TextBox188.TabIndex = 192
        '
        'TextBox189
        '
        Me.TextBox189.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox189.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox189.Location = New System.Drawing.Point(171, 367)
        Me.TextBox189.Name = "TextBox189"
        Me.TextBox189.Size = New System.Drawing.Size(22, 20)
        Me.TextBox189.TabIndex = 193
        '
        'TextBox190
        '
        Me.TextBox190.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox190.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox190.Location = New System.Drawing.Point(199, 367)
        Me.TextBox190.Name = "TextBox190"
        Me.TextBox190.Size = New System.Drawing.Size(22, 20)
        Me.TextBox190.TabIndex = 194
        '
        'TextBox191
        '
        Me.TextBox191.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox191.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox191.Location = New System.Drawing.Point(227, 367)
        Me.TextBox191.Name = "TextBox191"
        Me.TextBox191.Size = New System.Drawing.Size(22, 20)
        Me.TextBox191.TabIndex = 195
        '
        'TextBox192
        '
        Me.TextBox192.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox192.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox192.Location = New System.Drawing.Point(255, 367)
        Me.TextBox192.Name = "TextBox192"
        Me.TextBox192.Size = New System.Drawing.Size(22, 20)
        Me.TextBox192.TabIndex = 196
        '
        'TextBox193
        '
        Me.TextBox193.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox193.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox193.Location = New System.Drawing.Point(283, 367)
        Me.TextBox193.Name = "TextBox193"
        Me.TextBox193.Size = New System.Drawing.Size(22, 20)
        Me.TextBox193.TabIndex = 197
        '
        'TextBox194
        '
        Me.TextBox194.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox194.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox194.Location = New System.Drawing.Point(311, 367)
        Me.TextBox194.Name = "TextBox194"
        Me.TextBox194.Size = New System.Drawing.Size(22, 20)
        Me.TextBox194.TabIndex = 198
        '
        'TextBox195
        '
        Me.TextBox195.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox195.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox195.Location = New System.Drawing.Point(339, 367)
        Me.TextBox195.Name = "TextBox195"
        Me.TextBox195.Size = New System.Drawing.Size(22, 20)
        Me.TextBox195.TabIndex = 199
        '
        'TextBox196
        '
        Me.TextBox196.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox196.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox196.Location = New System.Drawing.Point(367, 367)
        Me.TextBox196.Name = "TextBox196"
        Me.TextBox196.Size = New System.Drawing.Size(22, 20)
        Me.TextBox196.TabIndex = 200
        '
        'TextBox197
        '
        Me.TextBox197.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox197.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox197.Location = New System.Drawing.Point(3, 393)
        Me.TextBox197.Name = "TextBox197"
        Me.TextBox197.Size = New System.Drawing.Size(22, 20)
        Me.TextBox197.TabIndex = 201
        '
        'TextBox198
        '
        Me.TextBox198.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox198.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox198.Location = New System.Drawing.Point(31, 393)
        Me.TextBox198.Name = "TextBox198"
        Me.TextBox198.Size = New System.Drawing.Size(22, 20)
        Me.TextBox198.TabIndex = 202
        '
        'TextBox199
        '
        Me.TextBox199.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox199.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox199.Location = New System.Drawing.Point(59, 393)
        Me.TextBox199.Name = "TextBox199"
        Me.TextBox199.Size = New System.Drawing.Size(22, 20)
        Me.TextBox199.TabIndex = 203
        '
        'TextBox200
        '
        Me.TextBox200.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox200.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox200.Location = New System.Drawing.Point(87, 393)
        Me.TextBox200.Name = "TextBox200"
        Me.TextBox200.Size = New System.Drawing.Size(22, 20)
        Me.TextBox200.TabIndex = 204
        '
        'TextBox201
        '
        Me.TextBox201.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox201.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox201.Location = New System.Drawing.Point(115, 393)
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.Size = New System.Drawing.Size(22, 20)
        Me.TextBox201.TabIndex = 205
        '
        'TextBox202
        '
        Me.TextBox202.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox202.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox202.Location = New System.Drawing.Point(143, 393)
        Me.TextBox202.Name = "TextBox202"
        Me.TextBox202.Size = New System.Drawing.Size(22, 20)
        Me.TextBox202.TabIndex = 206
        '
        'TextBox203
        '
        Me.TextBox203.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox203.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox203.Location = New System.Drawing.Point(171, 393)
        Me.TextBox203.Name = "TextBox203"
        Me.TextBox203.Size = New System.Drawing.Size(22, 20)
        Me.TextBox203.TabIndex = 207
        '
        'TextBox204
        '
        Me.TextBox204.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox204.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox204.Location = New System.Drawing.Point(199, 393)
        Me.TextBox204.Name = "TextBox204"
        Me.TextBox204.Size = New System.Drawing.Size(22, 20)
        Me.TextBox204.TabIndex = 208
        '
        'TextBox205
        '
        Me.TextBox205.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox205.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox205.Location = New System.Drawing.Point(227, 393)
        Me.TextBox205.Name = "TextBox205"
        Me.TextBox205.Size = New System.Drawing.Size(22, 20)
        Me.TextBox205.TabIndex = 209
        '
        'TextBox206
        '
        Me.TextBox206.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox206.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox206.Location = New System.Drawing.Point(255, 393)
        Me.TextBox206.Name = "TextBox206"
        Me.TextBox206.Size = New System.Drawing.Size(22, 20)
        Me.TextBox206.TabIndex = 210
        '
        'TextBox207
        '
        Me.TextBox207.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox207.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox207.Location = New System.Drawing.Point(283, 393)
        Me.TextBox207.Name = "TextBox207"
        Me.TextBox207.Size = New System.Drawing.Size(22, 20)
        Me.TextBox207.TabIndex = 211
        '
        'TextBox208
        '
        Me.TextBox208.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox208.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox208.Location = New System.Drawing.Point(311, 393)
        Me.TextBox208.Name = "TextBox208"
        Me.TextBox208.Size = New System.Drawing.Size(22, 20)
        Me.TextBox208.TabIndex = 212
        '
        'TextBox209
        '
        Me.TextBox209.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox209.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox209.Location = New System.Drawing.Point(339, 393)
        Me.TextBox209.Name = "TextBox209"
        Me.TextBox209.Size = New System.Drawing.Size(22, 20)
        Me.TextBox209.TabIndex = 213
        '
        'TextBox210
        '
        Me.TextBox210.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox210.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox210.Location = New System.Drawing.Point(367, 393)
        Me.TextBox210.Name = "TextBox210"
        Me.TextBox210.Size = New System.Drawing.Size(22, 20)
        Me.TextBox210.TabIndex = 214
        '
        'TextBox211
        '
        Me.TextBox211.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox211.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox211.Location = New System.Drawing.Point(3, 419)
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.Size = New System.Drawing.Size(22, 20)
        Me.TextBox211.TabIndex = 215
        '
        'TextBox212
        '
        Me.TextBox212.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox212.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox212.Location = New System.Drawing.Point(31, 419)
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.Size = New System.Drawing.Size(22, 20)
        Me.TextBox212.TabIndex = 216
        '
        'TextBox213
        '
        Me.TextBox213.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox213.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox213.Location = New System.Drawing.Point(59, 419)
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.Size = New System.Drawing.Size(22, 20)
        Me.TextBox213.TabIndex = 217
        '
        'TextBox214
        '
        Me.TextBox214.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox214.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox214.Location = New System.Drawing.Point(87, 419)
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.Size = New System.Drawing.Size(22, 20)
        Me.TextBox214.TabIndex = 218
        '
        'TextBox215
        '
        Me.TextBox215.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox215.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox215.Location = New System.Drawing.Point(115, 419)
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.Size = New System.Drawing.Size(22, 20)
        Me.TextBox215.TabIndex = 219
        '
        'TextBox216
        '
        Me.TextBox216.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox216.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox216.Location = New System.Drawing.Point(143, 419)
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New System.Drawing.Size(22, 20)
        Me.TextBox216.TabIndex = 220
        '
        'TextBox217
        '
        Me.TextBox217.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox217.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox217.Location = New System.Drawing.Point(171, 419)
        Me.TextBox217.Name = "TextBox217"
        Me.TextBox217.Size = New System.Drawing.Size(22, 20)
        Me.TextBox217.TabIndex = 221
        '
        'TextBox218
        '
        Me.TextBox218.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox218.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox218.Location = New System.Drawing.Point(199, 419)
        Me.TextBox218.Name = "TextBox218"
        Me.TextBox218.Size = New System.Drawing.Size(22, 20)
        Me.TextBox218.TabIndex = 222
        '
        'TextBox219
        '
        Me.TextBox219.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox219.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox219.Location = New System.Drawing.Point(227, 419)
        Me.TextBox219.Name = "TextBox219"
        Me.TextBox219.Size = New System.Drawing.Size(22, 20)
        Me.TextBox219.TabIndex = 223
        '
        'TextBox220
        '
        Me.TextBox220.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox220.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox220.Location = New System.Drawing.Point(255, 419)
        Me.TextBox220.Name = "TextBox220"
        Me.TextBox220.Size = New System.Drawing.Size(22, 20)
        Me.TextBox220.TabIndex = 224
        '
        'TextBox221
        '
        Me.TextBox221.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox221.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox221.Location = New System.Drawing.Point(283, 419)
        Me.TextBox221.Name = "TextBox221"
        Me.TextBox221.Size = New System.Drawing.Size(22, 20)
        Me.TextBox221.TabIndex = 225
        '
        'TextBox222
        '
        Me.TextBox222.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox222.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox222.Location = New System.Drawing.Point(311, 419)
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Size = New System.Drawing.Size(22, 20)
        Me.TextBox222.TabIndex = 226
        '
        'TextBox223
        '
        Me.TextBox223.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox223.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox223.Location = New System.Drawing.Point(339, 419)
        Me.TextBox223.Name = "TextBox223"
        Me.TextBox223.Size = New System.Drawing.Size(22, 20)
        Me.TextBox223.TabIndex = 227
        '
        'TextBox224
        '
        Me.TextBox224.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox224.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox224.Location = New System.Drawing.Point(367, 419)
        Me.TextBox224.Name = "TextBox224"
        Me.TextBox224.Size = New System.Drawing.Size(22, 20)
        Me.TextBox224.TabIndex = 228
        '
        'TextBox225
        '
        Me.TextBox225.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox225.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox225.Location = New System.Drawing.Point(3, 445)
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.Size = New System.Drawing.Size(22, 20)
        Me.TextBox225.TabIndex = 229
        '
        'TextBox226
        '
        Me.TextBox226.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox226.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox226.Location = New System.Drawing.Point(31, 445)
        Me.TextBox226.Name = "TextBox226"
        Me.TextBox226.Size = New System.Drawing.Size(22, 20)
        Me.TextBox226.TabIndex = 230
        '
        'TextBox227
        '
        Me.TextBox227.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox227.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox227.Location = New System.Drawing.Point(59, 445)
        Me.TextBox227.Name = "TextBox227"
        Me.TextBox227.Size = New System.Drawing.Size(22, 20)
        Me.TextBox227.TabIndex = 231
        '
        'TextBox228
        '
        Me.TextBox228.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox228.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox228.Location = New System.Drawing.Point(87, 445)
        Me.TextBox228.Name = "TextBox228"
        Me.TextBox228.Size = New System.Drawing.Size(22, 20)
        Me.TextBox228.TabIndex = 232
        '
        'TextBox229
        '
        Me.TextBox229.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox229.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox229.Location = New System.Drawing.Point(115, 445)
        Me.TextBox229.Name = "TextBox229"
        Me.TextBox229.Size = New System.Drawing.Size(22, 20)
        Me.TextBox229.TabIndex = 233
        '
        'TextBox230
        '
        Me.TextBox230.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox230.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox230.Location = New System.Drawing.Point(143, 445)
        Me.TextBox230.Name = "TextBox230"
        Me.TextBox230.Size = New System.Drawing.Size(22, 20)
        Me.TextBox230.TabIndex = 234
        '
        'TextBox231
        '
        Me.TextBox231.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox231.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox231.Location = New System.Drawing.Point(171, 445)
        Me.TextBox231.Name = "TextBox231"
        Me.TextBox231.Size = New System.Drawing.Size(22, 20)
        Me.TextBox231.TabIndex = 235
        '
        'TextBox232
        '
        Me.TextBox232.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox232.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox232.Location = New System.Drawing.Point(199, 445)
        Me.TextBox232.Name = "TextBox232"
        Me.TextBox232.Size = New System.Drawing.Size(22, 20)
        Me.TextBox232.TabIndex = 236
        '
        'TextBox233
        '
        Me.TextBox233.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox233.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox233.Location = New System.Drawing.Point(227, 445)
        Me.TextBox233.Name = "TextBox233"
        Me.TextBox233.Size = New System.Drawing.Size(22, 20)
        Me.TextBox233.TabIndex = 237
        '
        'TextBox234
        '
        Me.TextBox234.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox234.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox234.Location = New System.Drawing.Point(255, 445)
        Me.TextBox234.Name = "TextBox234"
        Me.TextBox234.Size = New System.Drawing.Size(22, 20)
        Me.TextBox234.TabIndex = 238
        '
        'TextBox235
        '
        Me.TextBox235.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox235.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox235.Location = New System.Drawing.Point(283, 445)
        Me.TextBox235.Name = "TextBox235"
        Me.TextBox235.Size = New System.Drawing.Size(22, 20)
        Me.TextBox235.TabIndex = 239
        '
        'TextBox236
        '
        Me.TextBox236.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox236.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox236.Location = New System.Drawing.Point(311, 445)
        Me.TextBox236.Name = "TextBox236"
        Me.TextBox236.Size = New System.Drawing.Size(22, 20)
        Me.TextBox236.TabIndex = 240
        '
        'TextBox237
        '
        Me.TextBox237.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox237.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox237.Location = New System.Drawing.Point(339, 445)
        Me.TextBox237.Name = "TextBox237"
        Me.TextBox237.Size = New System.Drawing.Size(22, 20)
        Me.TextBox237.TabIndex = 241
        '
        'TextBox238
        '
        Me.TextBox238.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox238.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox238.Location = New System.Drawing.Point(367, 445)
        Me.TextBox238.Name = "TextBox238"
        Me.TextBox238.Size = New System.Drawing.Size(22, 20)
        Me.TextBox238.TabIndex = 242
        '
        'TextBox239
        '
        Me.TextBox239.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox239.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox239.Location = New System.Drawing.Point(3, 471)
        Me.TextBox239.Name = "TextBox239"
        Me.TextBox239.Size = New System.Drawing.Size(22, 20)
        Me.TextBox239.TabIndex = 243
        '
        'TextBox240
        '
        Me.TextBox240.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox240.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox240.Location = New System.Drawing.Point(31, 471)
        Me.TextBox240.Name = "TextBox240"
        Me.TextBox240.Size = New System.Drawing.Size(22, 20)
        Me.TextBox240.TabIndex = 244
        '
        'TextBox241
        '
        Me.TextBox241.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox241.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox241.Location = New System.Drawing.Point(59, 471)
        Me.TextBox241.Name = "TextBox241"
        Me.TextBox241.Size = New System.Drawing.Size(22, 20)
        Me.TextBox241.TabIndex = 245
        '
        'TextBox242
        '
        Me.TextBox242.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox242.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox242.Location = New System.Drawing.Point(87, 471)
        Me.TextBox242.Name = "TextBox242"
        Me.TextBox242.Size = New System.Drawing.Size(22, 20)
        Me.TextBox242.TabIndex = 246
        '
        'TextBox243
        '
        Me.TextBox243.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox243.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox243.Location = New System.Drawing.Point(115, 471)
        Me.TextBox243.Name = "TextBox243"
        Me.TextBox243.Size = New System.Drawing.Size(22, 20)
        Me.TextBox243.TabIndex = 247
        '
        'TextBox244
        '
        Me.TextBox244.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox244.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox244.Location = New System.Drawing.Point(143, 471)
        Me.TextBox244.Name = "TextBox244"
        Me.TextBox244.Size = New System.Drawing.Size(22, 20)
        Me.TextBox244.TabIndex = 248
        '
        'TextBox245
        '
        Me.TextBox245.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox245.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox245.Location = New System.Drawing.Point(171, 471)
        Me.TextBox245.Name = "TextBox245"
        Me.TextBox245.Size = New System.Drawing.Size(22, 20)
        Me.TextBox245.TabIndex = 249
        '
        'TextBox246
        '
        Me.TextBox246.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox246.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox246.Location = New System.Drawing.Point(199, 471)
        Me.TextBox246.Name = "TextBox246"
        Me.TextBox246.Size = New System.Drawing.Size(22, 20)
        Me.TextBox246.TabIndex = 250
        '
        'TextBox247
        '
        Me.TextBox247.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox247.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox247.Location = New System.Drawing.Point(227, 471)
        Me.TextBox247.Name = "TextBox247"
        Me.TextBox247.Size = New System.Drawing.Size(22, 20)
        Me.TextBox247.TabIndex = 251
        '
        'TextBox248
        '
        Me.TextBox248.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox248.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox248.Location = New System.Drawing.Point(255, 471)
        Me.TextBox248.Name = "TextBox248"
        Me.TextBox248.Size = New System.Drawing.Size(22, 20)
        Me.TextBox248.TabIndex = 252
        '
        'TextBox249
        '
        Me.TextBox249.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox249.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox249.Location = New System.Drawing.Point(283, 471)
        Me.TextBox249.Name = "TextBox249"
        Me.TextBox249.Size = New System.Drawing.Size(22, 20)
        Me.TextBox249.TabIndex = 253
        '
        'TextBox250
        '
        Me.TextBox250.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox250.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox250.Location = New System.Drawing.Point(311, 471)
        Me.TextBox250.Name = "TextBox250"
        Me.TextBox250.Size = New System.Drawing.Size(22, 20)
        Me.TextBox250.TabIndex = 254
        '
        'TextBox251
        '
        Me.TextBox251.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox251.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox251.Location = New System.Drawing.Point(339, 471)
        Me.TextBox251.Name = "TextBox251"
        Me.TextBox251.Size = New System.Drawing.Size(22, 20)
        Me.TextBox251.TabIndex = 255
        '
        'TextBox252
        '
        Me.TextBox252.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox252.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox252.Location = New System.Drawing.Point(367, 471)
        Me.TextBox252.Name = "TextBox252"
        Me.TextBox252.Size = New System.Drawing.Size(22, 20)
        Me.TextBox252.TabIndex = 256
        '
        'TextBox253
        '
        Me.TextBox253.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox253.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox253.Location = New System.Drawing.Point(3, 497)
        Me.TextBox253.Name = "TextBox253"
        Me.TextBox253.Size = New System.Drawing.Size(22, 20)
        Me.TextBox253.TabIndex = 257
        '
        'TextBox254
        '
        Me.TextBox254.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox254.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox254.Location = New System.Drawing.Point(31, 497)
        Me.TextBox254.Name = "TextBox254"
        Me.TextBox254.Size = New System.Drawing.Size(22, 20)
        Me.TextBox254.TabIndex = 258
        '
        'TextBox255
        '
        Me.TextBox255.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox255.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox255.Location = New System.Drawing.Point(59, 497)
        Me.TextBox255.Name = "TextBox255"
        Me.TextBox255.Size = New System.Drawing.Size(22, 20)
        Me.TextBox255.TabIndex = 259
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(6, 478)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(208, 26)
        Me.btnOK.TabIndex = 260
        Me.btnOK.Text = "&Auswahl übernehmen"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(6, 448)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(208, 20)
        Me.Text1.TabIndex = 30
        Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 510)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(208, 26)
        Me.Button2.TabIndex = 261
        Me.Button2.Text = "&Schließen"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cboFont
        '
        Me.cboFont.FormattingEnabled = True
        Me.cboFont.Location = New System.Drawing.Point(6, 29)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.Size = New System.Drawing.Size(208, 407)
        Me.cboFont.TabIndex = 262
        '
        'frmSonderzeichen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 544)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmSonderzeichen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sonderzeichen"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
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

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox92 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox93 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox95 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox96 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox97 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox99 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox107 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox108 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox109 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox111 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox113 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox114 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox115 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox116 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox117 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox118 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox119 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox120 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox121 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox122 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox123 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox124 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox125 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox126 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox127 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox128 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox129 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox130 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox131 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox132 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox133 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox134 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox135 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox136 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox137 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox138 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox139 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox140 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox141 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox142 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox143 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox144 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox145 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox146 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox147 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox148 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox149 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox150 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox151 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox152 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox153 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox154 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox155 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox156 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox157 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox158 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox159 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox160 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox161 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox162 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox163 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox164 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox165 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox166 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox167 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox168 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox169 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox170 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox171 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox172 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox173 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox174 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox175 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox176 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox177 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox178 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox179 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox180 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox181 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox182 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox183 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox184 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox185 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox186 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox187 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox188 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox189 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox190 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox191 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox192 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox193 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox194 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox195 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox196 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox197 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox198 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox199 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox200 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox201 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox202 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox203 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox204 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox205 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox206 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox207 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox208 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox209 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox210 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox211 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox212 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox213 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox214 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox215 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox216 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox217 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox218 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox219 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox220 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox221 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox222 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox223 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox224 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox225 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox226 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox227 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox228 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox229 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox230 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox231 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox232 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox233 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox234 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox235 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox236 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox237 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox238 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox239 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox240 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox241 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox242 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox243 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox244 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox245 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox246 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox247 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox248 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox249 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox250 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox251 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox252 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox253 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox254 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox255 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cboFont As System.Windows.Forms.ListBox
End Class
