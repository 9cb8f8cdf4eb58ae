' Lets the user copy the household-inventory data between the PC and a removable drive, in the one
' direction chosen by the shared UsbToPc flag when the form loads. AlleUSBLaufwerke fills the list
' box with every ready removable drive. It runs on load, on the refresh button and whenever
' Windows reports a device change, so the list follows sticks being plugged in or pulled. Each
' copy handler takes the drive root from the selected entry, builds the target folder below it or
' below Documents, and copies whole folders with overwrite on. The handlers restore the default
' cursor and hide the progress label again on success, on a cancel and on a caught copy error.
Imports System.IO

Public Class frmDatenToUsb
    Const WM_DEVICECHANGE = &H219

    ''' <summary>
    ''' Any WM_DEVICECHANGE message, for an arrival or a removal alike, triggers a full relist. The
    ''' message is still passed to the base class afterwards so the form's normal handling is kept.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_DEVICECHANGE Then
            ' Usb-Stick wurde angesteckt, oder entfernt
            AlleUSBLaufwerke()
        End If

        MyBase.WndProc(m)
    End Sub

    Private Sub frmDatenToUsb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Close()
    End Sub

    Private Sub frmDatenToUsb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' UsbToPc is set outside this form. Only the button for the chosen direction is shown, and
        ' AlleUSBLaufwerke enables it once at least one drive is listed.
        If UsbToPc Then
            btnUsbToPc.Visible = True
            btnPcToUsb.Visible = False
            Me.Text = "Daten von USB-Stick auf PC kopieren   (Nur Daten ohne Programmdateien)"
        Else
            btnUsbToPc.Visible = False
            btnPcToUsb.Visible = True
            Me.Text = "Daten von PC  auf USB-Stick kopieren   (Nur Daten ohne Programmdateien)"
        End If

        AlleUSBLaufwerke()
    End Sub

    Private Sub AlleUSBLaufwerke()
        'USB-Laufwerke auflisten, die bereiten Wechseldatenträger werden mit Laufwerksname und Bezeichnung in die Listbox geschrieben
        Dim d As DriveInfo

        ' The list is rebuilt from scratch each time, so a removed stick disappears and any
        ' previous selection is lost.
        ListBox1.Items.Clear()

        For Each d In DriveInfo.GetDrives()
            If (d.DriveType = DriveType.Removable) Then
                If d.IsReady Then
                    ' Entries look like E:\ [LABEL], and the first three characters are the drive
                    ' root that the copy handlers take back out of the selected item. Drives that
                    ' are not ready, such as an empty card reader, are skipped because reading
                    ' their label would throw.
                    ListBox1.Items.Add(d.Name & " [" & d.VolumeLabel & "]")
                End If
            End If
        Next

        ' Selecting the first entry lets a copy start without a click. When no drive is found, the
        ' selection stays empty and the buttons keep whatever Enabled state they had.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SetSelected(0, True)

            If UsbToPc Then
                btnUsbToPc.Enabled = True
                btnPcToUsb.Enabled = False
            Else
                btnPcToUsb.Enabled = True
                btnUsbToPc.Enabled = False
            End If
        End If
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        AlleUSBLaufwerke()
    End Sub

    Private Sub btnPcToUsb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPcToUsb.Click
        Dim Pfad As String
        Dim a, Usb, PfadAusPc As String
        ' Guards against an empty list, where nothing can be selected.
        If ListBox1.SelectedItem = Nothing Then
            MessageBox.Show("Wählen Sie zuerst einen USB-Stick aus der Liste aus!", "Daten Hausratverwaltung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        lblMeldungCopy.Visible = True
        ' Both Refresh calls repaint before the copy blocks the UI thread, otherwise the label
        ' would not appear until the copy had finished.
        Refresh()
        lblMeldungCopy.Refresh()

        Me.Cursor = Cursors.WaitCursor

        Usb = Links(ListBox1.SelectedItem, 3)

        a = My.Application.Info.DirectoryPath
        If Not a.EndsWith("\") Then a += "\"
        Pfad = a

        Dim len As Integer
        len = Pfad.Length
        len -= 21
        Pfad = Links(Pfad, len)

        ' With root E:\ the target becomes E:\LORDETRA-Hausratverwaltung\, which is created if
        ' missing even when the source check below then fails.
        Usb += "LORDETRA-Hausratverwaltung\"

        If Not My.Computer.FileSystem.DirectoryExists(Usb) Then
            My.Computer.FileSystem.CreateDirectory(Usb)
        End If

        ' PfadADR, set elsewhere, is the data folder on the PC, and its whole content is copied. A
        ' missing folder ends the handler with a message before anything is copied.
        PfadAusPc = PfadADR
        If Not PfadAusPc.EndsWith("\") Then PfadAusPc += "\"

        If Not IO.Directory.Exists(PfadAusPc) Then
            Me.Cursor = Cursors.Default
            lblMeldungCopy.Visible = False
            MessageBox.Show("Der Ordner  " & PfadAusPc & "  wurde nicht gefunden!", "Daten Hausratverwaltung", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        End If

        Try
            If My.Computer.FileSystem.DirectoryExists(PfadAusPc) Then
                ' The third argument True makes CopyDirectory overwrite files of the same name,
                ' while files that exist only on the stick are left in place.
                My.Computer.FileSystem.CopyDirectory(PfadAusPc, Usb, True)
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            lblMeldungCopy.Visible = False
            MessageBox.Show("Fehler beim kopieren der Dateien" & vbNewLine & ex.Message, "Daten Hausratverwaltung", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        End Try

        MessageBox.Show("Die Daten der Hausratverwaltung wurden auf den USB-Stick kopiert!", "Daten Hausratverwaltung", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Cursor = Cursors.Default
        lblMeldungCopy.Visible = False
    End Sub

    Private Sub btnUsbToPc_Click(sender As System.Object, e As System.EventArgs) Handles btnUsbToPc.Click
        Dim Pfad As String
        Dim Usb, PfadAusPc As String
        If ListBox1.SelectedItem = Nothing Then
            MessageBox.Show("Wählen Sie zuerst den USB-Stick aus der Liste aus!", "Daten Hausratverwaltung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        lblMeldungCopy.Visible = True
        Refresh()
        lblMeldungCopy.Refresh()

        Me.Cursor = Cursors.WaitCursor

        Usb = Links(ListBox1.SelectedItem, 3)

        PfadAusPc = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If Not PfadAusPc.EndsWith("\") Then PfadAusPc += "\"
        PfadAusPc += "LORDETRA-Hausratverwaltung"

        If Not IO.Directory.Exists(PfadAusPc) Then
            IO.Directory.CreateDirectory(PfadAusPc)
        Else
            ' An existing program folder in Documents counts as existing data. Answering No leaves
            ' everything untouched, and Yes is the default button.
            If MessageBox.Show("Es sind bereits Daten auf dem PC vorhanden." & vbNewLine & "Wollen sie die vorhandenen Daten überschreiben?", "Daten kopieren", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                Me.Cursor = Cursors.Default
                lblMeldungCopy.Visible = False
                Exit Sub
            End If
        End If

        If Not PfadAusPc.EndsWith("\") Then PfadAusPc += "\"
        PfadAusPc += "Daten"

        If Not PfadAusPc.EndsWith("\") Then PfadAusPc += "\"
        ' The Daten folder is created before the stick is checked, so it can remain empty when the
        ' stick has no Daten folder.
        If Not IO.Directory.Exists(PfadAusPc) Then
            IO.Directory.CreateDirectory(PfadAusPc)
        End If

        Usb += "LORDETRA-Hausratverwaltung\"

        ' Only the Daten subfolder of the stick is copied, into
        ' Documents\LORDETRA-Hausratverwaltung\Daten\.
        Pfad = Usb + "Daten\"

        Try
            If My.Computer.FileSystem.DirectoryExists(Pfad) Then
                My.Computer.FileSystem.CopyDirectory(Pfad, PfadAusPc, True)
            Else
                Me.Cursor = Cursors.Default
                lblMeldungCopy.Visible = False
                MessageBox.Show("Der Ordner  " & Pfad & "  wurde nicht gefunden!", "Daten vom USB-Stick nach PC", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            lblMeldungCopy.Visible = False
            MessageBox.Show("Fehler beim kopieren der Dateien" & vbNewLine & ex.Message, "Daten vom USB-Stick nach PC", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        End Try

        MessageBox.Show("Die Daten der Hausratverwaltung wurden vom USB-Stick auf den PC kopiert!", "Daten vom USB-Stick nach PC", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Cursor = Cursors.Default
        lblMeldungCopy.Visible = False
    End Sub
End Class
