<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlleDokumente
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
        Me.lblPfadDoks = New System.Windows.Forms.Label()
        Me.tabDoks = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.List1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnOeffnen = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.tabDoks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPfadDoks
        '
        Me.lblPfadDoks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPfadDoks.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblPfadDoks.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblPfadDoks.Location = New System.Drawing.Point(12, 9)
        Me.lblPfadDoks.Name = "lblPfadDoks"
        Me.lblPfadDoks.Size = New System.Drawing.Size(760, 22)
        Me.lblPfadDoks.TabIndex = 0
        Me.lblPfadDoks.Text = "Liste aller Dokumente"
        '
        'tabDoks
        '
        Me.tabDoks.AllowEditing = False
        Me.tabDoks.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.tabDoks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabDoks.ColumnInfo = "6,0,0,0,0,85,Columns:"
        Me.tabDoks.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tabDoks.Location = New System.Drawing.Point(12, 36)
        Me.tabDoks.Name = "tabDoks"
        Me.tabDoks.Rows.DefaultSize = 18
        Me.tabDoks.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.tabDoks.Size = New System.Drawing.Size(760, 380)
        Me.tabDoks.TabIndex = 1
        '
        'List1
        '
        Me.List1.AllowEditing = False
        Me.List1.ColumnInfo = "33,1,0,0,0,85,Columns:"
        Me.List1.Location = New System.Drawing.Point(12, 428)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(40, 20)
        Me.List1.TabIndex = 5
        Me.List1.Visible = False
        '
        'btnOeffnen
        '
        Me.btnOeffnen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOeffnen.Location = New System.Drawing.Point(12, 426)
        Me.btnOeffnen.Name = "btnOeffnen"
        Me.btnOeffnen.Size = New System.Drawing.Size(150, 25)
        Me.btnOeffnen.TabIndex = 2
        Me.btnOeffnen.Text = "Dokument öffnen"
        '
        'btnDel
        '
        Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDel.Location = New System.Drawing.Point(172, 426)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(210, 25)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "Dokument aus Datensatz entfernen"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(662, 426)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 25)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Schließen"
        '
        'frmAlleDokumente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.lblPfadDoks)
        Me.Controls.Add(Me.tabDoks)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.btnOeffnen)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnClose)
        Me.MinimizeBox = False
        Me.Name = "frmAlleDokumente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dokumente oder Einträge von fehlenden Dokumenten löschen"
        CType(Me.tabDoks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.List1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPfadDoks As System.Windows.Forms.Label
    Friend WithEvents tabDoks As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents List1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnOeffnen As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

End Class
