Imports C1.Win.C1FlexGrid

Partial Public Class frmTabelle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Photo width and height in pixels, changed in steps of 20 by tlbPlus and tlbMinus, each
    ''' followed by ResizePicture. Starting from 80, the minus button stops at 20 (80, 60, 40, 20),
    ''' while the plus button has no upper limit.
    ''' </summary>
    Private FotoGroesse As Integer = 80     'Breite und Höhe der Fotos in der Tabelle (Pixel)

#Region "Export"

    ''' <summary>
    ''' Writes grdTabelle itself, with every row including hidden and summary rows, rather than the
    ''' filtered copy in grdExport that the CSV and database exports use.
    ''' </summary>
    Private Sub mnuExcel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExcel7.Click
        Dim xResult As Boolean
        Dim xFileName As String = ""
        Dim xDialog As New SaveFileDialog
        xDialog.DefaultExt = "xlsx"
        xDialog.Filter = "Excel Datei (*.xlsx)|*.xlsx"
        ' Day, month and year are joined without separators or zero padding, so the suggested name
        ' changes length from day to day.
        xDialog.FileName = "Hausrat Export Excel-" + Now.Day.ToString + Now.Month.ToString + Now.Year.ToString
        xDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' xResult first holds whether the dialog was confirmed, then whether the chosen file
        ' already exists.
        xResult = xDialog.ShowDialog() = DialogResult.OK

        If xResult = True Then
            xFileName = xDialog.FileName
            xResult = My.Computer.FileSystem.FileExists(xFileName)
            ' The dialog's overwrite question has already been answered at this point, so an
            ' existing file is deleted before SaveGrid writes the new one.
            If xResult = True Then Kill(xFileName)
            ' For the duration of SaveGrid the grid gets transparent alternate rows and flat
            ' single borders. The three lines after the save put back aktColor, Border and Linien,
            ' so those fields must hold the screen look at this point.
            grdTabelle.Styles.Alternate.BackColor = Color.Transparent
            grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
            grdTabelle.Styles.Normal.Border.Style = BorderStyleEnum.Flat
            ' IncludeFixedCells also writes the header row; OpenXml selects the .xlsx format that
            ' the dialog offers.
            grdTabelle.SaveGrid(xFileName, FileFormatEnum.Excel, FileFlags.IncludeFixedCells Or FileFlags.OpenXml)
            grdTabelle.Styles.Alternate.BackColor = aktColor
            grdTabelle.BorderStyle = Border
            grdTabelle.Styles.Normal.Border.Style = Linien
            MessageBox.Show("Hausrat wurden exportiert nach:" + vbCrLf + xFileName, "Export Hausrat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The /e,/select, switch opens Explorer with the new file highlighted in its folder.
            Process.Start("explorer", "/e,/select," + xFileName)
        End If
    End Sub

    ''' <summary>
    ''' Exports every data row, including rows hidden by a filter, because CsvExport always passes
    ''' nurSichtbare = False.
    ''' </summary>
    Private Sub mnuCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCSV.Click
        CsvExport(False)
    End Sub

    Private Sub mnuExpCsvGrp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpCsvGrp.Click
        ' Without this check CsvExport(True) would write a file holding only the header row.
        If grdTabelle.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es sind keine Zeilen ausgewählt! Wählen Sie zuerst die zu exportierenden Zeilen per Maus + [STRG]-Taste aus.", "Markierte Artikel exportieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            CsvExport(True)
        End If
    End Sub

    ' CSV mit Komma, erste Zeile die Spaltennamen (grdExport, TabExportEinrichten).
    Private Sub CsvExport(ByVal nurMarkierte As Boolean)
        ' Cancelling the dialog returns before grdExport is refilled, so the last export's
        ' contents stay in place.
        Dim xDialog As New SaveFileDialog
        xDialog.DefaultExt = "csv"
        xDialog.Filter = "CSV Datei (*.csv)|*.csv"
        xDialog.FileName = "Hausrat Export CSV-" + Now.Day.ToString + Now.Month.ToString + Now.Year.ToString
        xDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If xDialog.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Hidden rows are copied as well; with nurMarkierte only selected rows are copied, whether
        ' visible or not.
        ExportZeilenKopieren(nurMarkierte, False)
        ' UTF-8 comma text with the header row, unlike the tab-separated Unicode format of the
        ' database files.
        grdExport.SaveGrid(xDialog.FileName, FileFormatEnum.TextComma, FileFlags.IncludeFixedCells, System.Text.Encoding.UTF8)
        MessageBox.Show("Hausrat wurden exportiert nach:" + vbCrLf + xDialog.FileName, "Export Hausrat", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub mnuExportVra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportVra.Click
        NeueDatenbank(False)
    End Sub

    Private Sub mnuMarkiertToNewDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMarkiertToNewDB.Click
        If grdTabelle.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es sind keine Zeilen ausgewählt! Wählen Sie zuerst die zu exportierenden Zeilen per Maus + [STRG]-Taste aus.", "Markierte Artikel exportieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            NeueDatenbank(True)
        End If
    End Sub

    ' Die sichtbaren (oder nur die markierten) Zeilen als neue Datenbank im Datenordner.
    Private Sub NeueDatenbank(ByVal nurMarkierte As Boolean)
        Dim anzahl As Integer
        Dim xDialog As New SaveFileDialog
        ' The dialog is limited to the database extension, and the default folder is PfadUser.
        xDialog.DefaultExt = db
        xDialog.Filter = "Hausrat Datenbank (*." & db & ")|*." & db
        xDialog.InitialDirectory = PfadUser
        If xDialog.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Die geöffnete Datenbank würde sonst durch die Auswahl ersetzt.
        If xDialog.FileName = datBank Then
            MessageBox.Show("Die geöffnete Datenbank kann nicht überschrieben werden.", "Export neue Datenbank", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Only visible rows are copied, so an active filter decides which records end up in the
        ' new database. The count is the number of rows written.
        anzahl = ExportZeilenKopieren(nurMarkierte, True)
        ' Same format and flags as DatenbankSpeichern uses for datBank, so the result has the
        ' layout of a database file.
        grdExport.SaveGrid(xDialog.FileName, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        MessageBox.Show(anzahl & " Datensätze wurden exportiert nach:" + vbCrLf + xDialog.FileName, "Export neue Datenbank", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ' Kopiert die Datenzeilen nach grdExport und gibt ihre Anzahl zurück.
    Private Function ExportZeilenKopieren(ByVal nurMarkierte As Boolean, ByVal nurSichtbare As Boolean) As Integer
        Dim j, c, n As Integer
        Dim wert As Object

        ' Shrinking to one row keeps only the header row of grdExport and drops the rows of any
        ' earlier export.
        grdExport.Rows.Count = 1
        ' Starts at 1 because row 0 is the header row.
        For j = 1 To grdTabelle.Rows.Count - 1
            ' Summenzeilen (Spalte 0 = "s") gehören nicht zu den Daten.
            If CStr(grdTabelle.GetData(j, 0)) = "s" Then Continue For
            ' The two filters combine: with both set, a row must be selected and visible to be
            ' copied.
            If nurMarkierte AndAlso Not grdTabelle.Rows(j).Selected Then Continue For
            If nurSichtbare AndAlso Not grdTabelle.Rows(j).Visible Then Continue For

            ' Appends one row; n is its index, equal to the old row count.
            n = grdExport.Rows.Count
            grdExport.Rows.Count = n + 1
            ' Column 0 is not copied, so every exported row leaves column 0 empty.
            For c = 1 To grdTabelle.Cols.Count - 1
                ' Values are copied as stored in the cell, not as formatted on screen; only the
                ' purchase date is converted.
                wert = grdTabelle.GetData(j, c)
                ' Das Kaufdatum so, wie die Tabelle es zeigt (ohne Uhrzeit).
                If c = Kaufdatum AndAlso IsDate(wert) Then wert = Format(CDate(wert), "dd.MM.yyyy")
                grdExport.SetData(n, c, wert)
            Next
        Next
        ' Excludes the header row. The result is 0 when no row passed the filters, and the saved
        ' file then holds only the header.
        Return grdExport.Rows.Count - 1
    End Function

#End Region

#Region "Löschen und Speichern"

    Private Sub mnuDelAusw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelAusw.Click, tlbDelAusw.Click
        Dim j As Integer

        ' Rows.Selected counts rows marked with Ctrl+click, not the current cell.
        If grdTabelle.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es sind keine Zeilen ausgewählt! Wählen Sie zuerst die zu löschenden Zeilen per Maus + [STRG]-Taste aus.", "Zeilen löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("Sollen die ausgewählten Zeilen (" & grdTabelle.Rows.Selected.Count & ") gelöscht werden?", "Zeilen löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        ' Von unten nach oben, damit RemoveItem die noch zu prüfenden Zeilen nicht verschiebt.
        grdTabelle.Redraw = False
        ' Every selected row is removed, including rows hidden by a filter and selected summary
        ' rows.
        For j = grdTabelle.Rows.Count - 1 To 1 Step -1
            If grdTabelle.Rows(j).Selected Then grdTabelle.RemoveItem(j)
        Next
        ' Redraw was off during the loop, so the grid repaints once here instead of after each
        ' RemoveItem.
        grdTabelle.Redraw = True
        ' The file is rewritten at once; there is no undo after the confirmation.
        DatenbankSpeichern()
    End Sub

    Private Sub mnuRowDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRowDelete.Click
        ' A Row below 1 means either the header row or no current row, so there is nothing to
        ' delete.
        If grdTabelle.Row < 1 Then Exit Sub
        ' Shows the Beschreibung cell so that the user can recognise the record.
        If MessageBox.Show("Soll der Datensatz [" & CStr(grdTabelle.GetData(grdTabelle.Row, Beschreibung)) & "] gelöscht werden?", "Datensatz löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        grdTabelle.RemoveItem(grdTabelle.Row)
        DatenbankSpeichern()
    End Sub

    ' Schreibt alle Datenzeilen nach datBank; xDel lässt das Hauptfenster die Datei neu laden.
    Private Sub DatenbankSpeichern()
        ' Both filters are off, so rows hidden by a filter stay in the file and only removed rows
        ' disappear from it.
        ExportZeilenKopieren(False, False)
        ' Replaces the whole content of datBank with the grid's current rows.
        grdExport.SaveGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        xDel = True
        ' Counts every row below the header, whatever column 0 holds; summaries are recalculated
        ' only afterwards.
        lblCount.Text = (grdTabelle.Rows.Count - 1).ToString & "  Datensätze"
        SummenNeuBerechnen()
    End Sub

    ' Zeilen ohne Kennung (nach einem Import) erhalten eine wie in frmHausrat gebildete Kennung.
    Private Sub mnuKennung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKennung.Click
        Dim j As Integer
        Dim anzahl As Integer = 0
        ' Seven parts: year, month, day, hour, minute, second, millisecond.
        Dim dat(6) As String

        For j = 1 To grdTabelle.Rows.Count - 1
            ' Summary rows are skipped, and rows that already have a Kennung keep it.
            If CStr(grdTabelle.GetData(j, Kennung)) = "" AndAlso CStr(grdTabelle.GetData(j, 0)) <> "s" Then
                ' Each number is converted to text without padding. For example, the time
                ' 9:05:07.012 adds 9, 5, 7 and 12, giving 95712 after the date parts.
                dat(0) = Now.Year
                dat(1) = Now.Month
                dat(2) = Now.Day
                dat(3) = Now.Hour
                dat(4) = Now.Minute
                dat(5) = Now.Second
                dat(6) = Now.Millisecond
                ' Die Zeilennummer hält die Kennungen derselben Millisekunde auseinander.
                grdTabelle.SetData(j, Kennung, String.Concat(dat) & j)
                ' For example, with row 3 the generated value ends in …957123.
                anzahl += 1
            End If
        Next
        ' Saves only if something changed; the message is shown even when the count is 0.
        If anzahl > 0 Then DatenbankSpeichern()
        MessageBox.Show(anzahl & " Datensätze haben eine neue Kennung erhalten.", "Kennung initialisieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Einstellungen"

    ' Schreibt Schrift, Größe, Fett und Farbe nach Optionen\OptionenTabelle.dat (wie LadeOptTabelle liest).
    Private Sub SaveOptTabelle()
        Dim PfadName As String = PfadADR
        Dim FreieDatei As Integer

        ' Adds the separator only when PfadADR lacks a trailing backslash, so the path never gets
        ' a doubled one.
        If PfadName.EndsWith("\") = False Then PfadName = PfadName & "\"
        PfadName = PfadName & "Optionen\OptionenTabelle.dat"
        ' FreeFile returns a file number that is not yet in use by the VB file functions.
        FreieDatei = FreeFile()
        Try
            FileOpen(FreieDatei, PfadName, OpenMode.Output)
            ' VB WriteLine writes one line with comma-separated fields, strings in quotes and the
            ' Boolean as #TRUE# or #FALSE#, which is the form Input reads back.
            WriteLine(FreieDatei, tName, tSize, tBold, GridColor)
            FileClose(FreieDatei)
        Catch ex As Exception
            ' Closes the number in the Catch as well, so a failed write does not leave the file
            ' number open.
            FileClose(FreieDatei)
            MessageBox.Show("Fehler beim schreiben in OptionenTabelle.dat")
        End Try
    End Sub

    Private Sub mnuEinstTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEinstTab.Click
        ' Font, size, bold and colour go to OptionenTabelle.dat; the column layout is handled by
        ' SaveMenuSpalten.
        SaveOptTabelle()
        SaveMenuSpalten()
        MessageBox.Show("Die Einstellungen der Tabelle (Schrift, Farbe, Spalten) wurden gespeichert.", "Einstellungen Tabelle", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub mnuEuro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEuro.Click, tlbEuro.Click
        Dim fmt As String

        ' The check mark is toggled first, and the format then follows its new state.
        mnuEuro.Checked = Not mnuEuro.Checked
        If mnuEuro.Checked Then
            ' For 1234.5 this shows 1,234.50 or 1.234,50, depending on the culture's separators,
            ' followed by " €" while checked.
            fmt = "#,##0.00 €"
        Else
            fmt = "#,##0.00"
        End If
        ' The six money columns are addressed through their column index variables and all get the
        ' same format.
        For Each spalte As Integer In New Integer() {EinkPreis, PreisJeStck, SumGes, SumSchaetzw, Schaetzwert, Differenz}
            grdTabelle.Cols(spalte).Format = fmt
        Next
        ' Widens columns 1 to last to fit the new text, with no extra padding; column 0 is left as
        ' it is.
        grdTabelle.AutoSizeCols(1, grdTabelle.Cols.Count - 1, 0)
    End Sub

    Private Sub mnuFontGruppe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFontGruppe.Click
        ' Toggles bold; SchriftSetzen applies the new font and saves it.
        tBold = Not tBold
        SchriftSetzen()
    End Sub

    Private Sub mnuSchriftgroesse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu8.Click, mnu9.Click, mnu10.Click, mnu12.Click
        ' The size comes from the menu item's text, so mnu8, mnu9, mnu10 and mnu12 must show plain
        ' numbers that CSng can parse.
        tSize = CSng(CType(sender, ToolStripMenuItem).Text)
        SchriftSetzen()
    End Sub

    Private Sub SchriftSetzen()
        If tBold Then
            grdTabelle.Font = New Font(tName, tSize, FontStyle.Bold)
        Else
            grdTabelle.Font = New Font(tName, tSize, FontStyle.Regular)
        End If
        ' Column widths follow the new font size.
        grdTabelle.AutoSizeCols(1, grdTabelle.Cols.Count - 1, 0)
        ' Saved immediately, so font changes persist without the "save settings" menu.
        SaveOptTabelle()
    End Sub

    Private Sub mnuExtListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExtListe.Click
        ' Not written to the options file, so it resets when the window is opened again.
        grdTabelle.ExtendLastCol = Not grdTabelle.ExtendLastCol
    End Sub

    Private Sub mnuColWith_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuColWith.Click, btnAutosize.Click
        grdTabelle.AutoSizeCols(1, grdTabelle.Cols.Count - 1, 0)
        btnAutosize.Enabled = False
    End Sub

    ' Farbe der abwechselnden Zeilen; die Namen sind die von LadeOptTabelle.
    Private Sub tlbFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbBlue.Click, _
            tlbGolRed.Click, tlbYellow.Click, tlbCyan.Click, tlbGrau.Click, tlbWithe.Click, _
            lblLavender.Click, lblYellow.Click, lblCyan.Click, lblWithe.Click

        ' Select Case True takes the first Case whose comparison is True. A sender that matches no
        ' Case leaves GridColor unchanged, and the block below then reapplies the current colour.
        Select Case True
            Case sender Is tlbBlue, sender Is lblLavender
                GridColor = "Lavender"
            Case sender Is tlbGolRed
                GridColor = "GolRed"
            Case sender Is tlbYellow, sender Is lblYellow
                GridColor = "Yellow"
            Case sender Is tlbCyan, sender Is lblCyan
                GridColor = "Cyan"
            Case sender Is tlbGrau
                GridColor = "Grau"
            Case sender Is tlbWithe, sender Is lblWithe
                GridColor = "Withe"
        End Select

        ' Maps the names to colours. A name that is not listed here leaves the alternate colour
        ' unchanged.
        Select Case GridColor
            Case "Lavender"
                grdTabelle.Styles.Alternate.BackColor = Color.LightSteelBlue
            Case "Cyan"
                grdTabelle.Styles.Alternate.BackColor = Color.LightCyan
            Case "Yellow"
                grdTabelle.Styles.Alternate.BackColor = Color.LightYellow
            Case "Withe"
                grdTabelle.Styles.Alternate.BackColor = Color.White
            Case "GolRed"
                grdTabelle.Styles.Alternate.BackColor = Color.PaleGoldenrod
            Case "Grau"
                grdTabelle.Styles.Alternate.BackColor = Color.Gainsboro
        End Select
        ' aktColor is the value the Excel export restores after its temporary transparent rows.
        aktColor = grdTabelle.Styles.Alternate.BackColor

        ' Gefiltert färbt AlternateStyle die sichtbaren Zeilen in der neuen Farbe.
        If btnAll.Visible Then AlternateStyle()
        SaveOptTabelle()
    End Sub

#End Region

#Region "Fotos, Auswahl, Drucken, Hilfe"

    Private Sub tlbPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbPlus.Click
        ' No upper bound: each click adds 20 pixels.
        FotoGroesse += 20
        ResizePicture()
    End Sub

    Private Sub tlbMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbMinus.Click
        If FotoGroesse > 20 Then FotoGroesse -= 20
        ResizePicture()
    End Sub

    Private Sub tlbAuswahlReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbAuswahlReset.Click
        Dim j As Integer
        ' Clears the selection of every row, hidden or visible.
        For j = 1 To grdTabelle.Rows.Count - 1
            grdTabelle.Rows(j).Selected = False
        Next
    End Sub

    Private Sub mnuSortDruck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortDruck.Click, _Toolbar1_Button13.Click
        ListeDrucken("")
    End Sub

    ' Druckt nur die markierten Zeilen; danach sind die Zeilen wieder wie vorher sichtbar.
    Private Sub mnuAuswDruckListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAuswDruckListe.Click
        Dim j As Integer
        ' Sized so that indices 1 to Rows.Count - 1 fit; index 0 (the header) stays unused.
        Dim sichtbar(grdTabelle.Rows.Count - 1) As Boolean

        If grdTabelle.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es sind keine Zeilen ausgewählt! Wählen Sie zuerst die zu druckenden Zeilen per Maus + [STRG]-Taste aus.", "Ausgewählte Zeilen drucken", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        grdTabelle.Redraw = False
        For j = 1 To grdTabelle.Rows.Count - 1
            ' Remembers the filter state first. Only unselected rows are hidden, so a selected row
            ' that a filter had hidden stays hidden and is not part of the print.
            sichtbar(j) = grdTabelle.Rows(j).Visible
            If Not grdTabelle.Rows(j).Selected Then grdTabelle.Rows(j).Visible = False
        Next
        grdTabelle.Redraw = True

        ' While ListeDrucken runs, only the selected rows that were already visible remain
        ' visible.
        ListeDrucken("")

        grdTabelle.Redraw = False
        For j = 1 To grdTabelle.Rows.Count - 1
            ' Restores each row's earlier visibility by index, which requires that printing does
            ' not add or remove rows.
            grdTabelle.Rows(j).Visible = sichtbar(j)
        Next
        grdTabelle.Redraw = True
    End Sub

    ' Der Datensatz wird wie beim Doppelklick im Hauptfenster gewählt und dort als Seite gedruckt.
    Private Sub tlbPrintDs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbPrintDs.Click
        ' Without a data row as current row there is no record to print.
        If grdTabelle.Row < 1 Then Exit Sub
        ' The same row index is used in List1, so both grids have to list the records in the same
        ' order.
        frmHausrat.List1.Row = grdTabelle.Row
        frmHausrat.List1.RowSel = grdTabelle.Row
        frmDruckSeite.ShowDialog()
    End Sub

    Private Sub mnuHilfeListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeListe.Click
        frmHilfeListe.ShowDialog()
    End Sub

#End Region

End Class
