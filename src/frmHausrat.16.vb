Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text.RegularExpressions
Imports C1.Win.C1FlexGrid

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

#Region "Datenbank öffnen"
    ''' <summary>
    ''' Saves the current file's list, options and extra field settings before the start window is
    ''' shown again, because DatenbankLaden empties List1 before it loads the chosen file.
    ''' Cancelling the window keeps the old file without loading anything.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' The old name and kind are kept so that a cancelled start window can put them back.
        Dim altDatBank As String = datBank
        Dim altDb As String = db

        Savelist1()
        SaveOptionen()
        SaveEinstZusatzfelder()
        ' The start window hidden after the start keeps its old file list; a new one lists the
        ' files as they are now. Dispose raises no FormClosed, so DeAkt stays as it is.
        frmSplash.Dispose()
        ' DeAkt is reset just before ShowDialog, so only a close during this dialog counts as a
        ' cancel.
        DeAkt = False
        frmSplash.ShowDialog()
        ' Mono leaves this window disabled after the start window is hidden.
        Me.Enabled = True
        ' GoStart hides the window after setting datBank and db; closing it sets DeAkt.
        If DeAkt = True Then
            DeAkt = False
            datBank = altDatBank
            db = altDb
            Exit Sub
        End If
        ' Reached only when a file was chosen; at this point datBank holds the bare file name that
        ' DatenbankLaden expects.
        DatenbankLaden()
    End Sub

    ''' <summary>
    ''' Loads the file named by datBank (bare file name) and db the way frmHausrat_Load does after
    ''' the start window: extra fields, captions, list, labels, filters and the first record.
    ''' </summary>
    Private Sub DatenbankLaden()
        Dim farbe As Color = List1.Styles.Alternate.BackColor
        ' ivw is True for every kind except "dvw". It decides below which menu items and controls
        ' are visible.
        Dim ivw As Boolean = (db <> "dvw")

        LadeEinstZusatzfelder()
        ZusatzfelderModus()
        Me.Text = sPfad & datBank
        TabListeEinrichten()
        ' TabListeEinrichten resets the stripe colour chosen by the user.
        List1.Styles.Alternate.BackColor = farbe
        ' The photo column is switched off for the new file, and the menu text matches that state.
        FotoOn = False
        mnuFotosTab.Text = "Fotos in Liste anzeigen"
        ' From here on, datBank holds the full path. Callers must set the bare name first, or
        ' PfadUser would be prefixed twice; mnuWiederherst_Click strips it with Path.GetFileName
        ' for this reason.
        datBank = PfadUser & datBank
        ' While rows are cleared, loaded and sorted, List1_RowColChange must not load fields for
        ' each intermediate row. FelderLaden runs once further down instead.
        NoRowColChange = True
        ' Only the header row is kept, so a missing file leaves an empty list rather than the
        ' previous file's records.
        List1.Rows.Count = 1
        If My.Computer.FileSystem.FileExists(datBank) Then
            ' The file is tab-separated text in Unicode encoding, read as displayed.
            List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        End If
        ' The records are sorted by Beschreibung, the order that txtBeschreibung_LostFocus keeps
        ' after an edit.
        List1.Sort(SortFlags.Ascending, CInt(Beschreibung))
        If List1.Rows.Count > 1 Then
            List1.Row = 1
            List1.RowSel = 1
        End If
        NoRowColChange = False
        ' Index 26 is the tab after the 26 letter tabs A to Z. SelectTab raises no MouseClick, so
        ' this only marks the tab and filters nothing.
        TabControl1.SelectTab(26)
        cboGruppen_Read()

        ' The dvw kind hides documents, extra fields, diagram, insurance and import, as at start.
        For Each item As ToolStripItem In New ToolStripItem() {mnuDokument, tlbDokZeigen, mnuAlleSchWertAus, mnuWaehrungBearb, mnuVerwSchaetzWerte, mnuHilfeSchaetzWert, mnuResetLabel, sepSwAus, sepAlleLab, mnuDiagrKat, tlbDiagramm, mnuVersInfo, mnuInfVers, mnuImport, mnuImpCsv}
            ' Each item's visibility is set both ways, so opening an ordinary file after a dvw
            ' file shows these items again.
            item.Visible = ivw
        Next
        btnDokHolen.Visible = ivw
        If ivw Then
            Me.tlbNewDs.ToolTipText = "Neuen Artikel hinzufügen"
        Else
            Me.tlbNewDs.ToolTipText = "Neue Daten hinzfügen"
            ' The dvw kind also hides the estimated value, the difference and their sums.
            MenueAlleschWertAus()
            For Each c As Control In New Control() {lblSchaetzwert, lblSumSchaetzw, lblDifferenz, txtSchWert, lblSumSchWert, txtDiff, btnHilfeSchW}
                c.Visible = False
            Next
        End If
        ' The fields are loaded only when a record exists; row 1 was selected above.
        If List1.Rows.Count > 1 Then FelderLaden()

        ' A file without a label file of its own gets the default captions, not the last file's.
        If My.Computer.FileSystem.FileExists(PfadADR & "Label\Label-" & Path.GetFileNameWithoutExtension(datBank) & ".dat") Then
            Ladelabels()
        Else
            mnuResetLabel_Click(Nothing, Nothing)
        End If
        ' Columns 2 and 4 take the label texts that were just loaded or reset. Because of this,
        ' these lines must come after the label step.
        List1.Cols(2).Caption = lblBeschreibung.Text
        List1.Cols(4).Caption = lblRaum.Text
        mnuRaumNewDB.Text = lblRaum.Text + " in neue Datenbank exportieren"
        ' GarTage decides whether guarantee durations count in days or in months; only the
        ' captions change here.
        If GarTage = True Then
            lblGarDauer.Text = "Laufzeit Tage"
            lblGarRest.Text = "Restlaufzeit Tage"
        Else
            lblGarDauer.Text = "Laufzeit Monate"
            lblGarRest.Text = "Restlaufzeit Monate"
        End If

        ' An empty file starts with a first entry, as at start.
        If List1.Rows.Count < 2 Then imgNew_MouseClick(Nothing, Nothing)
        ' The filter, search and year lists are filled last, after the list holds this file's
        ' records and any first entry.
        FilterLaden()
        FilterSuchenLaden()
        ListeJahr()
        ' The header row is not counted: a grid with 5 rows shows 4 records.
        Me.stbAnzDs.Text = "       Anzahl Datensätze: " & List1.Rows.Count - 1
    End Sub
