<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDelDokumente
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
        Me.lblInfo = New System.Windows.Forms.Label
        Me.lstDateien = New System.Windows.Forms.CheckedListBox
        Me.btnDelAuswahl = New System.Windows.Forms.Button
        Me.btnDelAlle = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.List1 = New C1.Win.C1FlexGrid.C1FlexGrid
        CType(Me.List1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 9)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(400, 32)
        Me.lblInfo.TabIndex = 0
        '
        'lstDateien
        '
        Me.lstDateien.CheckOnClick = True
        Me.lstDateien.FormattingEnabled = True
        Me.lstDateien.Location = New System.Drawing.Point(15, 44)
        Me.lstDateien.Name = "lstDateien"
        Me.lstDateien.Size = New System.Drawing.Size(397, 214)
        Me.lstDateien.TabIndex = 1
        '
        'btnDelAuswahl
        '
        Me.btnDelAuswahl.Location = New System.Drawing.Point(15, 270)
        Me.btnDelAuswahl.Name = "btnDelAuswahl"
        Me.btnDelAuswahl.Size = New System.Drawing.Size(130, 29)
        Me.btnDelAuswahl.TabIndex = 2
        Me.btnDelAuswahl.Text = "&Ausgewählte löschen"
        Me.btnDelAuswahl.UseVisualStyleBackColor = True
        '
        'btnDelAlle
        '
        Me.btnDelAlle.Location = New System.Drawing.Point(151, 270)
        Me.btnDelAlle.Name = "btnDelAlle"
        Me.btnDelAlle.Size = New System.Drawing.Size(130, 29)
        Me.btnDelAlle.TabIndex = 3
        Me.btnDelAlle.Text = "A&lle Dokumente löschen"
        Me.btnDelAlle.UseVisualStyleBackColor = True
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbrechen.Location = New System.Drawing.Point(292, 270)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(120, 29)
        Me.btnAbbrechen.TabIndex = 4
        Me.btnAbbrechen.Text = "&Nichts löschen"
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'List1
        '
        Me.List1.Location = New System.Drawing.Point(0, 0)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(10, 10)
        Me.List1.TabIndex = 5
        Me.List1.Visible = False
        '
        'frmDelDokumente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(426, 312)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lstDateien)
        Me.Controls.Add(Me.btnDelAuswahl)
        Me.Controls.Add(Me.btnDelAlle)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.List1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDelDokumente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dokumente der Datenbank löschen"
        CType(Me.List1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lstDateien As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnDelAuswahl As System.Windows.Forms.Button
    Friend WithEvents btnDelAlle As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents List1 As C1.Win.C1FlexGrid.C1FlexGrid
End Class
