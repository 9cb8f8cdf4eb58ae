' Lets the user pick, create, rename, delete or import the data files (*.dat, *.dvw, *.ivw) listed
' in filFiles, then hides itself and opens frmHausrat with the chosen file. It also moves the data
' folder to a user-chosen path or back to the standard one, and copies data to or from USB through
' helper forms. State is shared with other forms through Globale_Variablen: datBank names the
' selected file, db holds its type, and PfadDatenbank, pfDB and PfadUser hold the paths. Changing
' or resetting the data path writes or deletes PfadDatenHsr.dat and then ends the process, so the
' new path only takes effect after a restart.
Imports System.IO
Imports System.Media
Imports System.Windows.Forms
Friend Class frmSplash
    Private oPlayer As SoundPlayer
    ''' <summary>
    ''' Set at the end of the first Load so the Load body runs only once, even if the form is shown
    ''' again after GoStart hid it.
    ''' </summary>
    Private lade As Boolean
    ''' <summary>
    ''' Form-level loop variable: every For Each sFile loop below writes this field rather than a
    ''' local, so after a refresh it holds the last file name listed.
    ''' </summary>
    Private sFile As String
    ''' <summary>
    ''' True once existing data was copied to a new path. SavePfadDaten and mnuDbReset
    ''' pick their message text from it, and SavePfadDaten clears it again.
    ''' </summary>
    Private ctnp As Boolean = False

    ''' <summary>
    ''' Sets the global DeAkt flag whenever this form closes, including the Me.Close calls made just
    ''' before End.
    ''' </summary>
    Private Sub frmSplash_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Globale_Variablen.DeAkt = True
    End Sub
    ''' <summary>
    ''' Fills the list, selects the first entry, adapts the menus to the drive mode in lw, and
    ''' chooses which path menu is enabled. The order matters: lade is set before the remaining UI
    ''' setup, and the later title assignment overwrites the one made from the selection.
    ''' </summary>
    Private Sub frmStart_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If lade Then
            Exit Sub
        End If

        lblVersion.Text = "Version:  " & My.Application.Info.Version.ToString
        filFiles.Items.Clear()
        ' This first listing reads sPfad, while the later refreshes read PfadUser. Only top-level
        ' files that match one of the three patterns are listed, by file name only.
        For Each sFile In My.Computer.FileSystem.GetFiles(Globale_Variablen.sPfad, FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw")
            sFile = Path.GetFileName(sFile)
            filFiles.Items.Add(sFile)
        Next
        If filFiles.Items.Count = 0 Then
            MessageBox.Show("Es wurde noch keine Hausrat - Datenbank angelegt!" & vbCrLf & "Klicken Sie im folgenden Fenster auf die Schaltfläche [Anlegen]", "Neue Hausratverwaltung anlegen", MessageBoxButtons.OK)
        Else
            filFiles.SelectedIndex = 0
            Me.Text = Globale_Variablen.sPfad & filFiles.Text
        End If
        lade = True

        ' When lw = 2, only the USB-to-PC copy commands are shown and the database menu is hidden.
        ' Any other value shows the PC-to-USB commands instead.
        If Globale_Variablen.lw = 2 Then
            mnuDB.Visible = False
            mnuAdrToUsb.Visible = False
            mnuDatenToUSB.Visible = False
            mnuCopyUsbToPc.Visible = True
            tlbUsb.Visible = False
            tlbPcToUsb.Visible = False
            tlbUsbToPc.Visible = True
        Else
            mnuDB.Visible = True
            mnuDatenToUSB.Visible = True
            mnuAdrToUsb.Visible = True
            mnuCopyUsbToPc.Visible = False
            tlbUsb.Visible = True
            tlbPcToUsb.Visible = True
            tlbUsbToPc.Visible = False
        End If

        Me.Text = Globale_Variablen.sPfad & Globale_Variablen.datBank


        ' Builds pfDB plus "\PfadDatenHsr.dat", adding the backslash only if it is missing. If
        ' that file exists, a custom path is already set, so only Reset is offered. Otherwise only
        ' setting a path is offered, and exactly one of the two menus is enabled.
        Dim s As String = Globale_Variablen.pfDB
        If Not s.EndsWith("\") Then s += "\"
        s += "PfadDatenHsr.dat"
        If My.Computer.FileSystem.FileExists(s) Then
            mnuDbReset.Enabled = True
            mnuDbPfad.Enabled = False
        Else
            mnuDbReset.Enabled = False
            mnuDbPfad.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Shared by the double-click handler and the Start label. With nothing selected it shows a
    ''' hint, selects the first item if there is one, and returns without opening anything.
    ''' </summary>
    Private Sub GoStart()
        Dim ext As String
        Dim exm As String


        If filFiles.Text = "" Then
            MessageBox.Show("Es ist keine Hausrat-Datenbank ausgewählt!" & vbCrLf & "Wählen Sie zuerst im linken Listenfeld eine Datenbank durch anklicken mit der Maus aus", "Hausratverwaltung starten", MessageBoxButtons.OK)
            If filFiles.Items.Count > 0 Then filFiles.SelectedIndex = 0
            Exit Sub
        Else
            Globale_Variablen.datBank = filFiles.Text
        End If
        ' Maps the file's extension to the global db type, case-insensitively: ".dvw" gives "dvw",
        ' and everything else, including ".dat" and ".ivw", gives "ivw". For example, "Haus.DAT"
        ' becomes ".dat", which gives "ivw".
        ext = Path.GetExtension(Globale_Variablen.datBank)
        ext = ext.ToLower
        exm = ext
        Select Case exm
            Case ".dvw"
                Globale_Variablen.db = "dvw"
            Case ".dat"
                Globale_Variablen.db = "ivw"
            Case Else
                Globale_Variablen.db = "ivw"
        End Select

        ' The splash is only hidden, not closed, so its state and the lade guard survive while
        ' frmHausrat runs.
        Me.Hide()

        frmHausrat.Show()

    End Sub

    Private Sub filFiles_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filFiles.DoubleClick
        Dim t As FileAttributes
        ' Clears the read-only flag before opening. Setting the attributes to 0 removes every
        ' attribute, not just ReadOnly.
        t = File.GetAttributes(PfadUser & filFiles.Text)

        If (t And FileAttributes.ReadOnly) <> 0 Then
            File.SetAttributes(PfadUser & filFiles.Text, CType(0, FileAttributes))
        End If

        GoStart()

    End Sub

    Private Sub filFiles_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles filFiles.MouseMove
        ' The tooltip shows the currently selected entry (filFiles.Text), not the item under the
        ' mouse.
        ToolTip1.SetToolTip(filFiles, filFiles.Text & " öffnen")

    End Sub

    Private Sub lblStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStart.Click
        ' With an empty list, Cancel terminates the whole application via End. OK just returns so
        ' the user can create a database first.
        If filFiles.Items.Count = 0 Then
            If MessageBox.Show("Es wurde noch keine Hausrat-Datenbank angelegt." & vbCrLf & "Sie müssen mindestens eine Datenbank anlegen!" & vbCrLf & "Zum Anlegen einer Datenbank klicken Sie auf" & vbCrLf & "die Schaltfläche [Anlegen]", "Erste Datenbank anlegen", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
                End
            Else
                Exit Sub
            End If
        End If
        PlaySound = 2
        SoundSpielen()

        GoStart()
    End Sub

    ''' <summary>
    ''' Renames the selected file through the frmUmbenennen dialog. The extension is normalised from
    ''' the old one, and the list is re-read afterwards.
    ''' </summary>
    Private Sub lblUmbenennen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblUmbenennen.Click
        Dim sDatBank As String = ""
        Dim sDatEx As String = ""
        Dim olddat As String = ""

        Globale_Variablen.PlaySound = 2
        Globale_Variablen.SoundSpielen()
        If filFiles.Text = "" Then
            MessageBox.Show("Es ist keine Datenbank ausgewählt!" & vbCrLf & "Wählen Sie zuerst im Listenfeld eine Datenbank durch anklicken mit der Maus aus", "Datenbank umbenennen", MessageBoxButtons.OK)
            Exit Sub
        End If
        olddat = PfadUser & filFiles.Text
        sDatBank = filFiles.Text
        ' Passes Length minus 4 to Links so that the edit box starts without the dot and
        ' three-letter extension. For "Haus.dvw" (8 characters), 4 is passed, leaving "Haus".
        Dim laenge As Int16 = sDatBank.Length
        sDatBank = Globale_Variablen.Links(sDatBank, laenge - 4)
        sDatEx = Path.GetExtension(olddat)
        sDatEx = sDatEx.ToLower
        frmUmbenennen.txtBenutzer.Text = sDatBank
        Me.Opacity = 0.75
        If frmUmbenennen.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            sDatBank = frmUmbenennen.txtBenutzer.Text
            Me.Opacity = 100
        Else
            Me.Opacity = 100
            Exit Sub
        End If

        If MessageBox.Show("Soll die Datenbank  " & filFiles.Text & " in" & vbCrLf & sDatBank & vbCrLf & "umbenannt werden?", "Datenbank löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Exit Sub
        End If
        ' A ".dvw" file keeps ".dvw". A ".dat" or any other file is given ".ivw", so renaming a
        ' .dat file also changes its extension. The suffix is added only if the user did not
        ' already type it.
        Select Case sDatEx
            Case ".dvw"
                If Not sDatBank.ToLower.EndsWith(".dvw") Then sDatBank += ".dvw"
            Case ".dat"
                If Not sDatBank.ToLower.EndsWith(".ivw") Then sDatBank += ".ivw"
            Case Else
                If Not sDatBank.ToLower.EndsWith(".ivw") Then sDatBank += ".ivw"
        End Select
        ' RenameFile takes the new file name only, not a path, so the file stays in its folder.
        My.Computer.FileSystem.RenameFile(olddat, sDatBank)

        filFiles.Items.Clear()
        For Each sFile In My.Computer.FileSystem.GetFiles(Globale_Variablen.PfadUser, FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw")
            sFile = Path.GetFileName(sFile)
            filFiles.Items.Add(sFile)
        Next
        frmUmbenennen.Close()
    End Sub

    Private Sub lblDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDelete.Click
        Dim sdel As String = ""
        PlaySound = 2
        SoundSpielen()
        ' The full path is built before the empty check. With nothing selected it would be
        ' PfadUser alone, but the check returns before it is used.
        sdel = PfadUser & filFiles.Text
        If filFiles.Text = "" Then
            MessageBox.Show("Es ist keine Hausrat-Datenbank ausgewählt!" & vbCrLf & "Wählen Sie zuerst im linken Listenfeld eine Datenbank durch anklicken mit der Maus aus", "Datenbank löschen", MessageBoxButtons.OK)
            Exit Sub
        End If
        If MessageBox.Show("Die Datenbank  " & filFiles.Text & "  wird gelöscht!" & vbCrLf & "Wollen Sie die Datenbank wirklich löschen?", "Datenbank löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Exit Sub
        End If
        If MessageBox.Show("Sollen zugehörige Dokumente gelöscht werden ?", "Dokumente löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' datBank temporarily holds the full path of the file being deleted so the document
            ' and picture deletion forms can work from it. It is cleared again afterwards, so
            ' after a delete no database is selected globally.
            datBank = sdel
            Dim frm As New frmDelDokumente
            frm.ShowDialog()
            frm.Close()
            datBank = ""
        End If
        If MessageBox.Show("Sollen zugehörige Bilder auch gelöscht werden ?", "Bilder löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            datBank = sdel
            Dim frm As New frmDelBilder
            frm.ShowDialog()
            frm.Close()
            datBank = ""
        End If

        ' The data file is deleted only after both optional cleanups, then the list is re-read and
        ' the first entry is selected.
        Kill(sdel)
        filFiles.Items.Clear()
        For Each sFile In My.Computer.FileSystem.GetFiles(Globale_Variablen.PfadUser, FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw")
            sFile = Path.GetFileName(sFile)
            filFiles.Items.Add(sFile)
        Next
        If filFiles.Items.Count = 0 Then
            MessageBox.Show("Es wurde noch keine Hausrat - Datenbank angelegt!" & vbCrLf & "Klicken Sie auf die Schaltfläche [Anlegen]", "Neue Hausratverwaltung anlegen", MessageBoxButtons.OK)
        Else
            filFiles.SelectedIndex = 0
        End If
    End Sub

    Private Sub lblAnlegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAnlegen.Click
        Dim i As Integer
        PlaySound = 2
        SoundSpielen()
        ' frmAnlegen is expected to leave the new file's path in datBank. The list is re-read and
        ' that entry is searched for.
        Dim frm As New frmAnlegen
        frm.ShowDialog()
        frm.Close()
        filFiles.Items.Clear()
        For Each sFile In My.Computer.FileSystem.GetFiles(Globale_Variablen.PfadUser, FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw")
            sFile = Path.GetFileName(sFile)
            filFiles.Items.Add(sFile)
        Next
        ' Selects each index in turn and stops at the entry whose name equals
        ' Path.GetFileName(datBank). If none matches, the last entry stays selected. If the list
        ' is empty, the loop does not run.
        For i = 0 To filFiles.Items.Count - 1
            filFiles.SelectedIndex = i
            If filFiles.SelectedItem = Path.GetFileName(datBank) Then Exit For
        Next
        ' The start hint appears only when exactly one database exists, which is the case after
        ' creating the first one.
        If filFiles.Items.Count = 1 Then MessageBox.Show("Klicken Sie jetzt auf die Schaltfläche [Programm Starten]", "Hausratverwaltung starten", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' With more than one database, the box is forced back to unchecked and NoSplash to False,
    ''' because the user must be able to choose. Otherwise NoSplash simply mirrors the checkbox.
    ''' </summary>
    Private Sub chkAnzeigeStart_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkAnzeigeStart.MouseClick
        ' Datenbank Hausratverwaltung
        If filFiles.Items.Count > 1 And chkAnzeigeStart.Checked = True Then
            MessageBox.Show("Das Startfenster kann nicht deaktiviert werden!" & vbCrLf & "Wenn mehr als eine Hausrat-Datenbank angelegt wurde, muss zur Auswahl der Datenbank das Startfenster angezeigt werden!" & vbCrLf & "Die Listbox in diesem Fenster zeigt  " & CStr(filFiles.Items.Count) & "  Datenbanken an.", "Startfenster ausblenden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            chkAnzeigeStart.Checked = False
            Globale_Variablen.NoSplash = False
            Exit Sub
        End If
        Globale_Variablen.NoSplash = chkAnzeigeStart.Checked
    End Sub

    Private Sub mnuAdrToUsb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdrToUsb.Click
        frmAuswahlUSB.ShowDialog()

    End Sub

    ''' <summary>
    ''' UsbToPc = False tells the shared frmDatenToUsb to copy from PC to USB. The form is created
    ''' twice, and only the second instance is shown. The splash is dimmed while the dialog is open.
    ''' </summary>
    Private Sub mnuDatenToUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenToUSB.Click
        Globale_Variablen.UsbToPc = False
        Dim frm As New frmDatenToUsb
        frm = New frmDatenToUsb
        Me.Opacity = 0.8
        frm.ShowDialog()
        Me.Opacity = 1
        frm.Close()

    End Sub

    ''' <summary>
    ''' Same dialog as the PC-to-USB command, but run with UsbToPc = True. The flag is reset to
    ''' False afterwards so later openings default to PC-to-USB.
    ''' </summary>
    Private Sub mnuCopyUsbToPc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyUsbToPc.Click
        Globale_Variablen.UsbToPc = True
        Dim frm As New frmDatenToUsb
        frm = New frmDatenToUsb
        Me.Opacity = 0.8
        frm.ShowDialog()
        Me.Opacity = 1
        frm.Close()
        Globale_Variablen.UsbToPc = False

    End Sub

    ''' <summary>
    ''' Persists PfadDatenbank and then explains how to return to the standard path. The longer
    ''' text, which asks for a manual copy if needed, appears only when ctnp shows that a copy to
    ''' the new path succeeded.
    ''' </summary>
    Private Sub SavePfadDaten()
        Dim myMessage As String
        ' The path file is written only when lw = 3. The current directory is first switched to
        ' PfadUser, because the file is opened by a relative name and lands in whatever directory
        ' is current.
        If Globale_Variablen.lw = 3 Then
            mnuDB.Visible = True
            If My.Computer.FileSystem.DirectoryExists(Globale_Variablen.PfadUser) Then
                System.IO.Directory.SetCurrentDirectory(Globale_Variablen.PfadUser)
            End If
            Globale_Variablen.fnr = FreeFile()
            Try
                FileOpen(Globale_Variablen.fnr, "PfadDatenHsr.dat", OpenMode.Output)
                ' VB's WriteLine stores the string in double quotes, so any reader of
                ' PfadDatenHsr.dat must accept the quoted form.
                WriteLine(Globale_Variablen.fnr, Globale_Variablen.PfadDatenbank)
                FileClose(Globale_Variablen.fnr)
            Catch ex As Exception
                MessageBox.Show("Fehler beim Schreiben der Datei PfadDatenHsr.dat")
            End Try
        End If
        myMessage = ""
        If ctnp Then
            ctnp = False
            myMessage = "Sollte die automatische Übertragung der Daten nicht funktionieren, müssen Sie die Daten manuell kopieren."
            myMessage += ControlChars.CrLf & "Kopieren Sie dafür den gesamten Inhalt des Ordners:  LORDETRA-Hausratverwaltung "
            myMessage += ControlChars.CrLf & "in den Ordner:  " & Globale_Variablen.PfadDatenbank
            myMessage += ControlChars.CrLf & "HINWEIS:  Sie finden den Ordner [LORDETRA-Hausratverwaltung] unter " & ControlChars.CrLf & "C:\Benutzer\(Ihr Benutzername)\Dokumente\....  "
            MessageBox.Show(myMessage)
            myMessage = "Bereits vorhandene Datenbanken wurden in den neuen Ordner kopiert."
            myMessage += ControlChars.CrLf & "Um auf den Standardpfad zurück zu setzen, benutzen Sie das Menü"
            myMessage += ControlChars.CrLf & "Pfad Datenbanken anpassen / Standardpfad "
            MessageBox.Show(myMessage)
        Else
            myMessage = "Um auf den Standardpfad zurück zu setzen, benutzen Sie das Menü"
            myMessage += ControlChars.CrLf & "Pfad Datenbanken anpassen / Standardpfad "
            MessageBox.Show(myMessage)
        End If
    End Sub

    ''' <summary>
    ''' Appends the file name to the global pfDB itself, not to a copy, so after this handler pfDB
    ''' no longer names a folder. That is harmless here only because the process ends below.
    ''' </summary>
    Private Sub mnuDbReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDbReset.Click
        If Not pfDB.EndsWith("\") Then
            pfDB += "\"
        End If
        pfDB += "PfadDatenHsr.dat"
        Try
            If My.Computer.FileSystem.FileExists(pfDB) Then
                Kill(pfDB)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim löschen der Datei :  " & pfDB)
        End Try
        ' Copies the data back to the standard folder before telling the user. The file deletion
        ' above runs whether or not that copy succeeds, or is declined.
        ResetPathToStandard()
        If ctnp Then
            Dim myMessage As String
            myMessage = "Der benutzterdefinierte Pfad wurde auf den Standardpfad zurückgesetzt."
            myMessage += ControlChars.CrLf & "Sollte die Übertragung der Daten nicht funktioniert haben, " & _
            "kopieren Sie den gesamten Inhalt des Ordners Daten nach: " & ControlChars.CrLf & _
            "C:\Benutzer\Ihr Benutzername\Dokummente\LORDETRA-Hausratverwaltung\Daten\...."
            MessageBox.Show(myMessage)
        Else
            Dim myMessage As String
            myMessage = "Der benutzterdefinierte Pfad wurde auf den Standardpfad zurückgesetzt."
            MessageBox.Show(myMessage)
        End If
        ' End terminates the process right after Close, forcing a restart so the new path is read
        ' at startup.
        MessageBox.Show("Die Hausratverwaltung muss jetzt neu gestartet werden!", "Datenbankpfad zurücksetzen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Copies PfadDatenbank &amp; "Daten\" into &lt;MyDocuments&gt;\LORDETRA-Hausratverwaltung\Daten\,
    ''' overwriting existing files. Example: "D:\Hsr\" is copied from "D:\Hsr\Daten\". With an empty
    ''' PfadDatenbank the source is "Daten\" relative to the current directory.
    ''' </summary>
    Private Sub ResetPathToStandard()
        ' usbpfad is set from the old path before "Daten\" is appended, but nothing reads it
        ' afterwards.
        Dim oldpfad As String = ""
        Dim usbpfad As String
        Dim pfad As String = ""
        Me.Cursor = Cursors.WaitCursor
        If Not PfadDatenbank = "" Then
            oldpfad = PfadDatenbank
        End If

        pfad = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If Not pfad.EndsWith("\") Then pfad += "\"
        pfad += "LORDETRA-Hausratverwaltung"
        If Not Directory.Exists(pfad) Then
            Directory.CreateDirectory(pfad)
        Else
            ' If the standard folder already exists, answering No skips the copy entirely. The
            ' PfadDatenHsr.dat file has already been deleted by the caller at this point.
            If MessageBox.Show("Es sind bereits Daten auf dem PC vorhanden." & ControlChars.CrLf & "Wollen sie die vorhandenen Daten überschreiben?", "Daten kopieren", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                Exit Sub
            End If
        End If
        If Not pfad.EndsWith("\") Then pfad += "\"
        pfad += "Daten"                      ' "LORDETRA-Hausratverwaltung\Daten
        If Not pfad.EndsWith("\") Then pfad += "\"
        If Not Directory.Exists(pfad) Then
            Directory.CreateDirectory(pfad)
        End If
        usbpfad = oldpfad
        oldpfad += "Daten\"
        Try
            If My.Computer.FileSystem.DirectoryExists(oldpfad) Then
                ' The third argument, True, overwrites files that already exist in the target.
                My.Computer.FileSystem.CopyDirectory(oldpfad, pfad, True)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Dateien")
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        MessageBox.Show("Die Daten der Hausratverwaltung wurden nach:  " & ControlChars.CrLf & pfad & "  kopiert!", "Auf Standardpfad zurücksetzen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lets the user pick a folder and creates it if needed. Optionally the current data is copied
    ''' there, then the choice is saved and the program restarts. Cancelling the dialog changes
    ''' nothing.
    ''' </summary>
    Private Sub mnuDbPfad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDbPfad.Click

        Dim newfolder As New FolderBrowserDialog
        If My.Computer.FileSystem.DirectoryExists(PfadUser) Then
            ' Sets the working directory to PfadUser. The dialog itself always starts at C:\
            ' regardless.
            System.IO.Directory.SetCurrentDirectory(PfadUser)
        End If
        With newfolder
            .Description = "Legen Sie einen Speicherort für Daten und Einstellungen fest."
            .ShowNewFolderButton = True
            .SelectedPath = "C:\"
        End With
        If newfolder.ShowDialog() = DialogResult.OK Then
            MessageBox.Show("Ihre Auswahl: " & newfolder.SelectedPath)
            PfadDatenbank = newfolder.SelectedPath
            newfolder.Dispose()
            ' Ensures a trailing backslash so the later appends, such as "Hausratverwaltung\" in
            ' CopyToNewPath, form a subfolder rather than extending the folder name.
            If Not PfadDatenbank.EndsWith("\") Then
                PfadDatenbank += "\"
            End If
            If Not Directory.Exists(PfadDatenbank) Then
                Directory.CreateDirectory(PfadDatenbank)
            End If
            If Not PfadDatenbank.EndsWith("\") Then PfadDatenbank += "\"
            If MessageBox.Show("Sollen vorhandene Daten zum neuen Pfad kopiert werden? ", "Daten kopieren", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' CopyToNewPath changes PfadDatenbank only after a successful copy, so comparing
                ' it with the saved value tells whether the copy worked. ctnp stays False when the
                ' copy is declined or fails.
                Dim altPfad As String = PfadDatenbank
                CopyToNewPath()
                ctnp = (PfadDatenbank <> altPfad)
            End If
            SavePfadDaten()
            MessageBox.Show("Neuer Pfad ist " & ControlChars.CrLf & PfadDatenbank & ControlChars.CrLf & "Die Hausratverwaltung muss jetzt neu gestartet werden!")
            Me.Close()
            End
        End If
        Return
    End Sub
    ''' <summary>
    ''' Copies the whole PfadADR folder into a "Hausratverwaltung\" subfolder of PfadDatenbank. For
    ''' example, "D:\Hsr\" gives the target "D:\Hsr\Hausratverwaltung\". Only on success is
    ''' PfadDatenbank redirected to that subfolder, so SavePfadDaten then stores the subfolder path.
    ''' </summary>
    Private Sub CopyToNewPath()
        Dim pfad As String = ""
        Dim oldpfad As String
        Me.Cursor = Cursors.WaitCursor
        If Not PfadDatenbank = "" Then
            pfad = PfadDatenbank
        End If
        ' With an empty PfadDatenbank the target is a relative "Hausratverwaltung\", resolved
        ' against the current directory, which mnuDbPfad set to PfadUser.
        pfad += "Hausratverwaltung\"
        If Not My.Computer.FileSystem.DirectoryExists(pfad) Then
            My.Computer.FileSystem.CreateDirectory(pfad)
        End If
        oldpfad = PfadADR
        If Not oldpfad.EndsWith("\") Then
            oldpfad += "\"
        End If
        ' If the source folder is missing, only a message is shown and PfadDatenbank keeps the
        ' chosen folder, so ctnp stays False.
        If Not Directory.Exists(oldpfad) Then
            MessageBox.Show("Der Ordner  " & oldpfad & "  wurde nicht gefunden!", "Daten Hausratverwaltung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Try
                If My.Computer.FileSystem.DirectoryExists(oldpfad) Then
                    My.Computer.FileSystem.CopyDirectory(oldpfad, pfad, True)
                End If
            Catch ex As Exception
                MessageBox.Show("Fehler beim kopieren der Dateien")
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            PfadDatenbank = pfad
            MessageBox.Show("Die Daten der Hausratverwaltung wurden nach " & pfad & " kopiert!", "Daten Hausratverwaltung", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Closes the form and then ends the whole process with End.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnd.Click
        Me.Close()
        End
    End Sub

    Private Sub tlbUsb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbUsb.Click
        frmAuswahlUSB.ShowDialog()

    End Sub

    Private Sub tlbPcToUsb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbPcToUsb.Click
        ' The toolbar buttons reuse the menu handlers. The handlers ignore their arguments, so
        ' passing Nothing is sufficient.
        Call mnuDatenToUSB_Click(Nothing, Nothing)
    End Sub

    Private Sub tlbUsbToPc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbUsbToPc.Click
        Call mnuCopyUsbToPc_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' After importing data from an older format through frmImportOldVersion, the list is re-read
    ''' from PfadUser and the first entry, if any, is selected.
    ''' </summary>
    Private Sub mnuImport_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImport.Click
        Me.Opacity = 0.75
        Dim frm As New frmImportOldVersion
        frm.ShowDialog()
        frm.Close()
        Me.Opacity = 1
        filFiles.Items.Clear()
        For Each sFile In My.Computer.FileSystem.GetFiles(Globale_Variablen.PfadUser, FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw")
            sFile = Path.GetFileName(sFile)
            filFiles.Items.Add(sFile)
        Next
        If filFiles.Items.Count > 0 Then filFiles.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Keeps the title as sPfad followed by the selected file name. This also runs when the code
    ''' sets SelectedIndex, for example in the Anlegen search loop.
    ''' </summary>
    Private Sub filFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filFiles.SelectedIndexChanged
        Me.Text = Globale_Variablen.sPfad & filFiles.Text
    End Sub
End Class
