Imports C1.Win.C1FlexGrid

Partial Public Class frmTabelle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 0 means no column has been chosen yet; SpalteSuchen then uses Beschreibung.
    ''' </summary>
    Private SuSp As Integer = 0             'Spalte für die Suche (cboSuchSpalte)

#Region "Laden"

    Private Sub frmTabelle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Spalten einrichten und benennen, dann die Datei laden. Die Zeilen bleiben in der
        ' Reihenfolge von List1, so dass der Doppelklick den richtigen Datensatz zeigt.
        GrdTabelleEinrichten()
        SpaltenRename()
        TabExportEinrichten()
        ' datBank is read as tab-separated Unicode text, the same format in which
        ' frmImportOldVersion reads and writes database files.
        grdTabelle.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        grdTabelle.BorderStyle = Border
        grdTabelle.Styles.Normal.Border.Style = Linien

        ' Schrift und Farbe erst nach GrdTabelleEinrichten, das die Farbe fest auf Gelb setzt.
        LadeOptTabelle()
        ' The color is read after LadeOptTabelle, so it holds the loaded color and not the one set
        ' in GrdTabelleEinrichten.
        aktColor = grdTabelle.Styles.Alternate.BackColor
        ' Sizes every column from 1 onward to its content, before the columns below are hidden.
        grdTabelle.AutoSizeCols(1, grdTabelle.Cols.Count - 1, 0)

        ' Fotos erst über tlbMitFotos; die Kennung und die leere Spalte danach sind nur für das
        ' Programm.
        grdTabelle.Cols(Foto).Visible = False
        ' Hides Kennung and every column after it, whatever the number of columns in the file.
        For j As Integer = Kennung To grdTabelle.Cols.Count - 1
            grdTabelle.Cols(j).Visible = False
        Next

        FilterLaden()
        FilterAuswahlladen()
        GruppeLaden()
        ComboSortLaden()
        JahreLaden()
        LadeMenuSpalten()

        ' The header row is subtracted, so a file with 12 records shows "12  Datensätze".
        lblCount.Text = (grdTabelle.Rows.Count - 1).ToString & "  Datensätze"
        ' Right after loading all rows are visible, so the sum covers every record.
        SummenNeuBerechnen()

    End Sub

    ' Die Jahre der Kaufdaten, jedes einmal, für den Filter Jahr.
    Private Sub JahreLaden()
        Dim j As Integer
        Dim jahr As String

        cboYear.Items.Clear()
        For j = 1 To grdTabelle.Rows.Count - 1
            ' Empty cells and cells that are not dates add no year.
            If IsDate(grdTabelle.GetData(j, Kaufdatum)) Then
                jahr = CDate(grdTabelle.GetData(j, Kaufdatum)).Year.ToString
                ' Years are listed in the order they first appear, not sorted.
                If Not cboYear.Items.Contains(jahr) Then cboYear.Items.Add(jahr)
            End If
        Next
        ' The text works as a prompt and is not an item of the list.
        cboYear.Text = "Filter Jahr"
    End Sub

    ' Summe Einkaufspreis aller sichtbaren Zeilen.
    Private Sub SummenNeuBerechnen()
        Dim j As Integer
        Dim dSumme As Decimal = 0

        With grdTabelle
            For j = 1 To .Rows.Count - 1
                ' Hidden rows and non-numeric cells are skipped: visible prices 10,50, empty and 4
                ' give 14,50.
                If .Rows(j).Visible AndAlso IsNumeric(.GetData(j, EinkPreis)) Then
                    dSumme += CDec(.GetData(j, EinkPreis))
                End If
            Next
        End With
        ' "Standard" prints two decimals with digit grouping.
        lblSumme.Text = Format(dSumme, "Standard")
    End Sub

#End Region

#Region "Filter"

    ' Zeigt nur die Zeilen, deren Spalte den Wert hat (bei anfang: damit beginnt, ohne Groß-/
    ' Kleinschreibung). Ohne Treffer werden wieder alle Zeilen gezeigt.
    Private Sub Filtern(ByVal spalte As Integer, ByVal wert As String, ByVal anfang As Boolean)
        Dim j As Integer
        Dim st As String
        Dim gef As Boolean = False

        ' "Alle anzeigen", the first entry of the category and room lists, resets the filter
        ' instead of searching for that text.
        If wert = "Alle anzeigen" Then
            btnAll_Click(Nothing, Nothing)
            Exit Sub
        End If

        With grdTabelle
            .Redraw = False
            For j = 1 To .Rows.Count - 1
                ' Every data row is tested again, so a new filter replaces the old one instead of
                ' narrowing it.
                st = CStr(.GetData(j, spalte))
                If anfang Then
                    ' Upper-casing both sides makes the prefix test ignore case.
                    .Rows(j).Visible = (UCase(Links(st, wert.Length)) = UCase(wert))
                Else
                    ' The exact test is case-sensitive and compares the whole cell.
                    .Rows(j).Visible = (st = wert)
                End If
                If .Rows(j).Visible Then gef = True
            Next
            .Redraw = True

            ' When nothing matches, all rows are shown again and the method returns before btnAll
            ' is shown, so the grid is not left empty.
            If gef = False Then
                btnAlleAnzeigen()
                SummenNeuBerechnen()
                MessageBox.Show("Keine Daten mit dem Kriterium [" & wert & "] gefunden.", "Filtern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Scrolls to the first visible row and selects it.
            For j = 1 To .Rows.Count - 1
                If .Rows(j).Visible Then
                    .TopRow = j
                    .Row = j
                    .RowSel = j
                    Exit For
                End If
            Next
        End With

        SummenNeuBerechnen()
        AlternateStyle()
        btnAll.Visible = True
        btnAll.BackColor = Color.LightGreen
        mnuTabShowAlle.Enabled = True
    End Sub

    Private Sub cboFilter_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFilter.DropDownClosed
        If cboFilter.SelectedIndex = -1 Then Exit Sub
        ' Index 10 ist "Alle anzeigen" (FilterAuswahlladen).
        If cboFilter.SelectedIndex = 10 Then
            btnAll_Click(Nothing, Nothing)
            Exit Sub
        End If

        ' Der Suchtext wird wie im Hauptfenster über frmUmbenennen abgefragt.
        FilterName = ""
        ' The flag is set only while frmUmbenennen is shown, and it is reset right after the
        ' dialog closes.
        Globale_Variablen.Filter = True
        If frmUmbenennen.ShowDialog = DialogResult.OK Then
            FilterName = frmUmbenennen.txtBenutzer.Text
        End If
        Globale_Variablen.Filter = False
        ' The default instance is closed after its text has been read.
        frmUmbenennen.Close()
        If FilterName = "" Then Exit Sub

        ' Die Einträge 0 bis 9 sind die Spalten 2 bis 11.
        Filtern(cboFilter.SelectedIndex + 2, FilterName, True)
    End Sub

    Private Sub cboKategorie_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKategorie.DropDownClosed
        If cboKategorie.SelectedIndex = -1 Then Exit Sub
        ' Category and room filters need an exact match, unlike the prefix search of cboFilter.
        Filtern(Kategorie, cboKategorie.SelectedItem.ToString, False)
    End Sub

    Private Sub cboRaum_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRaum.DropDownClosed
        If cboRaum.SelectedIndex = -1 Then Exit Sub
        Filtern(Raum, cboRaum.SelectedItem.ToString, False)
        ' Room export is enabled by a room filter and is not disabled again here.
        mnuExportVra.Enabled = True
    End Sub

    ''' <summary>
    ''' The button and the menu item share this handler, so both are hidden or disabled together.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click, mnuTabShowAlle.Click
        btnAlleAnzeigen()
        SummenNeuBerechnen()
        btnAll.Visible = False
        mnuTabShowAlle.Enabled = False
    End Sub

#End Region

#Region "Sortieren und Suchen"

    Private Sub cboSorted_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSorted.DropDownClosed
        Dim spalte As Integer

        If cboSorted.SelectedIndex = -1 Then Exit Sub
        ' Die Einträge 0 bis 16 sind die Spalten 2 bis 18, Eintrag 17 ist Spalte 26 (ComboSortLaden).
        If cboSorted.SelectedIndex = 17 Then
            ' Entry 17 maps to column 26; every other entry maps to its index plus 2, so entry 0
            ' is column 2.
            spalte = 26
        Else
            spalte = cboSorted.SelectedIndex + 2
        End If
        ' Sorting moves the rows of the grid itself, including rows hidden by a filter.
        grdTabelle.Sort(SortFlags.Ascending, spalte)

        ' Zwischensummen wie nach einem Klick auf den Spaltenkopf nur nach Kategorie.
        mnuZwSum.Enabled = (spalte = Kategorie)
        tlbZws.Visible = (spalte = Kategorie)
        ' Alternating row colors are set again only while a filter is active, which btnAll being
        ' visible shows.
        If btnAll.Visible Then AlternateStyle()
    End Sub

    Private Sub cboSuchSpalte_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSuchSpalte.DropDownClosed
        If cboSuchSpalte.SelectedIndex = -1 Then Exit Sub
        ' Dieselbe Reihenfolge wie in FilterLaden.
        Dim spalten() As Integer = {Beschreibung, Anmerkung, Kategorie, Raum, Hersteller, Einkaufsort, ModellTyp, ModellNr, SerienNr, InventarNr, FreiX}
        ' The entries must follow this array's order: entry 2 selects Kategorie.
        SuSp = spalten(cboSuchSpalte.SelectedIndex)
        txtFind.Focus()
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Keeps the Enter key from being passed on to the text box.
            e.SuppressKeyPress = True
            ' Enter always searches from row 1, while cmdFind continues below the current row.
            SpalteSuchen(1)
        End If
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        SpalteSuchen(grdTabelle.Row + 1)
    End Sub

    ' Sucht ab Zeile "ab" die nächste sichtbare Zeile, deren Suchspalte den Suchtext enthält.
    Private Sub SpalteSuchen(ByVal ab As Integer)
        Dim j As Integer

        If SuSp = 0 Then SuSp = Beschreibung
        With grdTabelle
            For j = ab To .Rows.Count - 1
                ' Hidden rows are skipped, and CompareMethod.Text makes the match ignore case.
                If .Rows(j).Visible AndAlso InStr(1, CStr(.GetData(j, SuSp)), txtFind.Text, CompareMethod.Text) > 0 Then
                    .TopRow = j
                    .Row = j
                    .RowSel = j
                    ' cmdFind stays visible while there is a current match, so the user can search
                    ' further down.
                    cmdFind.Visible = True
                    Exit Sub
                End If
            Next
        End With
        ' With no further match, the "next" button is hidden again until a new search succeeds.
        cmdFind.Visible = False
        MessageBox.Show("Keine (weiteren) Daten mit dem Suchwort [" & txtFind.Text & "] gefunden.", "Suchen", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Spalten ein-/ausblenden"

    ' Die Menüpunkte in der Reihenfolge der Spalten Beschreibung (2) bis PfadFoto (30).
    Private Function SpaltenMenues() As ToolStripMenuItem()
        ' The position in this array gives the column: the index plus Beschreibung, so
        ' mnuKaufdatum at index 5 is column Beschreibung + 5.
        Return New ToolStripMenuItem() {mnuBeschreibung, mnuKategorie, mnuRaum, mnuHersteller, mnuEinkaufsort, _
            mnuKaufdatum, mnuModellTyp, mnuModellNr, mnuSerienNr, mnuInventarNr, mnuInternet, mnuServiceEmail, _
            mnuFrei, mnuServiceTel, mnuStueck, mnuPreisJeStck, mnuEinkPreis, mnuSchaetzwert, mnuDifferenz, _
            mnuSumGes, mnuSumSchaetzw, mnuGarAnfang, mnuGarLaufzeit, mnuGarRest, mnuGarEnde, mnuAnmerkung, _
            mnuPfadDok1, mnuPfadDok2, mnuPfadFoto}
    End Function

    Private Sub mnuSpalte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBeschreibung.Click, _
            mnuKategorie.Click, mnuRaum.Click, mnuHersteller.Click, mnuEinkaufsort.Click, mnuKaufdatum.Click, _
            mnuModellTyp.Click, mnuModellNr.Click, mnuSerienNr.Click, mnuInventarNr.Click, mnuInternet.Click, _
            mnuServiceEmail.Click, mnuFrei.Click, mnuServiceTel.Click, mnuStueck.Click, mnuPreisJeStck.Click, _
            mnuEinkPreis.Click, mnuSchaetzwert.Click, mnuDifferenz.Click, mnuSumGes.Click, mnuSumSchaetzw.Click, _
            mnuGarAnfang.Click, mnuGarLaufzeit.Click, mnuGarRest.Click, mnuGarEnde.Click, mnuAnmerkung.Click, _
            mnuPfadDok1.Click, mnuPfadDok2.Click, mnuPfadFoto.Click

        ' CheckOnClick hat den Haken schon umgeschaltet.
        Dim mnu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' The array is built again on each click; the sender's position in it gives the column.
        Dim spalte As Integer = Array.IndexOf(SpaltenMenues(), mnu) + Beschreibung

        grdTabelle.Cols(spalte).Visible = mnu.Checked
        ' Line wrapping is offered only while the Anmerkung column is visible.
        If spalte = Anmerkung Then tlbZeilenUmbr.Enabled = mnu.Checked
        ' Saves the new check states, so the column choice is kept.
        SaveMenuSpalten()
    End Sub

    Private Sub mnuAlleSpalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlleSpalten.Click
        Dim spalte As Integer

        ' Checks every menu item first, so the menus match the columns that are shown below.
        For Each mnu As ToolStripMenuItem In SpaltenMenues()
            mnu.Checked = True
        Next
        ' Only columns Beschreibung to PfadFoto are shown; other columns keep their state.
        For spalte = Beschreibung To PfadFoto
            grdTabelle.Cols(spalte).Visible = True
        Next
        tlbZeilenUmbr.Enabled = True
        SaveMenuSpalten()
    End Sub

    Private Sub mnuClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose1.Click
        ' Closes the open drop-down of the column menu.
        mnuSpaltenOnOff.HideDropDown()
    End Sub

#End Region

End Class
