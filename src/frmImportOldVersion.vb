Imports System.IO

''' <summary>
''' "Daten aus Vorgängerversion importieren": copies the inventory files of an old version (one
''' chosen *.dat file, or all *.dat/*.ivw/*.dvw files of a chosen folder) into PfadUser, and the
''' Fotos and Dokumente folders beside them into PfadFotos and PfadDokumente. The demo version
''' keeps at most 5 records of each file.
''' </summary>
Public Class frmImportOldVersion

    Private Sub btnDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatei.Click
        ' Only a file path is stored here; btnImport_Click decides between file and folder by
        ' checking what exists at that path.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then txtQuelle.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub btnOrdner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdner.Click
        ' A folder path selects every top-level *.dat, *.dvw and *.ivw file in it.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then txtQuelle.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim ordner As String
        Dim dateien As New List(Of String)
        Dim ziel As String
        Dim anzahl As Integer = 0

        ' The file test comes first; in both cases ordner is the folder in which Fotos and
        ' Dokumente are looked for.
        If File.Exists(txtQuelle.Text) Then
            ordner = Path.GetDirectoryName(txtQuelle.Text)
            dateien.Add(txtQuelle.Text)
        ElseIf Directory.Exists(txtQuelle.Text) Then
            ordner = txtQuelle.Text
            ' Only the top level is searched; subfolders such as Fotos are copied separately
            ' below.
            dateien.AddRange(My.Computer.FileSystem.GetFiles(ordner, FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw"))
        Else
            MessageBox.Show("Wählen Sie zuerst die Datendatei oder den Ordner der Vorgängerversion aus!", "Daten importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Only the folder case can reach this point with no files, because the file case always
        ' adds one.
        If dateien.Count = 0 Then
            MessageBox.Show("Im Ordner  " & ordner & "  wurde keine Datenbank gefunden!", "Daten importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            For Each datei As String In dateien
                ' PfadUser and the file name are joined directly, with no separator added.
                ziel = PfadUser & Path.GetFileName(datei)
                If File.Exists(ziel) Then
                    ' Answering No skips this file, so it is not copied, trimmed or counted.
                    If MessageBox.Show("Die Datenbank  " & Path.GetFileName(datei) & "  ist bereits vorhanden." & vbCrLf & "Soll sie überschrieben werden?", "Daten importieren", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Continue For
                End If
                ' Overwrite is allowed here because the target is either absent or the user has
                ' confirmed replacing it.
                File.Copy(datei, ziel, True)
                ' Only the copy in PfadUser is trimmed; the source file stays unchanged.
                DemoGrenze(ziel)
                anzahl += 1
            Next
            ' Copying with overwrite merges into the existing folders and replaces files that have
            ' the same name.
            If Directory.Exists(Path.Combine(ordner, "Fotos")) Then My.Computer.FileSystem.CopyDirectory(Path.Combine(ordner, "Fotos"), PfadFotos, True)
            If Directory.Exists(Path.Combine(ordner, "Dokumente")) Then My.Computer.FileSystem.CopyDirectory(Path.Combine(ordner, "Dokumente"), PfadDokumente, True)
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren der Dateien" & vbCrLf & ex.Message)
        End Try
        Me.Cursor = Cursors.Default

        MessageBox.Show(CStr(anzahl) & "  Datenbank(en) wurden importiert.", "Daten importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = DialogResult.OK
    End Sub

    ' Demo-Version: eine importierte Datenbank behält ihre ersten 5 Datensätze (Zeile 0 ist die Kopfzeile).
    Private Sub DemoGrenze(ByVal datei As String)
        ' This grid is never shown; it only loads the file and saves it again.
        Dim liste As New C1.Win.C1FlexGrid.C1FlexGrid
        liste.LoadGrid(datei, C1.Win.C1FlexGrid.FileFormatEnum.TextTab, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        ' Six rows are the header plus 5 records; smaller files stay untouched and produce no
        ' message.
        If liste.Rows.Count <= 6 Then Exit Sub
        liste.Rows.Count = 6
        ' The file is saved in the same tab-separated Unicode format it was read in, so it can be
        ' loaded again the same way.
        liste.SaveGrid(datei, C1.Win.C1FlexGrid.FileFormatEnum.TextTab, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        DemoGrenzeMelden()
    End Sub
End Class
