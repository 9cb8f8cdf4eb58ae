<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportOldVersion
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
        Me.txtQuelle = New System.Windows.Forms.TextBox
        Me.btnDatei = New System.Windows.Forms.Button
        Me.btnOrdner = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Wählen Sie die Datendatei (*.dat) der Vorgängerversion oder den Ordner mit ihren Datenbanken aus." & _
            " Fotos und Dokumente aus den Unterordnern Fotos und Dokumente werden mit kopiert."
        '
        'txtQuelle
        '
        Me.txtQuelle.Location = New System.Drawing.Point(15, 50)
        Me.txtQuelle.Name = "txtQuelle"
        Me.txtQuelle.Size = New System.Drawing.Size(517, 20)
        Me.txtQuelle.TabIndex = 1
        '
        'btnDatei
        '
        Me.btnDatei.Location = New System.Drawing.Point(15, 80)
        Me.btnDatei.Name = "btnDatei"
        Me.btnDatei.Size = New System.Drawing.Size(130, 27)
        Me.btnDatei.TabIndex = 2
        Me.btnDatei.Text = "&Datei wählen..."
        Me.btnDatei.UseVisualStyleBackColor = True
        '
        'btnOrdner
        '
        Me.btnOrdner.Location = New System.Drawing.Point(151, 80)
        Me.btnOrdner.Name = "btnOrdner"
        Me.btnOrdner.Size = New System.Drawing.Size(130, 27)
        Me.btnOrdner.TabIndex = 3
        Me.btnOrdner.Text = "&Ordner wählen..."
        Me.btnOrdner.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(287, 124)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(130, 29)
        Me.btnImport.TabIndex = 4
        Me.btnImport.Text = "&Importieren"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(423, 124)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(109, 29)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "&Schließen"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Daten Vorgängerversion (*.dat)|*.dat|Alle Datenbanken (*.dat;*.ivw;*.dvw)|*.dat;*.ivw;*.dvw"
        Me.OpenFileDialog1.Title = "Datendatei der Vorgängerversion auswählen"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Ordner mit den Daten der Vorgängerversion auswählen"
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'frmImportOldVersion
        '
        Me.AcceptButton = Me.btnImport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(546, 166)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtQuelle)
        Me.Controls.Add(Me.btnDatei)
        Me.Controls.Add(Me.btnOrdner)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportOldVersion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Daten aus Vorgängerversion importieren"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtQuelle As System.Windows.Forms.TextBox
    Friend WithEvents btnDatei As System.Windows.Forms.Button
    Friend WithEvents btnOrdner As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
