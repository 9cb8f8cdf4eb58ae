<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDruckSeite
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
        Me.tlsSeite = New System.Windows.Forms.ToolStrip()
        Me.btnDrucken = New System.Windows.Forms.ToolStripButton()
        Me.btnSchliessen = New System.Windows.Forms.ToolStripButton()
        Me.tlsSeite.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlsSeite
        '
        Me.tlsSeite.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlsSeite.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDrucken, Me.btnSchliessen})
        Me.tlsSeite.Location = New System.Drawing.Point(0, 0)
        Me.tlsSeite.Name = "tlsSeite"
        Me.tlsSeite.Size = New System.Drawing.Size(595, 25)
        Me.tlsSeite.TabIndex = 0
        '
        'btnDrucken
        '
        Me.btnDrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(55, 22)
        Me.btnDrucken.Text = "&Drucken"
        Me.btnDrucken.ToolTipText = "Seite mit Vorschau drucken"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(60, 22)
        Me.btnSchliessen.Text = "&Schließen"
        '
        'frmDruckSeite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(595, 867)
        Me.DoubleBuffered = True
        Me.Controls.Add(Me.tlsSeite)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmDruckSeite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drucken Seite DIN A4"
        Me.tlsSeite.ResumeLayout(False)
        Me.tlsSeite.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlsSeite As System.Windows.Forms.ToolStrip
    Friend WithEvents btnDrucken As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSchliessen As System.Windows.Forms.ToolStripButton
End Class
