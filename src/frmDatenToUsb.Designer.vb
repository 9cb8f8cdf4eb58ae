<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatenToUsb
	Inherits System.Windows.Forms.Form
#Region "Windows Form-Designer generierter Code "
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
	End Sub
	'Das Formular überschreibt den Löschvorgang der Basisklasse und reinigt die Komponentenliste.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblMeldungCopy As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents btnPcToUsb As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents lblMeldung As System.Windows.Forms.Label
    Public WithEvents lblMb As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnUsbToPc As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblMeldungCopy = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Command3 = New System.Windows.Forms.Button
        Me.btnPcToUsb = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblMeldung = New System.Windows.Forms.Label
        Me.lblMb = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnUsbToPc = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblMeldungCopy
        '
        Me.lblMeldungCopy.AutoSize = True
        Me.lblMeldungCopy.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeldungCopy.ForeColor = System.Drawing.Color.Red
        Me.lblMeldungCopy.Location = New System.Drawing.Point(44, 403)
        Me.lblMeldungCopy.Name = "lblMeldungCopy"
        Me.lblMeldungCopy.Size = New System.Drawing.Size(689, 37)
        Me.lblMeldungCopy.TabIndex = 28
        Me.lblMeldungCopy.Text = "Bitte warten... Die Dateien werden kopiert...."
        Me.lblMeldungCopy.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 179)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(292, 95)
        Me.ListBox1.TabIndex = 27
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(675, 512)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(101, 29)
        Me.Command3.TabIndex = 25
        Me.Command3.Text = "&Schließen"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'btnPcToUsb
        '
        Me.btnPcToUsb.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnPcToUsb.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPcToUsb.Enabled = False
        Me.btnPcToUsb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPcToUsb.Location = New System.Drawing.Point(311, 247)
        Me.btnPcToUsb.Name = "btnPcToUsb"
        Me.btnPcToUsb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPcToUsb.Size = New System.Drawing.Size(349, 27)
        Me.btnPcToUsb.TabIndex = 23
        Me.btnPcToUsb.Text = "Daten Hausratverwaltung von PC  auf USB-Stick &kopieren"
        Me.btnPcToUsb.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(310, 179)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(350, 27)
        Me.Command2.TabIndex = 17
        Me.Command2.Text = "Liste USB - Laufwerke aktualisieren"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'lblMeldung
        '
        Me.lblMeldung.BackColor = System.Drawing.SystemColors.Control
        Me.lblMeldung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMeldung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMeldung.Location = New System.Drawing.Point(6, 126)
        Me.lblMeldung.Name = "lblMeldung"
        Me.lblMeldung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMeldung.Size = New System.Drawing.Size(613, 21)
        Me.lblMeldung.TabIndex = 20
        '
        'lblMb
        '
        Me.lblMb.BackColor = System.Drawing.SystemColors.Control
        Me.lblMb.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMb.Location = New System.Drawing.Point(10, 66)
        Me.lblMb.Name = "lblMb"
        Me.lblMb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMb.Size = New System.Drawing.Size(464, 13)
        Me.lblMb.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(6, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(237, 24)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = " Wählen Sie den USB-Sick aus"
        '
        'btnUsbToPc
        '
        Me.btnUsbToPc.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnUsbToPc.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnUsbToPc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUsbToPc.Location = New System.Drawing.Point(311, 214)
        Me.btnUsbToPc.Name = "btnUsbToPc"
        Me.btnUsbToPc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUsbToPc.Size = New System.Drawing.Size(349, 27)
        Me.btnUsbToPc.TabIndex = 29
        Me.btnUsbToPc.Text = "Daten Hausratverwaltung von USB-Stick auf PC kopieren"
        Me.btnUsbToPc.UseVisualStyleBackColor = False
        '
        'frmDatenToUsb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 574)
        Me.Controls.Add(Me.btnUsbToPc)
        Me.Controls.Add(Me.lblMeldungCopy)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.btnPcToUsb)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.lblMeldung)
        Me.Controls.Add(Me.lblMb)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmDatenToUsb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Daten auf USB-Stick kopieren   (Nur Daten ohne Programmdateien)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
