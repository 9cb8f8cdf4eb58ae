<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnlegen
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
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.grpArt = New System.Windows.Forms.GroupBox
        Me.optHausrat = New System.Windows.Forms.RadioButton
        Me.optDvw = New System.Windows.Forms.RadioButton
        Me.btnAnlegen = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.grpArt.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(12, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(150, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name der neuen Datenbank:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(15, 34)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(357, 20)
        Me.txtName.TabIndex = 1
        '
        'grpArt
        '
        Me.grpArt.Controls.Add(Me.optHausrat)
        Me.grpArt.Controls.Add(Me.optDvw)
        Me.grpArt.Location = New System.Drawing.Point(15, 66)
        Me.grpArt.Name = "grpArt"
        Me.grpArt.Size = New System.Drawing.Size(357, 72)
        Me.grpArt.TabIndex = 2
        Me.grpArt.TabStop = False
        Me.grpArt.Text = "Art der Datenbank"
        '
        'optHausrat
        '
        Me.optHausrat.AutoSize = True
        Me.optHausrat.Checked = True
        Me.optHausrat.Location = New System.Drawing.Point(12, 20)
        Me.optHausrat.Name = "optHausrat"
        Me.optHausrat.Size = New System.Drawing.Size(220, 17)
        Me.optHausrat.TabIndex = 0
        Me.optHausrat.TabStop = True
        Me.optHausrat.Text = "Hausratverwaltung  (*.ivw)"
        Me.optHausrat.UseVisualStyleBackColor = True
        '
        'optDvw
        '
        Me.optDvw.AutoSize = True
        Me.optDvw.Location = New System.Drawing.Point(12, 44)
        Me.optDvw.Name = "optDvw"
        Me.optDvw.Size = New System.Drawing.Size(300, 17)
        Me.optDvw.TabIndex = 1
        Me.optDvw.Text = "Einfache Liste ohne Schätzwerte und Dokumente  (*.dvw)"
        Me.optDvw.UseVisualStyleBackColor = True
        '
        'btnAnlegen
        '
        Me.btnAnlegen.Location = New System.Drawing.Point(252, 152)
        Me.btnAnlegen.Name = "btnAnlegen"
        Me.btnAnlegen.Size = New System.Drawing.Size(120, 29)
        Me.btnAnlegen.TabIndex = 3
        Me.btnAnlegen.Text = "&Anlegen"
        Me.btnAnlegen.UseVisualStyleBackColor = True
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbrechen.Location = New System.Drawing.Point(15, 152)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(120, 29)
        Me.btnAbbrechen.TabIndex = 4
        Me.btnAbbrechen.Text = "A&bbrechen"
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'frmAnlegen
        '
        Me.AcceptButton = Me.btnAnlegen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(386, 196)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.grpArt)
        Me.Controls.Add(Me.btnAnlegen)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAnlegen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Neue Datenbank anlegen"
        Me.grpArt.ResumeLayout(False)
        Me.grpArt.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents grpArt As System.Windows.Forms.GroupBox
    Friend WithEvents optHausrat As System.Windows.Forms.RadioButton
    Friend WithEvents optDvw As System.Windows.Forms.RadioButton
    Friend WithEvents btnAnlegen As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
End Class
