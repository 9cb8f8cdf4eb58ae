' Handles the household-goods table form's grid tools: a year filter, line wrapping, category
' subtotals, printing and alternating row colours. The year filter hides rows, shows the visible
' purchase total in lblSumme and restripes the visible rows with AlternateStyle. A sort on column
' 3 enables the subtotal command, which inserts subtotal rows marked "s" in column 0 and locks the
' filter controls. The reset button then restores the grid by reloading it from datBank. Printing
' temporarily changes borders, colours and column 0's visibility and restores them after the
' preview.
Imports C1.Win.C1FlexGrid

Partial Public Class frmTabelle
    Inherits System.Windows.Forms.Form

#Region "Daten"

    ''' <summary>
    ''' Word-wrap state toggled by tlbZeilenUmbr_Click; tlbRowAnp_Click resets it to False so the
    ''' next toggle turns wrapping on again.
    ''' </summary>
    Private zUmbr As Boolean
    ''' <summary>
    ''' Stripe phase for AlternateStyle; as a field it keeps its value between calls, so a new pass
    ''' starts from wherever the last one ended.
    ''' </summary>
    Private xAlt As Boolean

#End Region

#Region "Menu ==========================================================="

    Public WithEvents mnuExportVra As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTabellen As System.Windows.Forms.ToolStripMenuItem

#End Region

#Region "Objektgalerie ==========================================================="

    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents cboYear As System.Windows.Forms.ComboBox
    Friend WithEvents lblSumme As System.Windows.Forms.Label
    Friend WithEvents mnuZwSum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnResetSumKat As System.Windows.Forms.Button
    Friend WithEvents tlbZws As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbRowAnp As System.Windows.Forms.ToolStripButton

#End Region