#End Region

#Region "Sicherungskopie"
    Private Sub mnuSicherung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSicherung.Click
        ' The list is saved first, so the backup holds the current state.
        Savelist1()
        ' Without Sicherung.txt SichernBeiEnde does nothing, so the folder is asked for first.
        If Not My.Computer.FileSystem.FileExists(PfadUser & "Sicherung.txt") Then
            mnuPfadSicherung_Click(Nothing, Nothing)
        End If
        ' Checked again because the folder dialog may have been cancelled without Sicherung.txt
        ' being written.
        If My.Computer.FileSystem.FileExists(PfadUser & "Sicherung.txt") Then
            SichernBeiEnde()
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a backup folder, checks that it holds a Daten folder, and after a
    ''' confirmation copies it over PfadADR. The restored file is then loaded.
    ''' </summary>
    Private Sub mnuWiederherst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWiederherst.Click
        Dim dlg As New FolderBrowserDialog
        Dim Pfad As String = ""
        Dim f As Integer

        ' The backups lie in weekday folders below the path of Sicherung.txt.
        If My.Computer.FileSystem.FileExists(PfadUser & "Sicherung.txt") Then
            ' The first field of Sicherung.txt is read as the backup path. Without the file, Pfad
            ' stays empty, DirectoryExists fails, and the dialog opens at its default folder.
            f = FreeFile()
            FileOpen(f, PfadUser & "Sicherung.txt", OpenMode.Input)
            Input(f, Pfad)
            FileClose(f)
        End If
        dlg.Description = "Wählen Sie den Ordner der Sicherungskopie (Ordner eines Wochentags) aus."
        dlg.ShowNewFolderButton = False
        If My.Computer.FileSystem.DirectoryExists(Pfad) Then dlg.SelectedPath = Pfad
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
        Pfad = dlg.SelectedPath
        dlg.Dispose()

        ' SichernBeiEnde copies the whole data root, so a backup holds its folder Daten.
        If Not My.Computer.FileSystem.DirectoryExists(Path.Combine(Pfad, "Daten")) Then
            MessageBox.Show("Der Ordner  " & Pfad & "  enthält keine Sicherungskopie der Hausratverwaltung.", "Sicherungskopie wiederherstellen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The default button is No, so pressing Enter does not overwrite the data.
        If MessageBox.Show("Alle Daten werden durch die Sicherungskopie aus" & vbCrLf & Pfad & vbCrLf & "ersetzt. Soll die Sicherungskopie wiederhergestellt werden?", "Sicherungskopie wiederherstellen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            ' Any copy error ends here with a message. The list in memory is then neither reloaded
            ' nor saved.
            CopyFolder(Pfad, PfadADR, True, True)
        Catch err As Exception
            ' The cursor is reset before the message, so it does not stay on the wait cursor while
            ' the message waits.
            Me.Cursor = Cursors.Default
            MessageBox.Show("Fehler beim Kopieren des Ordners " + Pfad + vbNewLine + err.Message, "Fehler beim kopieren", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default

        ' The restored file is loaded; the list in memory is not saved over it.
        datBank = Path.GetFileName(datBank)
        DatenbankLaden()
        MessageBox.Show("Die Sicherungskopie wurde wiederhergestellt.", "Sicherungskopie wiederherstellen", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region "Bild einfügen / drehen"
    Private Sub mnuBildHolen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBildHolen.Click, tlbFotoHolen.Click
        ' Only the file name is cleared; LastPfad below makes the next dialog open in the last
        ' folder used.
        Me.OpenFileDialog1.Filter = "Bilder (*.jpg;*.jpeg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif|Alle Dateien (*.*)|*.*"
        Me.OpenFileDialog1.FileName = ""
        If Directory.Exists(LastPfad) Then Me.OpenFileDialog1.InitialDirectory = LastPfad
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        PfadNewFoto = OpenFileDialog1.FileName
        LastPfad = Path.GetDirectoryName(PfadNewFoto)
        FotoHolen()
    End Sub

    Private Sub Image1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Image1.DragEnter
        ' Only file drops are accepted, and they are shown as a copy.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Image1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Image1.DragDrop
        Dim dateien() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
        If dateien Is Nothing OrElse dateien.Length = 0 Then Exit Sub
        ' When several files are dropped, only the first one is used.
        PfadNewFoto = dateien(0)
        FotoHolen()
    End Sub

    ''' <summary>
    ''' Copies the picture PfadNewFoto into PfadFotos under a new name and gives it to the current
    ''' record. The name is built like the document names: description, "_foto" and the time.
    ''' </summary>
    Private Sub FotoHolen()
        ' Without a current record, the picture would have no row to belong to.
        If List1.Row <= 0 Then Exit Sub
        ' Backslash, &, dot, comma, !, ?, ;, :, slash and parentheses are removed, then double
        ' quotes. For example, "Tisch, rund (alt)" becomes "Tisch rund alt", followed by "_foto",
        ' 14 time digits and the original extension.
        Dim beschr1 As String = Regex.Replace(txtBeschreibung.Text, "[\\&.,!?;:/()]", "")
        beschr1 = Regex.Replace(beschr1, "[""]", "")
        Dim neuName As String = beschr1 & "_foto" & Now.ToString("yyyyMMddHHmmss", System.Globalization.CultureInfo.InvariantCulture) & Path.GetExtension(PfadNewFoto)
        ' A trailing backslash is added so that the folder and the name can simply be joined.
        If PfadFotos.EndsWith("\") = False Then PfadFotos = PfadFotos & "\"

        Try
            ' An existing file of that name is overwritten. If the copy or the display throws, the
            ' record keeps its old photo, because SetData only runs after the Try.
            File.Copy(PfadNewFoto, PfadFotos & neuName, True)
            FullPfadFoto = PfadFotos & neuName
            FotoAnzeigen()
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren von Datei " & PfadNewFoto & vbCrLf & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        FotoName = neuName
        ' Only the file name goes into the list; the folder comes from PfadFotos.
        List1.SetData(List1.Row, PfadFoto, neuName)
        mnuFotoOpen.Enabled = True
        mnuFotoOpenWith.Enabled = True
        mnuFotoLoeschen.Enabled = True
        mnuDrehen90.Enabled = True
        tlbDrehen90.Enabled = True
        tlbBildAnzeigen.Enabled = True
        stbPfadFoto.Text = "Foto: " & FotoName
        If FotoOn Then ResizePicture()
        ' The list is saved at once, so the stored name is on disk together with the copied
        ' picture.
        Savelist1()
    End Sub

    ''' <summary>
    ''' Shows FullPfadFoto in Image1. The picture is read through a stream into a copy, so the
    ''' file stays free (Image.FromFile would keep it open) and the path is taken as the program
    ''' writes it.
    ''' </summary>
    Private Sub FotoAnzeigen()
        ' Image1 lets go of the old bitmap before it is disposed, so the control never paints a
        ' disposed image.
        Image1.Image = Nothing
        If img IsNot Nothing Then img.Dispose()
        Using fs As New FileStream(FullPfadFoto, FileMode.Open, FileAccess.Read)
            Using bild As Image = Image.FromStream(fs)
                ' New Bitmap copies the pixels, so the bitmap stays valid after the stream and the
                ' source image are closed by the Using blocks.
                img = New Bitmap(bild)
            End Using
        End Using
        Image1.Width = PanelFoto.Width
        Image1.Height = PanelFoto.Height
        Image1.BackColor = Color.WhiteSmoke
        Image1.Image = img
        FotoResize()
    End Sub

    ''' <summary>
    ''' Turns the picture file itself 90 degrees clockwise and writes it back in its own format; for
    ''' example, 800×600 becomes 600×800.
    ''' </summary>
    Private Sub mnuDrehen90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrehen90.Click, tlbDrehen90.Click
        Dim format As System.Drawing.Imaging.ImageFormat
        Dim bild As Bitmap

        If Not My.Computer.FileSystem.FileExists(FullPfadFoto) Then
            MessageBox.Show("Es ist kein Bild zum Drehen vorhanden.", "Bild drehen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' The shown picture may hold the file open (FelderLaden uses Image.FromFile), so it is
            ' released before the file is written.
            Image1.Image = Nothing
            If img IsNot Nothing Then img.Dispose() : img = Nothing
            Using fs As New FileStream(FullPfadFoto, FileMode.Open, FileAccess.Read)
                Using alt As Image = Image.FromStream(fs)
                    ' The format is taken from the image read from the file, because the copy made
                    ' by New Bitmap does not carry the file's format.
                    format = alt.RawFormat
                    bild = New Bitmap(alt)
                End Using
            End Using
            bild.RotateFlip(RotateFlipType.Rotate90FlipNone)
            ' FileMode.Create empties the file before the turned picture is written into it.
            Using fs As New FileStream(FullPfadFoto, FileMode.Create, FileAccess.Write)
                bild.Save(fs, format)
            End Using
            bild.Dispose()
            ' The picture is shown again from the rewritten file.
            FotoAnzeigen()
            If FotoOn Then ResizePicture()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Bild drehen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
#End Region

#Region "Export / Liste drucken"
    Private Sub mnuCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCSV.Click
        ListeExportieren("csv", "CSV Datei (*.csv)|*.csv")
    End Sub

    Private Sub mnuExcel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExcel7.Click
        ListeExportieren("xlsx", "Excel Datei (*.xlsx)|*.xlsx")
    End Sub

    ''' <summary>
    ''' Writes every record (hidden ones too) with the column captions, through the grid's own
    ''' save as in the table view.
    ''' </summary>
    Private Sub ListeExportieren(ByVal endung As String, ByVal dateiFilter As String)
        Dim xDialog As New SaveFileDialog
        xDialog.DefaultExt = endung
        xDialog.Filter = dateiFilter
        ' Day and month are not padded: day 5 of month 3 gives "Hausrat Export-53" followed by the
        ' year.
        xDialog.FileName = "Hausrat Export-" + Now.Day.ToString + Now.Month.ToString + Now.Year.ToString
        xDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If xDialog.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim xFileName As String = xDialog.FileName
        ' The dialog has already asked before overwriting; the old file is deleted so that
        ' SaveGrid writes a new one.
        If My.Computer.FileSystem.FileExists(xFileName) Then Kill(xFileName)
        If endung = "csv" Then
            ' IncludeFixedCells writes the header row, so the column captions are exported as
            ' well.
            List1.SaveGrid(xFileName, FileFormatEnum.TextComma, FileFlags.IncludeFixedCells)
        Else
            List1.SaveGrid(xFileName, FileFormatEnum.Excel, FileFlags.IncludeFixedCells Or FileFlags.OpenXml)
        End If
        MessageBox.Show("Hausrat wurden exportiert nach:" + vbCrLf + xFileName, "Export Hausrat", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub mnuListeDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListeDrucken.Click
        Dim i As Integer
        Dim z As Integer

        ' The hidden grdPrint takes Beschreibung and Raum of the records shown in the list.
        With Me.grdPrint
            .Clear()
            ' Row 0 holds the two captions; each record then adds one row.
            .Cols.Count = 2
            .Rows.Count = 1
            .SetData(0, 0, lblBeschreibung.Text)
            .SetData(0, 1, lblRaum.Text)
            For i = 1 To List1.Rows.Count - 1
                ' Only visible rows are printed, so an active filter or letter tab limits the
                ' printout.
                If List1.Rows(i).Visible Then
                    .Rows.Count = .Rows.Count + 1
                    z = .Rows.Count - 1
                    .SetData(z, 0, List1.GetData(i, Beschreibung))
                    .SetData(z, 1, List1.GetData(i, Raum))
                End If
            Next
            .Cols(0).Width = 450
            .Cols(1).Width = 250
        End With
        Me.grdPrint.PrintParameters.HeaderFont = New Font("Arial", 11, FontStyle.Regular)
        Me.grdPrint.PrintParameters.FooterFont = New Font("Arial", 8, FontStyle.Italic)
        ' The grid fills {0} and {1} with the page number and the page count.
        Me.grdPrint.PrintGrid("Liste " & lblBeschreibung.Text & " und " & lblRaum.Text, PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.FitToPageWidth, _
                              "Hausrat: " & Path.GetFileNameWithoutExtension(datBank), vbTab & vbTab & "Seite {0} von {1}")
    End Sub
#End Region

#Region "Optionen: Passwort, Startfenster, Verknüpfung"
    Private Sub mnuPsw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPsw.Click
        Dim neuPW As String
        ' 1 means the password is asked at start; it becomes 0 only when a set password is
        ' removed.
        Dim schutz As Short = 1
        Dim f As Integer

        neuPW = InputBox("Geben Sie das Passwort ein, das bei jedem Programmstart abgefragt wird.", "Passwort einrichten", "")
        If neuPW = "" Then
            ' An empty entry removes a password that is set; without one nothing changes.
            If PW <> "" AndAlso MessageBox.Show("Soll das Passwort entfernt werden?", "Passwort einrichten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                schutz = 0
            Else
                MessageBox.Show("Es wurde kein Passwort eingegeben." & vbCrLf & "Das Passwort wurde nicht geändert.", "Passwort einrichten", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        ElseIf InputBox("Wiederholen Sie das Passwort.", "Passwort einrichten", "") <> neuPW Then
            MessageBox.Show("Die Eingaben stimmen nicht überein." & vbCrLf & "Das Passwort wurde nicht geändert.", "Passwort einrichten", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The file is rewritten completely. When the password is removed, the empty password and 0
        ' are written.
        f = FreeFile()
        Try
            ' PasswordLesen reads the password, then 1 = ask at start.
            FileOpen(f, PfadUser & "hsrt.psw", OpenMode.Output)
            WriteLine(f, neuPW, schutz)
            FileClose(f)
        Catch ex As Exception
            ' The file is also closed here, because FileOpen may have succeeded before WriteLine
            ' failed.
            FileClose(f)
            MessageBox.Show("Fehler beim Schreiben der Datei hsrt.psw")
            Exit Sub
        End Try
        ' PW in memory changes only after the file was written.
        PW = neuPW
        If schutz = 1 Then
            MessageBox.Show("Das Passwort wurde eingerichtet." & vbCrLf & "Es wird beim nächsten Programmstart abgefragt.", "Passwort einrichten", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Das Passwort wurde entfernt.", "Passwort einrichten", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub mnuAnzStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAnzStart.Click
        ' frmSplash's rule: with more than one file the start window is needed to choose one.
        If DateienAnzahl() > 1 And mnuAnzStart.Checked = False Then
            MessageBox.Show("Das Startfenster kann nicht deaktiviert werden!" & vbCrLf & "Wenn mehr als eine Hausrat-Datenbank angelegt wurde, muss zur Auswahl der Datenbank das Startfenster angezeigt werden!", "Startfenster ausblenden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            mnuAnzStart.Checked = True
        End If
        NoSplash = Not mnuAnzStart.Checked
        SaveOptionen()
    End Sub

    Private Sub mnuVerkn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVerkn.Click
        Dim shell As Object
        Dim link As Object
        Dim desktop As String

        Try
            ' WScript.Shell is created and called through late binding. If it cannot be created,
            ' for example where the COM object is missing, the Catch shows the reason.
            shell = CreateObject("WScript.Shell")
            desktop = shell.SpecialFolders("Desktop")
            ' CreateShortcut opens a link of that name if one exists, so Save replaces an older
            ' shortcut.
            link = shell.CreateShortcut(Path.Combine(desktop, "Hausratverwaltung.lnk"))
            link.TargetPath = Application.ExecutablePath
            link.WorkingDirectory = Application.StartupPath
            link.Description = "Hausratverwaltung"
            link.Save()
            MessageBox.Show("Die Verknüpfung wurde auf dem Desktop eingerichtet.", "Verknüpfung einrichten", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Die Verknüpfung konnte nicht eingerichtet werden." & vbCrLf & ex.Message, "Verknüpfung einrichten", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "Schrift"
    Private Sub mnuFontSizeAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFontSizeAuto.Click
        ' fManuell is the opposite of the automatic check. The manual size and name menus can be
        ' used only in manual mode.
        fManuell = Not mnuFontSizeAuto.Checked
        mnuOptFontTxt.Enabled = fManuell
        mnufNameTxt.Enabled = fManuell
        If fManuell Then
            FontGroesseHaken()
            mnuFontSizeAuto.Text = "Schriftgröße automatisch an Fenstergröße anpassen (ausgeschaltet)"
        Else
            mnuFontSizeAuto.Text = "Schriftgröße automatisch an Fenstergröße anpassen (eingeschaltet)"
        End If
        FontTextfelderAnp(Me, fManuell)
        SaveOptionen()
    End Sub

    Private Sub mnuf8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuf8.Click, mnuf9.Click, mnuf10.Click, mnuf12.Click
        ' The size is taken from the item's text; for example, the item "10" sets fontSi to 10.
        fontSi = CInt(CType(sender, ToolStripMenuItem).Text)
        FontGroesseHaken()
        FontTextfelderAnp(Me, True)
        SaveOptionen()
    End Sub

    Private Sub mnuFontTyp_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFontTyp.DropDownClosed
        ' An empty entry would leave the text fields without a font name, so it is ignored.
        If mnuFontTyp.Text = "" Then Exit Sub
        fName = mnuFontTyp.Text
        FontTextfelderAnp(Me, True)
        SaveOptionen()
    End Sub

    Private Sub FontGroesseHaken()
        ' Exactly one item is checked when fontSi is 8, 9, 10 or 12; with any other size, none is.
        mnuf8.Checked = (fontSi = 8)
        mnuf9.Checked = (fontSi = 9)
        mnuf10.Checked = (fontSi = 10)
        mnuf12.Checked = (fontSi = 12)
    End Sub

    ''' <summary>
    ''' Font size of the list (menu items 8, 9, 10, 12).
    ''' </summary>
    Private Sub mnu8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu8.Click, mnu9.Click, mnu10.Click, mnu12.Click
        ' This font applies only to the list, in the font name fName. Clicking "12" checks mnu12
        ' alone.
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        For Each m As ToolStripMenuItem In New ToolStripMenuItem() {mnu8, mnu9, mnu10, mnu12}
            m.Checked = (m Is item)
        Next
        Me.List1.Font = New Font(fName, CInt(item.Text), FontStyle.Regular)
    End Sub
#End Region

#Region "Zusatzfelder"
    Private Sub mnuSchaetzwert2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSchaetzwert2.Click
        ' Each mode menu follows the same order: set optFelderSchW, apply it, save it, then reload
        ' the current record so the fields show that mode.
        optFelderSchW = ""
        ZusatzfelderModus()
        SaveEinstZusatzfelder()
        FelderLaden()
    End Sub

    Private Sub mnuZweiteWaehrung2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZweiteWaehrung2.Click
        ' A second currency needs its factor and code.
        If optUmrFaktor = "" AndAlso Not FaktorAbfragen() Then Exit Sub
        optFelderSchW = "WaehrungOn"
        ZusatzfelderModus()
        SaveEinstZusatzfelder()
        FelderLaden()
    End Sub

    Private Sub mnuNettoMwst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNettoMwst2.Click
        optFelderSchW = "MwStOn"
        ZusatzfelderModus()
        SaveEinstZusatzfelder()
        FelderLaden()
    End Sub

    Private Sub mnuAlleSchWertAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlleSchWertAus.Click
        ' OptFelderOld remembers the mode to return to: "MwStOn" becomes "AlleOff" and then
        ' "MwStOn" again.
        If optFelderSchW = "AlleOff" Then
            optFelderSchW = OptFelderOld
        Else
            OptFelderOld = optFelderSchW
            optFelderSchW = "AlleOff"
        End If
        ZusatzfelderModus()
        SaveEinstZusatzfelder()
    End Sub

    ''' <summary>
    ''' Netto and MwSt for every record, from its purchase price: Schätzwert column = net,
    ''' Differenz column = VAT.
    ''' </summary>
    Private Sub mnuNettoMwSt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNettoMwSt.Click
        Dim i As Integer
        Dim brutto As Double
        Dim netto As Double

        ' The rate as btnNettoMwSt_Click takes it.
        If IsNumeric(txtMwSt.Text) Then mwst = CInt(txtMwSt.Text)
        List1.Redraw = False
        ' Every row, hidden ones too. For example, a purchase price of 119 at 19 percent gives a
        ' net of 119 / 1.19 = 100 and VAT of 19.
        For i = 1 To List1.Rows.Count - 1
            brutto = ZellWert(i, EinkPreis)
            netto = brutto / (1 + mwst / 100)
            List1.SetData(i, Schaetzwert, Format(netto, "Standard"))
            List1.SetData(i, Differenz, Format(brutto - netto, "Standard"))
        Next
        List1.Redraw = True
        ' The sums and the shown record are refreshed from the changed cells.
        SummenErmitteln()
        FelderLaden()
    End Sub

    Private Sub mnuEinkpreisToWaehrung2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEinkpreisToWaehrung2.Click
        Dim i As Integer
        If optUmrFaktor = "" AndAlso Not FaktorAbfragen() Then Exit Sub
        ' The stored factor text is converted in the current culture; each Schätzwert becomes
        ' EinkPreis × factor, for example 100 × 1.1 = 110.
        Dim faktor As Double = CDbl(optUmrFaktor)
        List1.Redraw = False
        For i = 1 To List1.Rows.Count - 1
            List1.SetData(i, Schaetzwert, Format(ZellWert(i, EinkPreis) * faktor, "Standard"))
        Next
        List1.Redraw = True
        SummenErmitteln()
        FelderLaden()
    End Sub

    Private Sub mnuAlleSchtzwReset2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlleSchtzwReset2.Click
        Dim i As Integer
        List1.Redraw = False
        For i = 1 To List1.Rows.Count - 1
            List1.SetData(i, Schaetzwert, Format(0, "Standard"))
            ' With Schätzwert at 0, Differenz becomes the full purchase price; for example, 250
            ' stays 250.
            List1.SetData(i, Differenz, Format(ZellWert(i, EinkPreis) - ZellWert(i, Schaetzwert), "Standard"))
        Next
        List1.Redraw = True
        SummenErmitteln()
        FelderLaden()
    End Sub

    Private Sub mnuUmrechnenWaehrung2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUmrechnenWaehrung2.Click
        Dim i As Integer
        ' Unlike the other currency menus, this always asks for the factor. It then multiplies the
        ' existing Schätzwert, so running it twice with factor 2 turns 50 into 100 and then 200.
        If Not FaktorAbfragen() Then Exit Sub
        Dim faktor As Double = CDbl(optUmrFaktor)
        List1.Redraw = False
        For i = 1 To List1.Rows.Count - 1
            List1.SetData(i, Schaetzwert, Format(ZellWert(i, Schaetzwert) * faktor, "Standard"))
        Next
        List1.Redraw = True
        SummenErmitteln()
        FelderLaden()
    End Sub

    Private Sub btnUmrechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUmrechnen.Click
        If List1.Row <= 0 Then Exit Sub
        If optUmrFaktor = "" AndAlso Not FaktorAbfragen() Then Exit Sub
        ' Only the current record changes, computed from its purchase price rather than from the
        ' field's text.
        txtSchWert.Text = Format(ZellWert(List1.Row, EinkPreis) * CDbl(optUmrFaktor), "Standard")
        List1.SetData(List1.Row, Schaetzwert, txtSchWert.Text)
        SummenErmitteln()
    End Sub

    ''' <summary>
    ''' Recomputes every record: EinkPreis = quantity × PreisJeStck. For example, 3 × 12.50 = 37.50,
    ''' and with a Schätzwert of 30 the Differenz is 7.50. The difference is stored with its sign.
    ''' </summary>
    Private Sub SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem.Click
        Dim i As Integer
        Dim stck As Double
        Dim ek As Double

        List1.Redraw = False
        For i = 1 To List1.Rows.Count - 1
            ' An empty quantity counts as 1, as when the record is shown.
            stck = 1
            If IsNumeric(List1.GetData(i, Stueck)) Then stck = CDbl(List1.GetData(i, Stueck))
            ek = stck * ZellWert(i, PreisJeStck)
            List1.SetData(i, EinkPreis, Format(ek, "Standard"))
            List1.SetData(i, Differenz, Format(ek - ZellWert(i, Schaetzwert), "Standard"))
        Next
        List1.Redraw = True
        SummenErmitteln()
        FelderLaden()
    End Sub

    ''' <summary>
    ''' The number in a cell of the list; empty or not a number counts as 0.
    ''' </summary>
    Private Function ZellWert(ByVal zeile As Integer, ByVal spalte As Integer) As Double
        ' & "" turns an empty cell (Nothing) into a string, so IsNumeric always gets text. A text
        ' such as "abc" counts as 0.
        Dim s As String = List1.GetData(zeile, spalte) & ""
        If IsNumeric(s) Then Return CDbl(s)
        Return 0
    End Function
#End Region

End Class
