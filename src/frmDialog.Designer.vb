<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.cboKategorie = New System.Windows.Forms.ComboBox
        Me.cboBeschreibung = New System.Windows.Forms.ComboBox
        Me.cboRaum = New System.Windows.Forms.ComboBox
        Me.lblKategorie = New System.Windows.Forms.Label
        Me.lblBeschreibung = New System.Windows.Forms.Label
        Me.lblRaum = New System.Windows.Forms.Label
        Me.DelKategorie = New System.Windows.Forms.Button
        Me.DelRaum = New System.Windows.Forms.Button
        Me.DelBeschreibung = New System.Windows.Forms.Button
        Me.lblMeldung = New System.Windows.Forms.Label
        Me.cboHersteller = New System.Windows.Forms.ComboBox
        Me.lblHersteller = New System.Windows.Forms.Label
        Me.lblOrt = New System.Windows.Forms.Label
        Me.cboOrt = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmdOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(342, 313)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdOK.Enabled = False
        Me.cmdOK.Location = New System.Drawing.Point(3, 3)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(67, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'cboKategorie
        '
        Me.cboKategorie.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboKategorie.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboKategorie.BackColor = System.Drawing.SystemColors.Window
        Me.cboKategorie.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKategorie.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKategorie.Location = New System.Drawing.Point(124, 126)
        Me.cboKategorie.Name = "cboKategorie"
        Me.cboKategorie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKategorie.Size = New System.Drawing.Size(223, 21)
        Me.cboKategorie.Sorted = True
        Me.cboKategorie.TabIndex = 9
        '
        'cboBeschreibung
        '
        Me.cboBeschreibung.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboBeschreibung.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboBeschreibung.BackColor = System.Drawing.SystemColors.Window
        Me.cboBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBeschreibung.Location = New System.Drawing.Point(124, 90)
        Me.cboBeschreibung.Name = "cboBeschreibung"
        Me.cboBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBeschreibung.Size = New System.Drawing.Size(223, 21)
        Me.cboBeschreibung.Sorted = True
        Me.cboBeschreibung.TabIndex = 8
        '
        'cboRaum
        '
        Me.cboRaum.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboRaum.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboRaum.BackColor = System.Drawing.SystemColors.Window
        Me.cboRaum.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRaum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRaum.Location = New System.Drawing.Point(124, 162)
        Me.cboRaum.Name = "cboRaum"
        Me.cboRaum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRaum.Size = New System.Drawing.Size(223, 21)
        Me.cboRaum.Sorted = True
        Me.cboRaum.TabIndex = 10
        '
        'lblKategorie
        '
        Me.lblKategorie.BackColor = System.Drawing.SystemColors.Control
        Me.lblKategorie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKategorie.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKategorie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblKategorie.Location = New System.Drawing.Point(12, 126)
        Me.lblKategorie.Name = "lblKategorie"
        Me.lblKategorie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKategorie.Size = New System.Drawing.Size(104, 19)
        Me.lblKategorie.TabIndex = 12
        Me.lblKategorie.Text = " &Kategorie"
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.BackColor = System.Drawing.SystemColors.Control
        Me.lblBeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBeschreibung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblBeschreibung.Location = New System.Drawing.Point(12, 91)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBeschreibung.Size = New System.Drawing.Size(104, 19)
        Me.lblBeschreibung.TabIndex = 11
        Me.lblBeschreibung.Text = " &Beschreibung"
        '
        'lblRaum
        '
        Me.lblRaum.BackColor = System.Drawing.SystemColors.Control
        Me.lblRaum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRaum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRaum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblRaum.Location = New System.Drawing.Point(12, 162)
        Me.lblRaum.Name = "lblRaum"
        Me.lblRaum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRaum.Size = New System.Drawing.Size(104, 19)
        Me.lblRaum.TabIndex = 13
        Me.lblRaum.Text = " &Raum"
        '
        'DelKategorie
        '
        Me.DelKategorie.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.DelKategorie.BackgroundImage = CType(resources.GetObject("DelKategorie.BackgroundImage"), System.Drawing.Image)
        Me.DelKategorie.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelKategorie.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelKategorie.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.DelKategorie.Location = New System.Drawing.Point(380, 126)
        Me.DelKategorie.Name = "DelKategorie"
        Me.DelKategorie.Size = New System.Drawing.Size(22, 22)
        Me.DelKategorie.TabIndex = 29
        Me.DelKategorie.UseVisualStyleBackColor = False
        Me.DelKategorie.Visible = False
        '
        'DelRaum
        '
        Me.DelRaum.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.DelRaum.BackgroundImage = CType(resources.GetObject("DelRaum.BackgroundImage"), System.Drawing.Image)
        Me.DelRaum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelRaum.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelRaum.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.DelRaum.Location = New System.Drawing.Point(380, 162)
        Me.DelRaum.Name = "DelRaum"
        Me.DelRaum.Size = New System.Drawing.Size(22, 22)
        Me.DelRaum.TabIndex = 28
        Me.DelRaum.UseVisualStyleBackColor = False
        Me.DelRaum.Visible = False
        '
        'DelBeschreibung
        '
        Me.DelBeschreibung.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.DelBeschreibung.BackgroundImage = CType(resources.GetObject("DelBeschreibung.BackgroundImage"), System.Drawing.Image)
        Me.DelBeschreibung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelBeschreibung.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelBeschreibung.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.DelBeschreibung.Location = New System.Drawing.Point(380, 90)
        Me.DelBeschreibung.Name = "DelBeschreibung"
        Me.DelBeschreibung.Size = New System.Drawing.Size(22, 22)
        Me.DelBeschreibung.TabIndex = 27
        Me.DelBeschreibung.UseVisualStyleBackColor = False
        Me.DelBeschreibung.Visible = False
        '
        'lblMeldung
        '
        Me.lblMeldung.BackColor = System.Drawing.SystemColors.Control
        Me.lblMeldung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMeldung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMeldung.Location = New System.Drawing.Point(12, -1)
        Me.lblMeldung.Name = "lblMeldung"
        Me.lblMeldung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMeldung.Size = New System.Drawing.Size(405, 68)
        Me.lblMeldung.TabIndex = 30
        Me.lblMeldung.Text = "Geben Sie eine Beschreibung, eine Kategorie und einen Raum ein."
        '
        'cboHersteller
        '
        Me.cboHersteller.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboHersteller.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboHersteller.BackColor = System.Drawing.SystemColors.Window
        Me.cboHersteller.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboHersteller.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboHersteller.Items.AddRange(New Object() {"Berlin", "Düsseldorf", "Hamburg", "Köln", "München"})
        Me.cboHersteller.Location = New System.Drawing.Point(124, 199)
        Me.cboHersteller.Name = "cboHersteller"
        Me.cboHersteller.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboHersteller.Size = New System.Drawing.Size(223, 21)
        Me.cboHersteller.Sorted = True
        Me.cboHersteller.TabIndex = 32
        '
        'lblHersteller
        '
        Me.lblHersteller.BackColor = System.Drawing.SystemColors.Control
        Me.lblHersteller.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHersteller.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHersteller.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHersteller.Location = New System.Drawing.Point(14, 199)
        Me.lblHersteller.Name = "lblHersteller"
        Me.lblHersteller.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHersteller.Size = New System.Drawing.Size(104, 19)
        Me.lblHersteller.TabIndex = 31
        Me.lblHersteller.Text = " &Hersteller"
        '
        'lblOrt
        '
        Me.lblOrt.BackColor = System.Drawing.SystemColors.Control
        Me.lblOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOrt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOrt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOrt.Location = New System.Drawing.Point(14, 235)
        Me.lblOrt.Name = "lblOrt"
        Me.lblOrt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOrt.Size = New System.Drawing.Size(104, 19)
        Me.lblOrt.TabIndex = 33
        Me.lblOrt.Text = " &Einkaufs - Ort"
        '
        'cboOrt
        '
        Me.cboOrt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboOrt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboOrt.BackColor = System.Drawing.SystemColors.Window
        Me.cboOrt.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOrt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOrt.Items.AddRange(New Object() {"Berlin", "Düsseldorf", "Hamburg", "Köln", "München"})
        Me.cboOrt.Location = New System.Drawing.Point(124, 235)
        Me.cboOrt.Name = "cboOrt"
        Me.cboOrt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOrt.Size = New System.Drawing.Size(223, 21)
        Me.cboOrt.Sorted = True
        Me.cboOrt.TabIndex = 34
        '
        'frmDialog
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(500, 354)
        Me.Controls.Add(Me.cboHersteller)
        Me.Controls.Add(Me.lblHersteller)
        Me.Controls.Add(Me.lblOrt)
        Me.Controls.Add(Me.cboOrt)
        Me.Controls.Add(Me.lblMeldung)
        Me.Controls.Add(Me.DelKategorie)
        Me.Controls.Add(Me.DelRaum)
        Me.Controls.Add(Me.DelBeschreibung)
        Me.Controls.Add(Me.lblKategorie)
        Me.Controls.Add(Me.lblBeschreibung)
        Me.Controls.Add(Me.lblRaum)
        Me.Controls.Add(Me.cboKategorie)
        Me.Controls.Add(Me.cboBeschreibung)
        Me.Controls.Add(Me.cboRaum)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmDialog"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Public WithEvents cboKategorie As System.Windows.Forms.ComboBox
    Public WithEvents cboBeschreibung As System.Windows.Forms.ComboBox
    Public WithEvents cboRaum As System.Windows.Forms.ComboBox
    Public WithEvents lblKategorie As System.Windows.Forms.Label
    Public WithEvents lblBeschreibung As System.Windows.Forms.Label
    Public WithEvents lblRaum As System.Windows.Forms.Label
    Friend WithEvents DelKategorie As System.Windows.Forms.Button
    Friend WithEvents DelRaum As System.Windows.Forms.Button
    Friend WithEvents DelBeschreibung As System.Windows.Forms.Button
    Public WithEvents lblMeldung As System.Windows.Forms.Label
    Public WithEvents cboHersteller As System.Windows.Forms.ComboBox
    Public WithEvents lblHersteller As System.Windows.Forms.Label
    Public WithEvents lblOrt As System.Windows.Forms.Label
    Public WithEvents cboOrt As System.Windows.Forms.ComboBox

End Class
