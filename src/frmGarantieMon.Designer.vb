<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGarantieMon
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
        Me.grdGarantie = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblAnzahl = New System.Windows.Forms.Label()
        Me.btnDrucken = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.grdGarantie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdGarantie
        '
        Me.grdGarantie.AllowEditing = False
        Me.grdGarantie.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.grdGarantie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdGarantie.ColumnInfo = "6,0,0,0,0,85,Columns:"
        Me.grdGarantie.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.grdGarantie.Location = New System.Drawing.Point(12, 12)
        Me.grdGarantie.Name = "grdGarantie"
        Me.grdGarantie.Rows.DefaultSize = 18
        Me.grdGarantie.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.grdGarantie.Size = New System.Drawing.Size(820, 400)
        Me.grdGarantie.TabIndex = 0
        '
        'lblAnzahl
        '
        Me.lblAnzahl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAnzahl.Location = New System.Drawing.Point(12, 427)
        Me.lblAnzahl.Name = "lblAnzahl"
        Me.lblAnzahl.Size = New System.Drawing.Size(300, 20)
        Me.lblAnzahl.TabIndex = 3
        Me.lblAnzahl.Text = "Datensätze mit Garantie:"
        '
        'btnDrucken
        '
        Me.btnDrucken.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDrucken.Location = New System.Drawing.Point(602, 422)
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(110, 25)
        Me.btnDrucken.TabIndex = 1
        Me.btnDrucken.Text = "Drucken"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(722, 422)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 25)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Schließen"
        '
        'frmGarantieMon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 459)
        Me.Controls.Add(Me.grdGarantie)
        Me.Controls.Add(Me.lblAnzahl)
        Me.Controls.Add(Me.btnDrucken)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmGarantieMon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Übersicht Garantie - Laufzeiten"
        CType(Me.grdGarantie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdGarantie As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblAnzahl As System.Windows.Forms.Label
    Friend WithEvents btnDrucken As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

End Class
