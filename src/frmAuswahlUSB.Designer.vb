<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAuswahlUSB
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.lblMeldungCopy = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(292, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " Wählen Sie den USB-Stick aus"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 36)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(292, 95)
        Me.ListBox1.TabIndex = 1
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(316, 36)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(350, 27)
        Me.Command2.TabIndex = 2
        Me.Command2.Text = "Liste USB - Laufwerke aktualisieren"
        Me.Command2.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnCopy.Enabled = False
        Me.btnCopy.Location = New System.Drawing.Point(316, 69)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(350, 27)
        Me.btnCopy.TabIndex = 3
        Me.btnCopy.Text = "Hausratverwaltung auf USB-Stick &kopieren"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command3.Location = New System.Drawing.Point(565, 200)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(101, 29)
        Me.Command3.TabIndex = 4
        Me.Command3.Text = "&Schließen"
        Me.Command3.UseVisualStyleBackColor = True
        '
        'lblMeldungCopy
        '
        Me.lblMeldungCopy.AutoSize = True
        Me.lblMeldungCopy.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeldungCopy.ForeColor = System.Drawing.Color.Red
        Me.lblMeldungCopy.Location = New System.Drawing.Point(12, 150)
        Me.lblMeldungCopy.Name = "lblMeldungCopy"
        Me.lblMeldungCopy.Size = New System.Drawing.Size(460, 26)
        Me.lblMeldungCopy.TabIndex = 5
        Me.lblMeldungCopy.Text = "Bitte warten... Die Dateien werden kopiert...."
        Me.lblMeldungCopy.Visible = False
        '
        'frmAuswahlUSB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Command3
        Me.ClientSize = New System.Drawing.Size(680, 242)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.lblMeldungCopy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAuswahlUSB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hausratverwaltung auf USB-Stick kopieren   (Programm und Daten)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents lblMeldungCopy As System.Windows.Forms.Label
End Class
