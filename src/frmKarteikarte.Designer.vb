<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKarteikarte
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
        Me.components = New System.ComponentModel.Container()
        Me.tlsKarte = New System.Windows.Forms.ToolStrip()
        Me.btnDrucken = New System.Windows.Forms.ToolStripButton()
        Me.btnSchliessen = New System.Windows.Forms.ToolStripButton()
        Me.ppcKarte = New System.Windows.Forms.PrintPreviewControl()
        Me.docKarte = New System.Drawing.Printing.PrintDocument()
        Me.dlgDrucker = New System.Windows.Forms.PrintDialog()
        Me.tlsKarte.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlsKarte
        '
        Me.tlsKarte.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlsKarte.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDrucken, Me.btnSchliessen})
        Me.tlsKarte.Location = New System.Drawing.Point(0, 0)
        Me.tlsKarte.Name = "tlsKarte"
        Me.tlsKarte.Size = New System.Drawing.Size(500, 25)
        Me.tlsKarte.TabIndex = 0
        '
        'btnDrucken
        '
        Me.btnDrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(64, 22)
        Me.btnDrucken.Text = "&Drucken..."
        Me.btnDrucken.ToolTipText = "Karteikarte drucken"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(60, 22)
        Me.btnSchliessen.Text = "&Schließen"
        '
        'ppcKarte
        '
        Me.ppcKarte.AutoZoom = True
        Me.ppcKarte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppcKarte.Location = New System.Drawing.Point(0, 25)
        Me.ppcKarte.Name = "ppcKarte"
        Me.ppcKarte.Size = New System.Drawing.Size(500, 675)
        Me.ppcKarte.TabIndex = 1
        '
        'docKarte
        '
        Me.docKarte.DocumentName = "Karteikarte"
        '
        'dlgDrucker
        '
        Me.dlgDrucker.UseEXDialog = True
        '
        'frmKarteikarte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 700)
        Me.Controls.Add(Me.ppcKarte)
        Me.Controls.Add(Me.tlsKarte)
        Me.MinimizeBox = False
        Me.Name = "frmKarteikarte"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Karteikarte DIN A5"
        Me.tlsKarte.ResumeLayout(False)
        Me.tlsKarte.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlsKarte As System.Windows.Forms.ToolStrip
    Friend WithEvents btnDrucken As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSchliessen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ppcKarte As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents docKarte As System.Drawing.Printing.PrintDocument
    Friend WithEvents dlgDrucker As System.Windows.Forms.PrintDialog
End Class
