Partial Public Class frmDiagramme

    ''' <summary>
    ''' Writes the 16 values in the order EinstellungenLesen reads them; the file stays read-only
    ''' between sessions.
    ''' </summary>
    Private Sub SchreibeEinstellungen()
        Dim DateiNr As Integer
        Dim datei As String = PfadUser & "Diagr.txt"
        Try
            ' The read-only attribute left by the previous save is cleared first, because a
            ' read-only file cannot be opened for output.
            If My.Computer.FileSystem.FileExists(datei) Then SetAttr(datei, vbNormal)
            DateiNr = FreeFile()
            FileOpen(DateiNr, datei, OpenMode.Output)
            ' WriteLine separates the values with commas and quotes the strings, so Input can read
            ' them back one at a time in exactly this order. ColorGeneration is written as the
            ' text of its integer value, and the free text of ComboBox2 is written last.
            WriteLine(DateiNr, chkSaveEinst.Checked, CShort(lblDepth.Value), CShort(lblElevation.Value), CShort(lblHorizSchat.Value),
                      CShort(updAbstand.Value), CShort(updFSize.Value), CShort(ComboBox1.SelectedIndex), CShort(ComboBox2.SelectedIndex),
                      Diagr.Legend.Visible, chkInvert.Checked, CInt(Diagr.ColorGeneration).ToString, chk3D.Checked, xRotation, xRahmen,
                      CShort(cboFormat.SelectedIndex), ComboBox2.Text)
            FileClose(DateiNr)
            ' The file is marked read-only again only after a successful write; when the save
            ' fails, it stays writable.
            SetAttr(datei, vbReadOnly)
        Catch ex As Exception
            FileClose(DateiNr)
            MessageBox.Show("Fehler beim Speichern der Einstellungen")
        End Try
    End Sub

    Private Sub StandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Standard
    End Sub

End Class
