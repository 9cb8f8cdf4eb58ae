<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTextverarbeitung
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNeu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOeffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDrucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSchliessen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSchrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinfuegen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTabelle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSonderzeichen = New System.Windows.Forms.ToolStripMenuItem()
        Me.rtbText = New System.Windows.Forms.RichTextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuFormat, Me.mnuEinfuegen})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNeu, Me.mnuOeffnen, Me.mnuSpeichern, Me.mnuDrucken, Me.mnuSchliessen})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Text = "&Datei"
        '
        'mnuNeu
        '
        Me.mnuNeu.Name = "mnuNeu"
        Me.mnuNeu.Text = "&Neu"
        '
        'mnuOeffnen
        '
        Me.mnuOeffnen.Name = "mnuOeffnen"
        Me.mnuOeffnen.Text = "Ö&ffnen..."
        '
        'mnuSpeichern
        '
        Me.mnuSpeichern.Name = "mnuSpeichern"
        Me.mnuSpeichern.Text = "&Speichern unter..."
        '
        'mnuDrucken
        '
        Me.mnuDrucken.Name = "mnuDrucken"
        Me.mnuDrucken.Text = "&Drucken (Vorschau)..."
        '
        'mnuSchliessen
        '
        Me.mnuSchliessen.Name = "mnuSchliessen"
        Me.mnuSchliessen.Text = "S&chließen"
        '
        'mnuFormat
        '
        Me.mnuFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSchrift})
        Me.mnuFormat.Name = "mnuFormat"
        Me.mnuFormat.Text = "&Format"
        '
        'mnuSchrift
        '
        Me.mnuSchrift.Name = "mnuSchrift"
        Me.mnuSchrift.Text = "Schrift&art..."
        '
        'mnuEinfuegen
        '
        Me.mnuEinfuegen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTabelle, Me.mnuSonderzeichen})
        Me.mnuEinfuegen.Name = "mnuEinfuegen"
        Me.mnuEinfuegen.Text = "&Einfügen"
        '
        'mnuTabelle
        '
        Me.mnuTabelle.Name = "mnuTabelle"
        Me.mnuTabelle.Text = "&Tabelle einfügen..."
        '
        'mnuSonderzeichen
        '
        Me.mnuSonderzeichen.Name = "mnuSonderzeichen"
        Me.mnuSonderzeichen.Text = "&Sonderzeichen..."
        '
        'rtbText
        '
        Me.rtbText.AcceptsTab = True
        Me.rtbText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbText.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.rtbText.Location = New System.Drawing.Point(0, 24)
        Me.rtbText.Name = "rtbText"
        Me.rtbText.Size = New System.Drawing.Size(784, 537)
        Me.rtbText.TabIndex = 1
        Me.rtbText.Text = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "RTF-Dokument (*.rtf)|*.rtf|Textdatei (*.txt)|*.txt"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "RTF-Dokument (*.rtf)|*.rtf|Textdatei (*.txt)|*.txt"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'frmTextverarbeitung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.rtbText)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmTextverarbeitung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Textverarbeitung"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuDatei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNeu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOeffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSchliessen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFormat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSchrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEinfuegen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTabelle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSonderzeichen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtbText As System.Windows.Forms.RichTextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
