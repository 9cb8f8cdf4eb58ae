<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHilfeBasis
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
        Me.txtHilfe = New System.Windows.Forms.TextBox()
        Me.pnlUnten = New System.Windows.Forms.Panel()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.pnlUnten.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtHilfe
        '
        Me.txtHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.txtHilfe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHilfe.Location = New System.Drawing.Point(0, 0)
        Me.txtHilfe.Multiline = True
        Me.txtHilfe.Name = "txtHilfe"
        Me.txtHilfe.ReadOnly = True
        Me.txtHilfe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHilfe.Size = New System.Drawing.Size(584, 421)
        Me.txtHilfe.TabIndex = 1
        Me.txtHilfe.TabStop = False
        '
        'pnlUnten
        '
        Me.pnlUnten.Controls.Add(Me.btnSchliessen)
        Me.pnlUnten.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUnten.Location = New System.Drawing.Point(0, 421)
        Me.pnlUnten.Name = "pnlUnten"
        Me.pnlUnten.Size = New System.Drawing.Size(584, 40)
        Me.pnlUnten.TabIndex = 0
        '
        'btnSchliessen
        '
        Me.btnSchliessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSchliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSchliessen.Location = New System.Drawing.Point(487, 8)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(85, 25)
        Me.btnSchliessen.TabIndex = 0
        Me.btnSchliessen.Text = "&Schließen"
        Me.btnSchliessen.UseVisualStyleBackColor = True
        '
        'frmHilfeBasis
        '
        Me.AcceptButton = Me.btnSchliessen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnSchliessen
        Me.ClientSize = New System.Drawing.Size(584, 461)
        Me.Controls.Add(Me.txtHilfe)
        Me.Controls.Add(Me.pnlUnten)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHilfeBasis"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hilfe"
        Me.pnlUnten.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHilfe As System.Windows.Forms.TextBox
    Friend WithEvents pnlUnten As System.Windows.Forms.Panel
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
End Class
