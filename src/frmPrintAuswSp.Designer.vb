<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintAuswSp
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
        Me.lblSpalten = New System.Windows.Forms.Label()
        Me.clbSpalten = New System.Windows.Forms.CheckedListBox()
        Me.grpZeilen = New System.Windows.Forms.GroupBox()
        Me.optAlle = New System.Windows.Forms.RadioButton()
        Me.optMarkiert = New System.Windows.Forms.RadioButton()
        Me.btnDrucken = New System.Windows.Forms.Button()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.grdDruck = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.grpZeilen.SuspendLayout()
        CType(Me.grdDruck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSpalten
        '
        Me.lblSpalten.AutoSize = True
        Me.lblSpalten.Location = New System.Drawing.Point(12, 9)
        Me.lblSpalten.Name = "lblSpalten"
        Me.lblSpalten.Size = New System.Drawing.Size(142, 13)
        Me.lblSpalten.TabIndex = 4
        Me.lblSpalten.Text = "Spalten, die gedruckt werden:"
        '
        'clbSpalten
        '
        Me.clbSpalten.CheckOnClick = True
        Me.clbSpalten.FormattingEnabled = True
        Me.clbSpalten.Location = New System.Drawing.Point(12, 28)
        Me.clbSpalten.Name = "clbSpalten"
        Me.clbSpalten.Size = New System.Drawing.Size(230, 379)
        Me.clbSpalten.TabIndex = 0
        '
        'grpZeilen
        '
        Me.grpZeilen.Controls.Add(Me.optMarkiert)
        Me.grpZeilen.Controls.Add(Me.optAlle)
        Me.grpZeilen.Location = New System.Drawing.Point(258, 28)
        Me.grpZeilen.Name = "grpZeilen"
        Me.grpZeilen.Size = New System.Drawing.Size(230, 75)
        Me.grpZeilen.TabIndex = 1
        Me.grpZeilen.TabStop = False
        Me.grpZeilen.Text = "Zeilen"
        '
        'optAlle
        '
        Me.optAlle.AutoSize = True
        Me.optAlle.Checked = True
        Me.optAlle.Location = New System.Drawing.Point(12, 20)
        Me.optAlle.Name = "optAlle"
        Me.optAlle.Size = New System.Drawing.Size(146, 17)
        Me.optAlle.TabIndex = 0
        Me.optAlle.TabStop = True
        Me.optAlle.Text = "Alle angezeigten Zeilen"
        Me.optAlle.UseVisualStyleBackColor = True
        '
        'optMarkiert
        '
        Me.optMarkiert.AutoSize = True
        Me.optMarkiert.Location = New System.Drawing.Point(12, 45)
        Me.optMarkiert.Name = "optMarkiert"
        Me.optMarkiert.Size = New System.Drawing.Size(135, 17)
        Me.optMarkiert.TabIndex = 1
        Me.optMarkiert.Text = "Nur markierte Zeilen"
        Me.optMarkiert.UseVisualStyleBackColor = True
        '
        'btnDrucken
        '
        Me.btnDrucken.Location = New System.Drawing.Point(322, 382)
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(80, 25)
        Me.btnDrucken.TabIndex = 2
        Me.btnDrucken.Text = "&Drucken"
        Me.btnDrucken.UseVisualStyleBackColor = True
        '
        'btnSchliessen
        '
        Me.btnSchliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSchliessen.Location = New System.Drawing.Point(408, 382)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(80, 25)
        Me.btnSchliessen.TabIndex = 3
        Me.btnSchliessen.Text = "&Schließen"
        Me.btnSchliessen.UseVisualStyleBackColor = True
        '
        'grdDruck
        '
        Me.grdDruck.Location = New System.Drawing.Point(258, 120)
        Me.grdDruck.Name = "grdDruck"
        Me.grdDruck.Size = New System.Drawing.Size(30, 20)
        Me.grdDruck.TabIndex = 5
        Me.grdDruck.Visible = False
        '
        'frmPrintAuswSp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnSchliessen
        Me.ClientSize = New System.Drawing.Size(500, 420)
        Me.Controls.Add(Me.grdDruck)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnDrucken)
        Me.Controls.Add(Me.grpZeilen)
        Me.Controls.Add(Me.clbSpalten)
        Me.Controls.Add(Me.lblSpalten)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintAuswSp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Drucken mit Auswahl Zeilen + Spalten"
        Me.grpZeilen.ResumeLayout(False)
        Me.grpZeilen.PerformLayout()
        CType(Me.grdDruck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSpalten As System.Windows.Forms.Label
    Friend WithEvents clbSpalten As System.Windows.Forms.CheckedListBox
    Friend WithEvents grpZeilen As System.Windows.Forms.GroupBox
    Friend WithEvents optAlle As System.Windows.Forms.RadioButton
    Friend WithEvents optMarkiert As System.Windows.Forms.RadioButton
    Friend WithEvents btnDrucken As System.Windows.Forms.Button
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    Friend WithEvents grdDruck As C1.Win.C1FlexGrid.C1FlexGrid
End Class
