<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSuchen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSuchen))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.grdTabelle = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnZellfarbe = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.btnAlle = New System.Windows.Forms.Button()
        Me.btnMarkieren = New System.Windows.Forms.Button()
        Me.txtSuche2 = New System.Windows.Forms.TextBox()
        Me.btnSuche2 = New System.Windows.Forms.Button()
        Me.txtSuche = New System.Windows.Forms.TextBox()
        Me.btnSuche = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grdTabelle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grdTabelle, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(931, 629)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'grdTabelle
        '
        Me.grdTabelle.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.grdTabelle.ColumnInfo = "10,1,0,0,0,85,Columns:"
        Me.TableLayoutPanel1.SetColumnSpan(Me.grdTabelle, 2)
        Me.grdTabelle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTabelle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTabelle.Location = New System.Drawing.Point(3, 103)
        Me.grdTabelle.Name = "grdTabelle"
        Me.grdTabelle.Rows.Count = 1
        Me.grdTabelle.Rows.DefaultSize = 17
        Me.grdTabelle.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        Me.grdTabelle.Size = New System.Drawing.Size(925, 473)
        Me.grdTabelle.StyleInfo = resources.GetString("grdTabelle.StyleInfo")
        Me.grdTabelle.TabIndex = 131
        '
        'Panel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.Controls.Add(Me.btnZellfarbe)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btn_Clear)
        Me.Panel1.Controls.Add(Me.lblCount)
        Me.Panel1.Controls.Add(Me.btnAlle)
        Me.Panel1.Controls.Add(Me.btnMarkieren)
        Me.Panel1.Controls.Add(Me.txtSuche2)
        Me.Panel1.Controls.Add(Me.btnSuche2)
        Me.Panel1.Controls.Add(Me.txtSuche)
        Me.Panel1.Controls.Add(Me.btnSuche)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel1, 2)
        Me.Panel1.Size = New System.Drawing.Size(931, 100)
        Me.Panel1.TabIndex = 179
        '
        'btnZellfarbe
        '
        Me.btnZellfarbe.Location = New System.Drawing.Point(586, 39)
        Me.btnZellfarbe.Name = "btnZellfarbe"
        Me.btnZellfarbe.Size = New System.Drawing.Size(333, 23)
        Me.btnZellfarbe.TabIndex = 182
        Me.btnZellfarbe.Text = "Zellfarbe mit Suchwörter farbig markieren"
        Me.btnZellfarbe.UseVisualStyleBackColor = True
        Me.btnZellfarbe.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(182, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 181
        Me.Label3.Text = "In gefilterten Daten suchen:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "Eingabe Suchwort / Filter:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(6, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(498, 21)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "Doppelklick auf Zeile öffnet den Datensatz"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Clear
        '
        Me.btn_Clear.Location = New System.Drawing.Point(586, 63)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(333, 23)
        Me.btn_Clear.TabIndex = 179
        Me.btn_Clear.Text = "Markierung zurücksetzen"
        Me.btn_Clear.UseVisualStyleBackColor = True
        Me.btn_Clear.Visible = False
        '
        'lblCount
        '
        Me.lblCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(583, 2)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(336, 14)
        Me.lblCount.TabIndex = 178
        Me.lblCount.Text = "0"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAlle
        '
        Me.btnAlle.Enabled = False
        Me.btnAlle.Location = New System.Drawing.Point(346, 18)
        Me.btnAlle.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.btnAlle.Name = "btnAlle"
        Me.btnAlle.Size = New System.Drawing.Size(158, 46)
        Me.btnAlle.TabIndex = 168
        Me.btnAlle.Text = "Alle Datensätze anzeigen"
        Me.btnAlle.UseVisualStyleBackColor = True
        '
        'btnMarkieren
        '
        Me.btnMarkieren.Location = New System.Drawing.Point(586, 16)
        Me.btnMarkieren.Name = "btnMarkieren"
        Me.btnMarkieren.Size = New System.Drawing.Size(333, 23)
        Me.btnMarkieren.TabIndex = 169
        Me.btnMarkieren.Text = "Schrift in Zellen mit Suchwörter farbig markieren"
        Me.btnMarkieren.UseVisualStyleBackColor = True
        Me.btnMarkieren.Visible = False
        '
        'txtSuche2
        '
        Me.txtSuche2.Enabled = False
        Me.txtSuche2.Location = New System.Drawing.Point(182, 19)
        Me.txtSuche2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtSuche2.Name = "txtSuche2"
        Me.txtSuche2.Size = New System.Drawing.Size(158, 20)
        Me.txtSuche2.TabIndex = 166
        '
        'btnSuche2
        '
        Me.btnSuche2.Enabled = False
        Me.btnSuche2.Location = New System.Drawing.Point(182, 41)
        Me.btnSuche2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.btnSuche2.Name = "btnSuche2"
        Me.btnSuche2.Size = New System.Drawing.Size(158, 23)
        Me.btnSuche2.TabIndex = 167
        Me.btnSuche2.Text = "Suchen"
        Me.btnSuche2.UseVisualStyleBackColor = True
        '
        'txtSuche
        '
        Me.txtSuche.Location = New System.Drawing.Point(7, 19)
        Me.txtSuche.Margin = New System.Windows.Forms.Padding(1)
        Me.txtSuche.Name = "txtSuche"
        Me.txtSuche.Size = New System.Drawing.Size(158, 20)
        Me.txtSuche.TabIndex = 164
        '
        'btnSuche
        '
        Me.btnSuche.Enabled = False
        Me.btnSuche.Location = New System.Drawing.Point(7, 41)
        Me.btnSuche.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.btnSuche.Name = "btnSuche"
        Me.btnSuche.Size = New System.Drawing.Size(158, 23)
        Me.btnSuche.TabIndex = 165
        Me.btnSuche.Text = "Suchen"
        Me.btnSuche.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 2)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.btnLoad)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Controls.Add(Me.cmdOk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 579)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(931, 50)
        Me.Panel2.TabIndex = 180
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(240, 26)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(173, 22)
        Me.Button5.TabIndex = 189
        Me.Button5.Text = "Spaltenhintergrund weiß"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(3, 26)
        Me.btnLoad.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(231, 22)
        Me.btnLoad.TabIndex = 188
        Me.btnLoad.Text = "Einstellung Spalten laden"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(3, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(231, 22)
        Me.btnSave.TabIndex = 187
        Me.btnSave.Text = "Einstellung Spalten speichern"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(240, 2)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(173, 22)
        Me.Button4.TabIndex = 186
        Me.Button4.Text = "Spalte Anmerkung ein/aus"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(419, 26)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(153, 22)
        Me.Button3.TabIndex = 185
        Me.Button3.Text = "Auswahl Spalten"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(419, 2)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(153, 22)
        Me.Button2.TabIndex = 184
        Me.Button2.Text = "Alle Spalten anzeigen"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(578, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(221, 45)
        Me.btnPrint.TabIndex = 183
        Me.btnPrint.Text = "Drucken mit Auswahl Spalten"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.Image = CType(resources.GetObject("cmdOk.Image"), System.Drawing.Image)
        Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.Location = New System.Drawing.Point(805, 2)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(123, 45)
        Me.cmdOk.TabIndex = 170
        Me.cmdOk.Text = "&Schließen"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmSuchen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 629)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimumSize = New System.Drawing.Size(947, 665)
        Me.Name = "frmSuchen"
        Me.Text = "In allen Feldern suchen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.grdTabelle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grdTabelle As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSuche As System.Windows.Forms.Button
    Friend WithEvents txtSuche As System.Windows.Forms.TextBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents txtSuche2 As System.Windows.Forms.TextBox
    Friend WithEvents btnSuche2 As System.Windows.Forms.Button
    Friend WithEvents btnMarkieren As System.Windows.Forms.Button
    Friend WithEvents btnAlle As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnZellfarbe As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
