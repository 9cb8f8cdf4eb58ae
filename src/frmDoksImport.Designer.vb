<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoksImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDoksImport))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDok2 = New System.Windows.Forms.Button()
        Me.btnDok1 = New System.Windows.Forms.Button()
        Me.lblPfadDoks = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.filFiles = New System.Windows.Forms.ListBox()
        Me.List1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.imgBild = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnDelDok1 = New System.Windows.Forms.Button()
        Me.chkSearch = New System.Windows.Forms.CheckBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.23148!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.76852!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnDok2, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.btnDok1, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPfadDoks, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.filFiles, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.List1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.422492!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.76596!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(864, 624)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnDok2
        '
        Me.btnDok2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDok2.Enabled = False
        Me.btnDok2.Location = New System.Drawing.Point(651, 552)
        Me.btnDok2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDok2.Name = "btnDok2"
        Me.btnDok2.Size = New System.Drawing.Size(212, 28)
        Me.btnDok2.TabIndex = 175
        Me.btnDok2.Text = "Dokument  2  zuordnen"
        Me.btnDok2.UseVisualStyleBackColor = True
        '
        'btnDok1
        '
        Me.btnDok1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDok1.Enabled = False
        Me.btnDok1.Location = New System.Drawing.Point(651, 520)
        Me.btnDok1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDok1.Name = "btnDok1"
        Me.btnDok1.Size = New System.Drawing.Size(212, 30)
        Me.btnDok1.TabIndex = 168
        Me.btnDok1.Text = "Dokument  1  zuordnen"
        Me.btnDok1.UseVisualStyleBackColor = True
        '
        'lblPfadDoks
        '
        Me.lblPfadDoks.AutoSize = True
        Me.lblPfadDoks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPfadDoks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPfadDoks.Location = New System.Drawing.Point(3, 0)
        Me.lblPfadDoks.Name = "lblPfadDoks"
        Me.lblPfadDoks.Size = New System.Drawing.Size(644, 25)
        Me.lblPfadDoks.TabIndex = 171
        Me.lblPfadDoks.Text = "Alle Dokumente"
        Me.lblPfadDoks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(651, 488)
        Me.Button1.Margin = New System.Windows.Forms.Padding(1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(212, 30)
        Me.Button1.TabIndex = 172
        Me.Button1.Text = "Dokument anzeigen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'filFiles
        '
        Me.filFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.filFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.filFiles.FormattingEnabled = True
        Me.filFiles.Location = New System.Drawing.Point(3, 330)
        Me.filFiles.Name = "filFiles"
        Me.TableLayoutPanel1.SetRowSpan(Me.filFiles, 9)
        Me.filFiles.Size = New System.Drawing.Size(644, 290)
        Me.filFiles.TabIndex = 168
        '
        'List1
        '
        Me.List1.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.List1.AllowEditing = False
        Me.List1.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.List1.ColumnInfo = "10,1,0,0,0,85,Columns:0{Width:23;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.TableLayoutPanel1.SetColumnSpan(Me.List1, 2)
        Me.List1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List1.Location = New System.Drawing.Point(3, 28)
        Me.List1.Name = "List1"
        Me.List1.Rows.DefaultSize = 17
        Me.List1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.List1.Size = New System.Drawing.Size(858, 264)
        Me.List1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Picture1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(650, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(214, 25)
        Me.Panel1.TabIndex = 175
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(181, 3)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(21, 16)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture1.TabIndex = 173
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(653, 584)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(208, 37)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Schließen"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.imgBild)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(653, 298)
        Me.Panel2.Name = "Panel2"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel2, 6)
        Me.Panel2.Size = New System.Drawing.Size(208, 186)
        Me.Panel2.TabIndex = 174
        '
        'imgBild
        '
        Me.imgBild.Location = New System.Drawing.Point(30, 16)
        Me.imgBild.Name = "imgBild"
        Me.imgBild.Size = New System.Drawing.Size(144, 138)
        Me.imgBild.TabIndex = 172
        Me.imgBild.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.btnDelDok1)
        Me.Panel3.Controls.Add(Me.chkSearch)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 295)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(650, 32)
        Me.Panel3.TabIndex = 176
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(421, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(226, 28)
        Me.Button2.TabIndex = 176
        Me.Button2.Text = "Alten Eintrag Dokument 2 entfernen"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnDelDok1
        '
        Me.btnDelDok1.Location = New System.Drawing.Point(215, 1)
        Me.btnDelDok1.Name = "btnDelDok1"
        Me.btnDelDok1.Size = New System.Drawing.Size(200, 28)
        Me.btnDelDok1.TabIndex = 175
        Me.btnDelDok1.Text = "Alten Eintrag Dokument 1 entfernen"
        Me.btnDelDok1.UseVisualStyleBackColor = True
        '
        'chkSearch
        '
        Me.chkSearch.AutoSize = True
        Me.chkSearch.Checked = True
        Me.chkSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSearch.Location = New System.Drawing.Point(6, 8)
        Me.chkSearch.Name = "chkSearch"
        Me.chkSearch.Size = New System.Drawing.Size(188, 17)
        Me.chkSearch.TabIndex = 174
        Me.chkSearch.Text = "Nach Anfangsbuchstaben suchen"
        Me.chkSearch.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmDoksImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 624)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(880, 660)
        Me.Name = "frmDoksImport"
        Me.Text = "Vorhandene Dokumente einem Datensatz zuordnen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents List1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblPfadDoks As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents filFiles As System.Windows.Forms.ListBox
    Friend WithEvents btnDok1 As System.Windows.Forms.Button
    Friend WithEvents chkSearch As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents imgBild As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnDok2 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnDelDok1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
