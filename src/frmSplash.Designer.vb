<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents lblAnlegen As System.Windows.Forms.PictureBox
    Public WithEvents lblDelete As System.Windows.Forms.PictureBox
    Public WithEvents lblUmbenennen As System.Windows.Forms.PictureBox
    Public WithEvents lblStart As System.Windows.Forms.PictureBox
    Public WithEvents chkAnzeigeStart As System.Windows.Forms.CheckBox
    Public WithEvents lblVersion As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblAnlegen = New System.Windows.Forms.PictureBox()
        Me.lblDelete = New System.Windows.Forms.PictureBox()
        Me.lblUmbenennen = New System.Windows.Forms.PictureBox()
        Me.lblStart = New System.Windows.Forms.PictureBox()
        Me.chkAnzeigeStart = New System.Windows.Forms.CheckBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.filFiles = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuAdress = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdrToUsb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDatenToUSB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyUsbToPc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDbReset = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDbPfad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImpDaten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tlbUsb = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbPcToUsb = New System.Windows.Forms.ToolStripButton()
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbUsbToPc = New System.Windows.Forms.ToolStripButton()
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEnd = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.lblAnlegen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUmbenennen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAnlegen
        '
        Me.lblAnlegen.BackColor = System.Drawing.SystemColors.Window
        Me.lblAnlegen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAnlegen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAnlegen.Image = CType(resources.GetObject("lblAnlegen.Image"), System.Drawing.Image)
        Me.lblAnlegen.Location = New System.Drawing.Point(536, 230)
        Me.lblAnlegen.Name = "lblAnlegen"
        Me.lblAnlegen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnlegen.Size = New System.Drawing.Size(174, 32)
        Me.lblAnlegen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.lblAnlegen.TabIndex = 8
        Me.lblAnlegen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblAnlegen, "Neue Datenbank anlegen")
        '
        'lblDelete
        '
        Me.lblDelete.BackColor = System.Drawing.SystemColors.Window
        Me.lblDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDelete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDelete.Image = CType(resources.GetObject("lblDelete.Image"), System.Drawing.Image)
        Me.lblDelete.Location = New System.Drawing.Point(536, 282)
        Me.lblDelete.Name = "lblDelete"
        Me.lblDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDelete.Size = New System.Drawing.Size(174, 32)
        Me.lblDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.lblDelete.TabIndex = 7
        Me.lblDelete.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblDelete, " Datenbank löschen")
        '
        'lblUmbenennen
        '
        Me.lblUmbenennen.BackColor = System.Drawing.SystemColors.Window
        Me.lblUmbenennen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblUmbenennen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUmbenennen.Image = CType(resources.GetObject("lblUmbenennen.Image"), System.Drawing.Image)
        Me.lblUmbenennen.Location = New System.Drawing.Point(536, 334)
        Me.lblUmbenennen.Name = "lblUmbenennen"
        Me.lblUmbenennen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUmbenennen.Size = New System.Drawing.Size(174, 32)
        Me.lblUmbenennen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.lblUmbenennen.TabIndex = 6
        Me.lblUmbenennen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblUmbenennen, " Datenbank umbenennen")
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.SystemColors.Window
        Me.lblStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStart.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStart.Image = CType(resources.GetObject("lblStart.Image"), System.Drawing.Image)
        Me.lblStart.Location = New System.Drawing.Point(536, 400)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStart.Size = New System.Drawing.Size(174, 32)
        Me.lblStart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.lblStart.TabIndex = 5
        Me.lblStart.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lblStart, "Hausratverwaltung starten")
        '
        'chkAnzeigeStart
        '
        Me.chkAnzeigeStart.BackColor = System.Drawing.Color.White
        Me.chkAnzeigeStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAnzeigeStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAnzeigeStart.Location = New System.Drawing.Point(12, 422)
        Me.chkAnzeigeStart.Name = "chkAnzeigeStart"
        Me.chkAnzeigeStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAnzeigeStart.Size = New System.Drawing.Size(237, 25)
        Me.chkAnzeigeStart.TabIndex = 1
        Me.chkAnzeigeStart.Text = "Dieses Fenster nicht mehr anzeigenn."
        Me.chkAnzeigeStart.UseVisualStyleBackColor = False
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblVersion.Location = New System.Drawing.Point(608, 63)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(135, 29)
        Me.lblVersion.TabIndex = 4
        Me.lblVersion.Text = "Version 10"
        '
        'filFiles
        '
        Me.filFiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.filFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.filFiles.FormattingEnabled = True
        Me.filFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.filFiles.Location = New System.Drawing.Point(260, 230)
        Me.filFiles.Name = "filFiles"
        Me.filFiles.Size = New System.Drawing.Size(221, 134)
        Me.filFiles.TabIndex = 53
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdress, Me.mnuImpDaten})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(743, 24)
        Me.MenuStrip1.TabIndex = 54
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuAdress
        '
        Me.mnuAdress.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdrToUsb, Me.mnuDatenToUSB, Me.mnuCopyUsbToPc, Me.mnuDB})
        Me.mnuAdress.ForeColor = System.Drawing.Color.Black
        Me.mnuAdress.Name = "mnuAdress"
        Me.mnuAdress.Size = New System.Drawing.Size(119, 20)
        Me.mnuAdress.Text = "Hausratverwaltung"
        '
        'mnuAdrToUsb
        '
        Me.mnuAdrToUsb.Name = "mnuAdrToUsb"
        Me.mnuAdrToUsb.Size = New System.Drawing.Size(353, 22)
        Me.mnuAdrToUsb.Text = "Hausratverwaltung auf USB-Stick kopieren"
        Me.mnuAdrToUsb.Visible = False
        '
        'mnuDatenToUSB
        '
        Me.mnuDatenToUSB.Name = "mnuDatenToUSB"
        Me.mnuDatenToUSB.Size = New System.Drawing.Size(353, 22)
        Me.mnuDatenToUSB.Text = "Daten vom PC zum USB-Stick kopieren (nur Daten) "
        Me.mnuDatenToUSB.Visible = False
        '
        'mnuCopyUsbToPc
        '
        Me.mnuCopyUsbToPc.Name = "mnuCopyUsbToPc"
        Me.mnuCopyUsbToPc.Size = New System.Drawing.Size(353, 22)
        Me.mnuCopyUsbToPc.Text = "Daten vom USB-Stick zum PC kopieren (nur Daten) "
        Me.mnuCopyUsbToPc.Visible = False
        '
        'mnuDB
        '
        Me.mnuDB.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDbReset, Me.mnuDbPfad})
        Me.mnuDB.Name = "mnuDB"
        Me.mnuDB.Size = New System.Drawing.Size(353, 22)
        Me.mnuDB.Text = "Pfad Datenbanken anpassen  (Daten speichern unter)"
        Me.mnuDB.Visible = False
        '
        'mnuDbReset
        '
        Me.mnuDbReset.Name = "mnuDbReset"
        Me.mnuDbReset.Size = New System.Drawing.Size(380, 22)
        Me.mnuDbReset.Text = "Standardpfad (C:\Benutzer\Benutzername\Dokumente\...)"
        '
        'mnuDbPfad
        '
        Me.mnuDbPfad.Name = "mnuDbPfad"
        Me.mnuDbPfad.Size = New System.Drawing.Size(380, 22)
        Me.mnuDbPfad.Text = "Benutzerdefinierte Einstellung (Pfad Daten)"
        '
        'mnuImpDaten
        '
        Me.mnuImpDaten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuImport})
        Me.mnuImpDaten.ForeColor = System.Drawing.Color.Black
        Me.mnuImpDaten.Name = "mnuImpDaten"
        Me.mnuImpDaten.Size = New System.Drawing.Size(55, 20)
        Me.mnuImpDaten.Text = "Import"
        '
        'mnuImport
        '
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(287, 22)
        Me.mnuImport.Text = "Daten aus Vorgängerversion importieren"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbUsb, Me.Separator1, Me.tlbPcToUsb, Me.Separator2, Me.tlbUsbToPc, Me.Separator3, Me.mnuEnd})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(743, 39)
        Me.ToolStrip1.TabIndex = 169
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tlbUsb
        '
        Me.tlbUsb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbUsb.Image = CType(resources.GetObject("tlbUsb.Image"), System.Drawing.Image)
        Me.tlbUsb.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbUsb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbUsb.Name = "tlbUsb"
        Me.tlbUsb.Size = New System.Drawing.Size(73, 36)
        Me.tlbUsb.Text = "Hausratverwaltung auf USB-Stick kopieren"
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(6, 39)
        '
        'tlbPcToUsb
        '
        Me.tlbPcToUsb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbPcToUsb.Image = CType(resources.GetObject("tlbPcToUsb.Image"), System.Drawing.Image)
        Me.tlbPcToUsb.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbPcToUsb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbPcToUsb.Name = "tlbPcToUsb"
        Me.tlbPcToUsb.Size = New System.Drawing.Size(68, 36)
        Me.tlbPcToUsb.ToolTipText = "Daten vom PC zum USB-Stick kopieren (nur Daten) "
        '
        'Separator2
        '
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Size = New System.Drawing.Size(6, 39)
        '
        'tlbUsbToPc
        '
        Me.tlbUsbToPc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbUsbToPc.Image = CType(resources.GetObject("tlbUsbToPc.Image"), System.Drawing.Image)
        Me.tlbUsbToPc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbUsbToPc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbUsbToPc.Name = "tlbUsbToPc"
        Me.tlbUsbToPc.Size = New System.Drawing.Size(68, 36)
        Me.tlbUsbToPc.ToolTipText = "Daten vom USB-Stick zum PC kopieren (nur Daten) "
        '
        'Separator3
        '
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Size = New System.Drawing.Size(6, 39)
        '
        'mnuEnd
        '
        Me.mnuEnd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEnd.Image = CType(resources.GetObject("mnuEnd.Image"), System.Drawing.Image)
        Me.mnuEnd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuEnd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuEnd.Name = "mnuEnd"
        Me.mnuEnd.Size = New System.Drawing.Size(36, 36)
        Me.mnuEnd.Text = "Fenster Schließen (Abbrechen)"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(9, 367)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(380, 51)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "Demo - Version" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vollversion bestellen unter:   www.vollversion.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Telefon:  01234 567890"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(218, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 20)
        Me.Label3.TabIndex = 171
        Me.Label3.Text = "DEMO - VERSION"
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(743, 489)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.filFiles)
        Me.Controls.Add(Me.lblAnlegen)
        Me.Controls.Add(Me.lblDelete)
        Me.Controls.Add(Me.lblUmbenennen)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.chkAnzeigeStart)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 43)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hausratverwaltung"
        CType(Me.lblAnlegen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUmbenennen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents filFiles As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuAdress As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdrToUsb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDatenToUSB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCopyUsbToPc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDbReset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDbPfad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbUsb As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tlbPcToUsb As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbUsbToPc As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEnd As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuImpDaten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