#Region "Jahr Filter"

    Private Sub cboYear_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYear.DropDownClosed

        Dim strYear As String = cboYear.Text
        Dim datYear As DateTime
        Dim vFound As Boolean
        Dim intFDatum, j As Integer
        Dim dSumme As Decimal
        Dim newIdx As Integer

        ' The prompt item "Filter Jahr" does nothing; any other selected item is converted to an
        ' Integer year below.
        If cboYear.SelectedItem = "Filter Jahr" Then
            Exit Sub
        Else
            If cboYear.Items.Count = 0 Then Exit Sub
            With grdTabelle

                If cboYear.SelectedIndex <> -1 Then
                    datYear = Nothing
                    intFDatum = cboYear.SelectedItem
                    vFound = False
                    dSumme = 0

                    ' With only the header row there is no data, vFound stays False and the "no
                    ' data" branch runs.
                    If .Rows.Count > 1 Then
                        .Redraw = False
                        For j = 1 To .Rows.Count - 1
                            ' datYear is not reset per row, so a row without a valid date is
                            ' judged by the last date read before it, or by year 1 if none has
                            ' been read yet.
                            If IsDate(.GetData(j, Kaufdatum)) Then datYear = CDate(.GetData(j, Kaufdatum))
                            If datYear.Year = intFDatum Then
                                .Rows(j).Visible = True
                                ' Only rows of the chosen year are added, so lblSumme ends up
                                ' showing the total of the visible purchase prices.
                                dSumme += .GetData(j, EinkPreis)
                                vFound = True
                            Else
                                .Rows(j).Visible = False
                            End If
                        Next
                        .Redraw = True
                    End If

                    If vFound = False Then
                        ' With no match the grid is shown in full again and the sums recomputed
                        ' before the message appears.
                        btnAlleAnzeigen()
                        SummenNeuBerechnen()
                        MessageBox.Show("Keine Daten mit dem Jahr [" & cboYear.Text & "] gefunden.", "Filtern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ' The current alternate colour is saved in aktColor, which ListeDrucken
                        ' later puts back after printing.
                        aktColor = grdTabelle.Styles.Alternate.BackColor
                        .Styles.Alternate.BackColor = Color.White
                        lblSumme.Text = dSumme
                        ' Reformats the label text with the "Standard" number format, e.g. 1234.5
                        ' becomes 1,234.50 in an English culture.
                        lblSumme.Text = Format(lblSumme.Text, "Standard")

                        .Redraw = False
                        newIdx = 0
                        ' Finds the first visible row so the grid can scroll to it and select it;
                        ' vFound guarantees at least one exists here.
                        For j = 1 To .Rows.Count - 1
                            If .Rows(j).Visible Then
                                newIdx = j
                                Exit For
                            End If
                        Next
                        .Redraw = True
                        grdTabelle.TopRow = newIdx
                        grdTabelle.Row = newIdx
                        grdTabelle.RowSel = newIdx

                        btnAll.Visible = True
                        btnAll.BackColor = Color.LightGreen
                    End If

                    grdTabelle.Redraw = True
                    mnuExportVra.Enabled = True

                    ' Restripes only the visible rows, since the built-in alternate colouring
                    ' would count hidden rows too.
                    AlternateStyle()

                    btnAll.BackColor = Color.LightGreen
                End If
            End With
        End If
    End Sub

#End Region

#Region "Tabellen Layout"

    Private Sub tlbZeilenUmbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbZeilenUmbr.Click

        Dim zeile As Integer = 0

        ' Turning wrapping on widens Anmerkung to 333 and sizes every data row to its wrapped
        ' text; turning it off resets each row to the header row's height.
        If zUmbr = False Then
            zUmbr = True
            grdTabelle.Styles.Normal.WordWrap = True
            grdTabelle.Cols(Anmerkung).StyleDisplay.WordWrap = True
            grdTabelle.Cols(Anmerkung).Width = 333

            grdTabelle.Redraw = False

            For zeile = 1 To grdTabelle.Rows.Count - 1
                grdTabelle.AutoSizeRow(zeile)
            Next

            grdTabelle.Redraw = True

            ' Row-height reset is only offered while wrapping is on.
            tlbRowAnp.Enabled = True
        Else
            zUmbr = False
            grdTabelle.Styles.Normal.WordWrap = False
            grdTabelle.Cols(Anmerkung).StyleDisplay.WordWrap = False

            grdTabelle.Redraw = False

            For zeile = 1 To grdTabelle.Rows.Count - 1
                grdTabelle.Rows(zeile).Height = grdTabelle.Rows(0).Height
            Next
            grdTabelle.Redraw = True
            grdTabelle.AutoSizeCols(Anmerkung)

            tlbRowAnp.Enabled = False
        End If

    End Sub

#End Region

#Region "Summen Kategorie"

    Private Sub mnuZwSum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuZwSum.Click

        Dim gefundenKat, bezeichnung As String
        Dim kCount, row, lastRow As Integer
        Dim Summe As Double
        Dim gSumme, totSum As Decimal
        Dim katAnzahl, zeile As Integer
        Dim aktKategorie As String


        ' Rows.Count includes the header row, so 3 means at least two data rows.
        If grdTabelle.Rows.Count < 3 Then
            MessageBox.Show("Es sind nicht genügend Datensätze vorhanden um Einzelsummen zu bilden!", "Summen Kategorien", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The category combo must hold at least three items to pass this check.
        kCount = cboKategorie.Items.Count - 1
        If kCount < 2 Then
            MessageBox.Show("Es ist nur eine Kategorie vorhanden!", "Summen Kategorien", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        With grdTabelle
            zeile = 0
            ' The starting category is read from row 1 whether or not that row is visible.
            aktKategorie = .GetData(1, Kategorie) 'aktuelle Kategorie
            katAnzahl = 1
            .Redraw = False
            ' Only visible rows are counted here, as the insert loop below also skips hidden
            ' rows.
            For zeile = 1 To .Rows.Count - 1
                If .Rows(zeile).Visible = True Then
                    If .GetData(zeile, Kategorie) = aktKategorie Then
                        katAnzahl = katAnzahl
                    Else
                        aktKategorie = .GetData(zeile, Kategorie)
                        katAnzahl = katAnzahl + 1
                    End If
                End If
            Next
            .Redraw = True
            If katAnzahl < 2 Then
                MessageBox.Show("Es ist nur eine Kategorie vorhanden!", "Summen Kategorien", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End With

        gefundenKat = "" 'Bezeichnung der Kategorie
        bezeichnung = "" 'aktuelle Kategorie
        row = 0
        lastRow = 0
        Summe = 0 'Kategorie summieren
        gSumme = 0
        ' The grand total comes from the label text, so lblSumme must hold a number CDec can
        ' parse; this conversion runs before the Try block.
        totSum = CDec(lblSumme.Text)

        Me.Cursor = Cursors.WaitCursor
        Try
            bezeichnung = grdTabelle.GetData(1, Kategorie) '1.Kategorie
            With grdTabelle
                '**** zusätzliche Zeilen einfügen
                Dim Rand As CellStyle = .Styles.Add("Border")
                Rand.Border.Style = BorderStyleEnum.Raised
                Rand.Border.Direction = BorderDirEnum.Horizontal
                Dim Linie As CellStyle = .Styles.Add("Linie")
                Linie.Font = New Font(tName, tSize, FontStyle.Bold)
                Linie.Border.Style = BorderStyleEnum.Raised
                Linie.Border.Direction = BorderDirEnum.Horizontal

                Dim gesZeilen As Integer
                .Redraw = False

                ' The loop end is fixed before any rows are inserted, so it is extended by one per
                ' category change among the visible rows. The first category is taken from the
                ' first visible row.
                Dim ersteZeile As Boolean = True
                gesZeilen = .Rows.Count - 1
                For row = 1 To .Rows.Count - 1
                    If .Rows(row).Visible Then
                        If ersteZeile Then
                            bezeichnung = .GetData(row, Kategorie)
                            gefundenKat = bezeichnung
                            ersteZeile = False
                        ElseIf .GetData(row, Kategorie) <> gefundenKat Then
                            gefundenKat = .GetData(row, Kategorie)
                            gesZeilen = gesZeilen + 1
                        End If
                    End If
                Next
                ' Example: visible rows A 10, A 20, B 5, B 5 give gesZeilen 5. Rows 1–2 sum to 30;
                ' at row 3 B differs, so "Summe A" 30 is inserted there and the B rows shift to 4
                ' and 5, which the loop then sums to 10.
                For lastRow = 1 To gesZeilen Step 1 'Kategorie Grenzen festlegen 
                    If Not .Rows(lastRow).Visible Then Continue For
                    gefundenKat = .GetData(lastRow, Kategorie) ' neue Kategorie
                    If gefundenKat = bezeichnung Then 'alte Kategorie
                        ' GetData returns an object; it is converted to Double here and added into
                        ' the Decimal running sum.
                        Summe = .GetData(lastRow, EinkPreis)
                        gSumme = gSumme + Summe 'Kategorie-Summe 
                    Else
                        .AllowAddNew = True
                        ' Inserts the subtotal row at lastRow with "s" in column 0, pushing the
                        ' new category's first row to lastRow+1, where the next pass counts it.
                        .AddItem("s", lastRow)
                        ' Formatting and converting back rounds the subtotal to two decimals.
                        gSumme = Format(gSumme, "Standard")
                        .SetData(lastRow, Beschreibung, "Summe " & bezeichnung)
                        .SetData(lastRow, EinkPreis, gSumme)

                        ' The row just above the subtotal gets the raised border, closing off its
                        ' category.
                        .Rows(lastRow - 1).Style = .Styles("Border")
                        .Rows(lastRow).Style = .Styles("Linie")

                        Summe = 0
                        gSumme = 0
                        bezeichnung = gefundenKat
                    End If
                Next lastRow

                'Summe letzte Kategorie
                .Rows.Count = .Rows.Count + 1
                row = .Rows.Count - 1
                gSumme = Format(gSumme, "Standard")
                .SetData(row, Beschreibung, "Summe " & bezeichnung)
                .SetData(row, EinkPreis, gSumme)
                .SetData(row, 0, "s")
                .Rows(row - 1).Style = .Styles("Border")
                .Rows(row).Style = .Styles("Linie")

                'Gesamtsumme 
                .Rows.Count = .Rows.Count + 1
                row = .Rows.Count - 1
                .SetData(row, Beschreibung, "Summe gesamt")
                ' The grand total is the label's value, not a sum of the subtotals just written.
                .SetData(row, EinkPreis, totSum)
                .SetData(row, 0, "s")
                .Rows(row - 1).Style = .Styles("Border")
                .Rows(row).Style = .Styles("Linie")

                .Redraw = True

            End With

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Fehler beim Erstellen der Summen " & vbNewLine & ex.Message, "Summen ermitteln", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            grdTabelle.Redraw = True
            Me.Cursor = Cursors.Default
        End Try

        Me.Cursor = Cursors.Default

        ' While subtotal rows are in the grid, sorting-dependent commands and all filter controls
        ' are locked; only btnResetSumKat undoes this.
        mnuZwSum.Enabled = False
        tlbZws.Visible = False

        btnResetSumKat.Visible = True
        mnuTabellen.Enabled = False

        cboFilter.Enabled = False
        cboKategorie.Enabled = False
        cboRaum.Enabled = False
        cboYear.Enabled = False
        cboSorted.Enabled = False
        cboSuchSpalte.Enabled = False
        txtFind.Enabled = False

    End Sub

#End Region

#Region "Sortieren"

    Private Sub grdTabelle_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles grdTabelle.AfterSort

        ' Subtotals are offered only after sorting on column 3, since mnuZwSum finds category
        ' boundaries by comparing neighbouring rows.
        Select Case e.Col
            Case 3
                mnuZwSum.Enabled = True
                tlbZws.Visible = True
            Case Else
                mnuZwSum.Enabled = False
                tlbZws.Visible = False
        End Select
    End Sub

    Private Sub btnResetSumKat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetSumKat.Click

        With grdTabelle
            ' Cutting the grid to its header row and reloading datBank as tab-separated Unicode
            ' text discards the inserted subtotal rows and any hidden rows.
            .Rows.Count = 1
            .LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
            .BorderStyle = Border
            .Styles.Normal.Border.Style = Linien
        End With

        ' mnuZwSum stays disabled here and becomes available again only after another sort on
        ' column 3.
        btnResetSumKat.Visible = False

        mnuTabellen.Enabled = True
        cboFilter.Enabled = True
        cboKategorie.Enabled = True
        cboRaum.Enabled = True
        cboYear.Enabled = True
        cboSorted.Enabled = True
        cboSuchSpalte.Enabled = True
        txtFind.Enabled = True

    End Sub

#End Region

#Region "Drucken"

    Private Sub mnuSortDrkTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortDrkTxt.Click

        Dim txt As String = ""
        Dim frmText As New frmDruckText

        If frmText.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' On OK the header is txtKpfZeile plus a second line of spaces; on cancel the list
            ' prints with an empty header.
            txt = txtKpfZeile & vbNewLine & _
            "        " 'zweite Zeile
        Else
            txt = ""
        End If
        ' The dialog is disposed before printing; its result has already been read into txt.
        frmText.Dispose()

        ListeDrucken(txt)
    End Sub

    Private Sub ListeDrucken(ByVal txt As String)

        Dim c As Integer

        ' Border style and header colour are saved so they can be restored if the print dialog is
        ' cancelled.
        Dim altRand As C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum = grdTabelle.BorderStyle
        Dim fixFarbe As Color = grdTabelle.Styles.Fixed.BackColor
        grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        grdTabelle.Styles.Fixed.BackColor = Color.White
        For c = 0 To grdTabelle.Cols.Count - 1
            grdTabelle.Cols(c).AllowResizing = True
        Next

        Dim pDrk As System.Drawing.Printing.PrintDocument = grdTabelle.PrintParameters.PrintDocument

        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            grdTabelle.BorderStyle = altRand
            grdTabelle.Styles.Fixed.BackColor = fixFarbe
            Exit Sub
        Else
            pDrk.PrinterSettings = PrintDialog1.PrinterSettings
            With pDrk.DefaultPageSettings
                .Landscape = True
                ' PageSettings margins are in hundredths of an inch, so 175 is 1.75 inches and 225
                ' is 2.25 inches.
                .Margins.Left = 175
                .Margins.Top = 225
            End With

            ' Answering No prints without the alternating colour; the colour in aktColor is put
            ' back after the preview.
            If MessageBox.Show("Mit Farbe drucken?", "Drucken Liste", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then _
                grdTabelle.Styles.Alternate.BackColor = Color.White

            ' Column 0 holds the "s" markers of subtotal rows and is hidden in the printout.
            grdTabelle.Cols(0).Visible = False

            'mit Titel 
            grdTabelle.PrintParameters.HeaderFont = New Font("Arial", 11, FontStyle.Regular)
            'mit Fußnote Seitenummern 
            grdTabelle.PrintParameters.FooterFont = New Font("Arial Narrow", 8, FontStyle.Italic)
            grdTabelle.PrintParameters.PrintPreviewDialog.PrintPreviewControl.Zoom = 1
            grdTabelle.PrintParameters.PrintPreviewDialog.PrintPreviewControl.AutoZoom = False

            ' The preview fits all columns to the page width; in the footer, {0} and {1} are the
            ' page number and page count, pushed right by two tabs.
            grdTabelle.PrintGrid("Daten Hausrat", PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.FitToPageWidth, txt, vbTab & vbTab & "Seite {0} von {1}")
            grdTabelle.Cols(0).Visible = True
            grdTabelle.Styles.Alternate.BackColor = aktColor
            grdTabelle.Styles.Fixed.BackColor = fixFarbe
            grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
        End If

    End Sub

#End Region

#Region "Sort. buttons"
    Private Sub tlbZws_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbZws.Click
        ' The handler ignores its sender and event arguments, so passing Nothing is enough.
        mnuZwSum_Click(Nothing, Nothing)
    End Sub

#End Region

#Region "Abwechselnd Farbmuster"

    Private Sub AlternateStyle()

        With grdTabelle
            Dim Summenfarbe As Color

            ' Summenfarbe is never assigned, so the built-in alternate colour is set to an empty
            ' colour and the "alt" row styles below take over the striping.
            .Styles.Alternate.BackColor = Summenfarbe

            'alternierende Zeilen färben
            Dim styCol As CellStyle = .Styles.Add("alt")
            ' The colour names must match exactly; any other value leaves the style "alt" without
            ' a colour of its own.
            Select Case GridColor
                Case "Lavender"
                    styCol.BackColor = Color.LightSteelBlue
                Case "Cyan"
                    styCol.BackColor = Color.LightCyan
                Case "Yellow"
                    styCol.BackColor = Color.LightYellow
                Case "Withe"
                    styCol.BackColor = Color.White
                Case "GolRed"
                    styCol.BackColor = Color.PaleGoldenrod
                Case "Grau"
                    styCol.BackColor = Color.Gainsboro
            End Select

            Dim alternate As Boolean = False
            Dim r As Integer = 1

            ' Example: with xAlt False at the start and row 3 hidden, rows 1 and 4 get "alt" while
            ' row 2 is cleared, so stripes follow the visible rows only.
            For r = 1 To .Rows.Count - 1
                If .Rows(r).Visible Then
                    xAlt = Not xAlt
                    If xAlt Then
                        .Rows(r).Style = .Styles("alt")
                    Else
                        ' Clearing the row style also removes the border and bold styles from any
                        ' subtotal rows.
                        .Rows(r).Style = Nothing
                    End If
                End If
            Next 'r 
        End With

    End Sub

#End Region

#Region "Alle Zeilen anzeigen"

    Private Sub btnAlleAnzeigen()

        Dim irow As Integer = 0

        With grdTabelle
            .Redraw = False
            ' Every data row is shown again and its custom style removed, undoing both the year
            ' filter and the "alt" stripes.
            For irow = 1 To .Rows.Count - 1
                .Rows(irow).Visible = True
                .Rows(irow).Style = Nothing
            Next
            .Redraw = True
        End With

        ' hintergrundfarbe restaurieren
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

    End Sub

#End Region

#Region "Zeilen-Höhe anpassen"

    Private Sub tlbRowAnp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbRowAnp.Click

        Dim zeile As Integer = 0
        With grdTabelle

            ' Does the same as switching wrapping off in tlbZeilenUmbr_Click, including resetting
            ' every row to the header row's height and resizing Anmerkung to its content.
            .Styles.Normal.WordWrap = False
            .Cols(Anmerkung).StyleDisplay.WordWrap = False

            .Redraw = False
            For zeile = 1 To .Rows.Count - 1
                .Rows(zeile).Height = .Rows(0).Height
            Next
            .Redraw = True
            .AutoSizeCols(Anmerkung)
        End With

        zUmbr = False
        tlbRowAnp.Enabled = False

    End Sub

#End Region

End Class
