<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNeu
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lblMeldung = New System.Windows.Forms.Label()
        Me.lblBeschreibung = New System.Windows.Forms.Label()
        Me.txtBeschreibung = New System.Windows.Forms.TextBox()
        Me.lblKategorie = New System.Windows.Forms.Label()
        Me.cboKategorie = New System.Windows.Forms.ComboBox()
        Me.lblRaum = New System.Windows.Forms.Label()
        Me.cboRaum = New System.Windows.Forms.ComboBox()
        Me.lblHersteller = New System.Windows.Forms.Label()
        Me.txtHersteller = New System.Windows.Forms.TextBox()
        Me.lblOrt = New System.Windows.Forms.Label()
        Me.txtOrt = New System.Windows.Forms.TextBox()
        Me.lblStck = New System.Windows.Forms.Label()
        Me.nudStck = New System.Windows.Forms.NumericUpDown()
        Me.lblPreisJeStck = New System.Windows.Forms.Label()
        Me.nudPreisJeStck = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudStck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPreisJeStck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(264, 292)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'lblMeldung
        '
        Me.lblMeldung.Location = New System.Drawing.Point(12, 9)
        Me.lblMeldung.Name = "lblMeldung"
        Me.lblMeldung.Size = New System.Drawing.Size(398, 32)
        Me.lblMeldung.TabIndex = 15
        Me.lblMeldung.Text = "Geben Sie die Daten des neuen Datensatzes ein. Beschreibung, Kategorie und Raum müssen ausgefüllt sein."
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.Location = New System.Drawing.Point(12, 53)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.Size = New System.Drawing.Size(120, 20)
        Me.lblBeschreibung.TabIndex = 0
        Me.lblBeschreibung.Text = "Beschreibung"
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.Location = New System.Drawing.Point(140, 50)
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.Size = New System.Drawing.Size(270, 20)
        Me.txtBeschreibung.TabIndex = 1
        '
        'lblKategorie
        '
        Me.lblKategorie.Location = New System.Drawing.Point(12, 85)
        Me.lblKategorie.Name = "lblKategorie"
        Me.lblKategorie.Size = New System.Drawing.Size(120, 20)
        Me.lblKategorie.TabIndex = 2
        Me.lblKategorie.Text = "Kategorie"
        '
        'cboKategorie
        '
        Me.cboKategorie.Location = New System.Drawing.Point(140, 82)
        Me.cboKategorie.Name = "cboKategorie"
        Me.cboKategorie.Size = New System.Drawing.Size(270, 21)
        Me.cboKategorie.Sorted = True
        Me.cboKategorie.TabIndex = 3
        '
        'lblRaum
        '
        Me.lblRaum.Location = New System.Drawing.Point(12, 117)
        Me.lblRaum.Name = "lblRaum"
        Me.lblRaum.Size = New System.Drawing.Size(120, 20)
        Me.lblRaum.TabIndex = 4
        Me.lblRaum.Text = "Raum"
        '
        'cboRaum
        '
        Me.cboRaum.Location = New System.Drawing.Point(140, 114)
        Me.cboRaum.Name = "cboRaum"
        Me.cboRaum.Size = New System.Drawing.Size(270, 21)
        Me.cboRaum.Sorted = True
        Me.cboRaum.TabIndex = 5
        '
        'lblHersteller
        '
        Me.lblHersteller.Location = New System.Drawing.Point(12, 149)
        Me.lblHersteller.Name = "lblHersteller"
        Me.lblHersteller.Size = New System.Drawing.Size(120, 20)
        Me.lblHersteller.TabIndex = 6
        Me.lblHersteller.Text = "Hersteller"
        '
        'txtHersteller
        '
        Me.txtHersteller.Location = New System.Drawing.Point(140, 146)
        Me.txtHersteller.Name = "txtHersteller"
        Me.txtHersteller.Size = New System.Drawing.Size(270, 20)
        Me.txtHersteller.TabIndex = 7
        '
        'lblOrt
        '
        Me.lblOrt.Location = New System.Drawing.Point(12, 181)
        Me.lblOrt.Name = "lblOrt"
        Me.lblOrt.Size = New System.Drawing.Size(120, 20)
        Me.lblOrt.TabIndex = 8
        Me.lblOrt.Text = "Einkaufsort"
        '
        'txtOrt
        '
        Me.txtOrt.Location = New System.Drawing.Point(140, 178)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Size = New System.Drawing.Size(270, 20)
        Me.txtOrt.TabIndex = 9
        '
        'lblStck
        '
        Me.lblStck.Location = New System.Drawing.Point(12, 213)
        Me.lblStck.Name = "lblStck"
        Me.lblStck.Size = New System.Drawing.Size(120, 20)
        Me.lblStck.TabIndex = 10
        Me.lblStck.Text = "Stückzahl"
        '
        'nudStck
        '
        Me.nudStck.Location = New System.Drawing.Point(140, 210)
        Me.nudStck.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nudStck.Name = "nudStck"
        Me.nudStck.Size = New System.Drawing.Size(100, 20)
        Me.nudStck.TabIndex = 11
        Me.nudStck.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblPreisJeStck
        '
        Me.lblPreisJeStck.Location = New System.Drawing.Point(12, 245)
        Me.lblPreisJeStck.Name = "lblPreisJeStck"
        Me.lblPreisJeStck.Size = New System.Drawing.Size(120, 20)
        Me.lblPreisJeStck.TabIndex = 12
        Me.lblPreisJeStck.Text = "Preis je Stück"
        '
        'nudPreisJeStck
        '
        Me.nudPreisJeStck.DecimalPlaces = 2
        Me.nudPreisJeStck.Location = New System.Drawing.Point(140, 242)
        Me.nudPreisJeStck.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudPreisJeStck.Name = "nudPreisJeStck"
        Me.nudPreisJeStck.Size = New System.Drawing.Size(100, 20)
        Me.nudPreisJeStck.TabIndex = 13
        Me.nudPreisJeStck.ThousandsSeparator = True
        '
        'frmNeu
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(422, 333)
        Me.Controls.Add(Me.lblMeldung)
        Me.Controls.Add(Me.lblBeschreibung)
        Me.Controls.Add(Me.txtBeschreibung)
        Me.Controls.Add(Me.lblKategorie)
        Me.Controls.Add(Me.cboKategorie)
        Me.Controls.Add(Me.lblRaum)
        Me.Controls.Add(Me.cboRaum)
        Me.Controls.Add(Me.lblHersteller)
        Me.Controls.Add(Me.txtHersteller)
        Me.Controls.Add(Me.lblOrt)
        Me.Controls.Add(Me.txtOrt)
        Me.Controls.Add(Me.lblStck)
        Me.Controls.Add(Me.nudStck)
        Me.Controls.Add(Me.lblPreisJeStck)
        Me.Controls.Add(Me.nudPreisJeStck)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNeu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Neuer Datensatz"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nudStck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPreisJeStck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblMeldung As System.Windows.Forms.Label
    Friend WithEvents lblBeschreibung As System.Windows.Forms.Label
    Friend WithEvents txtBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents lblKategorie As System.Windows.Forms.Label
    Friend WithEvents cboKategorie As System.Windows.Forms.ComboBox
    Friend WithEvents lblRaum As System.Windows.Forms.Label
    Friend WithEvents cboRaum As System.Windows.Forms.ComboBox
    Friend WithEvents lblHersteller As System.Windows.Forms.Label
    Friend WithEvents txtHersteller As System.Windows.Forms.TextBox
    Friend WithEvents lblOrt As System.Windows.Forms.Label
    Friend WithEvents txtOrt As System.Windows.Forms.TextBox
    Friend WithEvents lblStck As System.Windows.Forms.Label
    Friend WithEvents nudStck As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPreisJeStck As System.Windows.Forms.Label
    Friend WithEvents nudPreisJeStck As System.Windows.Forms.NumericUpDown

End Class
