Imports System.IO

''' <summary>
''' "Hausratverwaltung auf USB-Stick kopieren": copies the program folder and the data root
''' (PfadADR) into &lt;stick&gt;\LORDETRA-Hausratverwaltung\. Started from there, the program sees a
''' removable drive (lw = 2) and keeps its data in the Daten folder beside itself.
''' </summary>
Public Class frmAuswahlUSB

    Private Sub frmAuswahlUSB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AlleUSBLaufwerke()
    End Sub

    ''' <summary>
    ''' Lists the ready removable drives as "E:\ [Label]", as frmDatenToUsb does.
    ''' </summary>
    Private Sub AlleUSBLaufwerke()
        ListBox1.Items.Clear()
        For Each d As DriveInfo In DriveInfo.GetDrives()
            If d.DriveType = DriveType.Removable AndAlso d.IsReady Then
                ListBox1.Items.Add(d.Name & " [" & d.VolumeLabel & "]")
            End If
        Next
        If ListBox1.Items.Count > 0 Then
            ListBox1.SetSelected(0, True)
            btnCopy.Enabled = True
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        AlleUSBLaufwerke()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim Usb As String
        If ListBox1.SelectedItem = Nothing Then
            MessageBox.Show("Wählen Sie zuerst einen USB-Stick aus der Liste aus!", "Hausratverwaltung auf USB-Stick", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        lblMeldungCopy.Visible = True
        Refresh()
        Me.Cursor = Cursors.WaitCursor

        ' The entry starts with the drive root, e.g. "E:\" (3 characters).
        Usb = Links(ListBox1.SelectedItem, 3) & "LORDETRA-Hausratverwaltung\"
        Try
            My.Computer.FileSystem.CopyDirectory(My.Application.Info.DirectoryPath, Usb, True)
            My.Computer.FileSystem.CopyDirectory(PfadADR, Usb, True)
            MessageBox.Show("Die Hausratverwaltung wurde mit allen Daten auf den USB-Stick kopiert!" & vbCrLf & "Starten Sie das Programm dort aus dem Ordner  " & Usb, "Hausratverwaltung auf USB-Stick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Dateien" & vbCrLf & ex.Message)
        End Try

        Me.Cursor = Cursors.Default
        lblMeldungCopy.Visible = False
    End Sub
End Class
