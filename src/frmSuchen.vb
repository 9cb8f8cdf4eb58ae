' Lets the user search the household inventory and work with the results in a FlexGrid. Load
' copies the size and position of frmHausrat, lays out the columns, loads the tab-separated file
' named by datBank, and takes the column headings from frmHausrat's labels. The first search hides
' every data row without the term in columns 2 to 27. The second search selects rows among the
' visible ones. The two shared flags _StartSearch and f decide whether and how OwnerDrawCell
' highlights matching cells. Column visibility can be saved to and reloaded from a settings file,
' and the grid can be printed through the grid's preview dialog.
Imports C1.Win.C1FlexGrid
Imports System.drawing.printing
Public Class frmSuchen
    ''' <summary>
    ''' When True, OwnerDrawCell paints highlights. btnMarkieren and btnZellfarbe set it, and
    ''' btn_Clear resets it.
    ''' </summary>
    Dim _StartSearch As Boolean = False
    ''' <summary>
    ''' Picks the highlight style for OwnerDrawCell: False paints the cell text in colour, True
    ''' fills the cell background.
    ''' </summary>
    Dim f As Boolean = False
    ''' <summary>
    ''' Activated fires whenever the form becomes active again, so focus returns to the search box
    ''' after a message box or the print preview closes.
    ''' </summary>
    Private Sub frmSuchen_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtSuche.Focus()
    End Sub
    Private Sub frmSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Stellt einstellungen am Formular ein:
        'Position vom Vorgängerform aufrufen
        Me.Height = frmHausrat.Height
        ' The form is laid exactly over the main form so it appears in the same place and at the
        ' same size.
        Me.Width = frmHausrat.Width
        Me.Top = frmHausrat.Top
        Me.Left = frmHausrat.Left
        ' The column count, data types and formats are set up before the file is loaded into the
        ' grid.
        Call TabListeEinrichten() 'Tabelle einrichten
        ' AsDisplayed loads the values as formatted display text, and the file is read as Unicode.
        grdTabelle.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        Dim i% = 0
        ' Repainting is switched off while each column is sized and switched back on afterwards,
        ' so the grid redraws once instead of once per column.
        grdTabelle.Redraw = False
        For i% = 1 To grdTabelle.Cols.Count - 1
            grdTabelle.AutoSizeCol(i%)
        Next
        grdTabelle.Redraw = True
        ' Captions are set after loading, so the headings shown are the label texts of frmHausrat.
        Call SpaltenRename()

        grdTabelle.Styles("Fixed").Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold)
        ' Border and Linien are global values cast to the grid's enum types, so the grid border
        ' and cell lines follow the program settings.
        grdTabelle.BorderStyle = CType(Border, C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum)
        grdTabelle.Styles.Normal.Border.Style = CType(Linien, C1.Win.C1FlexGrid.BorderStyleEnum)
        ' Row 0 is the header row, so 51 grid rows show as "50  Datensätze".
        lblCount.Text = (grdTabelle.Rows.Count - 1).ToString & "  Datensätze"
        'Markierte Zeile entfernen:
        For x% = 0 To grdTabelle.Rows.Count - 1
            ' Clears any selection left on the rows after loading, including header row 0.
            grdTabelle.Rows(x%).Selected = 0
        Next
        'Nicht benötigte Spalten ab Spalte 18 unsichtbar stellen:
        For x% = 18 To grdTabelle.Cols.Count - 1
            grdTabelle.Cols(x%).Visible = False
        Next
        '---------------------------------------------------------------------------------
        grdTabelle.AutoSizeCols(2, 27, 0)

        'Nicht zu sehende Spalten festlegen (korrekt):
        grdTabelle.Cols(Globale_Variablen.FreiX).Visible = True
        grdTabelle.Cols(Globale_Variablen.ModellTyp).Visible = True
        ' Column 1 stays hidden, and the search loops never look at it.
        grdTabelle.Cols(1).Visible = False
        grdTabelle.Cols(Globale_Variablen.SumGes).Visible = False
        grdTabelle.Cols(7).Visible = False
        grdTabelle.Cols(9).Visible = False
        grdTabelle.Cols(10).Visible = False
        grdTabelle.Cols(11).Visible = False
        grdTabelle.Cols(12).Visible = False
        grdTabelle.Cols(13).Visible = False
        grdTabelle.Cols(14).Visible = False


    End Sub
    ''' <summary>
    ''' Sets the grid structure: 33 columns including fixed column 0, their types and formats,
    ''' sorting, key behaviour and colours. Load calls it before the data are loaded.
    ''' </summary>
    Private Sub TabListeEinrichten()
        With grdTabelle
            Dim x As Short
            Dim sortiere As SortFlags = SortFlags.Ascending
            .Cols.Count = 33
            .ScrollBars = ScrollBars.Both
            .ExtendLastCol = False
            'Column sizing allowed/disallowed
            .AllowResizing = AllowResizingEnum.Columns

            'Spaltennamen:
            .Cols(0).Width = 17 'Spalte Fixed

            .Cols(Nr).Caption = "Nr."
            .Cols(Globale_Variablen.Foto).Caption = ""
            ' Every data column starts as left-aligned text. The numeric and date columns below
            ' override these defaults, so this loop has to run first.
            For x = 1 To .Cols.Count - 1
                .Cols(x).TextAlign = TextAlignEnum.LeftCenter
                .Cols(x).DataType = GetType(System.String)
            Next

            .Cols(0).Visible = True
            .Cols(Globale_Variablen.Stueck).DataType = GetType(Int32)
            .Cols(Globale_Variablen.Stueck).TextAlign = TextAlignEnum.RightCenter

            ' These six money columns hold Decimal values and use "#,##0.00", so 1234.5 shows as
            ' 1,234.50 in an English culture.
            .Cols(Globale_Variablen.EinkPreis).DataType = GetType(Decimal)
            .Cols(Globale_Variablen.PreisJeStck).DataType = GetType(Decimal)
            .Cols(Globale_Variablen.SumGes).DataType = GetType(Decimal)
            .Cols(Globale_Variablen.SumSchaetzw).DataType = GetType(Decimal)
            .Cols(Globale_Variablen.Schaetzwert).DataType = GetType(Decimal)
            .Cols(Globale_Variablen.Differenz).DataType = GetType(Decimal)

            .Cols(Globale_Variablen.EinkPreis).Format = "#,##0.00"
            .Cols(Globale_Variablen.PreisJeStck).Format = "#,##0.00"
            .Cols(Globale_Variablen.SumGes).Format = "#,##0.00"
            .Cols(Globale_Variablen.SumSchaetzw).Format = "#,##0.00"
            .Cols(Globale_Variablen.Schaetzwert).Format = "#,##0.00"
            .Cols(Globale_Variablen.Differenz).Format = "#,##0.00"

            .Cols(Globale_Variablen.Kaufdatum).DataType = GetType(System.DateTime)
            ' An empty format leaves the date display to the grid's default for DateTime.
            .Cols(Globale_Variablen.Kaufdatum).Format = ""


            .Cols(Globale_Variablen.InventarNr).TextAlign = TextAlignEnum.RightCenter


            'SpalteSpalteSortieren
            .Cols(Globale_Variablen.Beschreibung).Sort = SortFlags.Ascending
            ' Marks Beschreibung for ascending sort and sorts the grid by that column.
            .Sort(sortiere, Globale_Variablen.Beschreibung)
            'Autom. springen zum nächsten Feld nach Eingabe im Grid
            .KeyActionTab = KeyActionEnum.MoveAcross
            'Listenrand des Grid
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
            'Grid als Rahmen der markierten Zelle
            .FocusRect = FocusRectEnum.Light
            ' actColor holds the colour for alternate rows. btnSuche_Click saves the current
            ' colour into it, and btnPrint_Click restores the grid from it.
            .Styles.Alternate.BackColor = Globale_Variablen.actColor
            'Breite der Spalten:
            .AutoSizeCols(1, .Cols.Count - 1, 0)

            'Spaltenüberschrift-Zeilen ausrichten: außer 0-Spalte
            For x = 1 To .Cols.Count - 1
                .Cols(x).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            Next
        End With
    End Sub
    ''' <summary>
    ''' Copies each label text of frmHausrat into the matching grid heading, so the list and the
    ''' edit form use the same field names.
    ''' </summary>
    Private Sub SpaltenRename()
        'Tabellenfeldnamen:
        With frmHausrat
            ' The column index constants come from Globale_Variablen and are shared with
            ' TabListeEinrichten and Load.
            grdTabelle.Cols(Globale_Variablen.Beschreibung).Caption = .lblBeschreibung.Text
            grdTabelle.Cols(Globale_Variablen.Kategorie).Caption = .lblKategorie.Text
            grdTabelle.Cols(Globale_Variablen.Raum).Caption = .lblRaum.Text
            grdTabelle.Cols(Globale_Variablen.Hersteller).Caption = .lblHersteller.Text
            grdTabelle.Cols(Globale_Variablen.Einkaufsort).Caption = .lblEinkOrt.Text
            grdTabelle.Cols(Globale_Variablen.Kaufdatum).Caption = .lblKaufdatum.Text
            grdTabelle.Cols(Globale_Variablen.ModellTyp).Caption = .lblModellTyp.Text
            grdTabelle.Cols(Globale_Variablen.ModellNr).Caption = .lblModellNr.Text
            grdTabelle.Cols(Globale_Variablen.SerienNr).Caption = .lblSerienNr.Text
            grdTabelle.Cols(Globale_Variablen.InventarNr).Caption = .lblInventarNr.Text
            grdTabelle.Cols(Globale_Variablen.ServiceEmail).Caption = .lblServiceEmail.Text
            grdTabelle.Cols(Globale_Variablen.Internet).Caption = .lblInternet.Text
            grdTabelle.Cols(Globale_Variablen.ServiceTel).Caption = .lblServiceTel.Text
            grdTabelle.Cols(Globale_Variablen.FreiX).Caption = .lblFreiX.Text
            grdTabelle.Cols(Globale_Variablen.Stueck).Caption = .lblStck.Text
            grdTabelle.Cols(Globale_Variablen.PreisJeStck).Caption = .lblPreisJeStck.Text
            grdTabelle.Cols(Globale_Variablen.EinkPreis).Caption = .lblEinkPreis.Text
            grdTabelle.Cols(Globale_Variablen.SumGes).Caption = .lblSumGesamt.Text
            grdTabelle.Cols(Globale_Variablen.Schaetzwert).Caption = .lblSchaetzwert.Text
            grdTabelle.Cols(Globale_Variablen.Differenz).Caption = .lblDifferenz.Text
            grdTabelle.Cols(Globale_Variablen.SumSchaetzw).Caption = .lblSumSchaetzw.Text
            grdTabelle.Cols(Globale_Variablen.GarAnfang).Caption = .lblGarAnfang.Text
            grdTabelle.Cols(Globale_Variablen.GarDauer).Caption = .lblGarDauer.Text
            grdTabelle.Cols(Globale_Variablen.GarRest).Caption = .lblGarRest.Text
            grdTabelle.Cols(Globale_Variablen.GarEnde).Caption = .lblGarEnde.Text
            grdTabelle.Cols(Globale_Variablen.Anmerkung).Caption = .lblAnmerkung.Text
        End With 'frmHausrat
    End Sub
    ''' <summary>
    ''' Selecting the whole text means the next keystroke replaces the previous search term.
    ''' </summary>
    Private Sub txtSuche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuche.GotFocus
        txtSuche.SelectionStart = 0
        txtSuche.SelectionLength = txtSuche.TextLength
    End Sub
    ''' <summary>
    ''' Any keystroke enables the search button and turns it green. A finished search sets the
    ''' button back to WhiteSmoke.
    ''' </summary>
    Private Sub txtSuche_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSuche.KeyPress
        btnSuche.Enabled = True
        btnSuche.BackColor = Color.LightGreen
    End Sub
    ''' <summary>
    ''' A mouse click would otherwise place the caret, so the whole text is selected again here.
    ''' </summary>
    Private Sub txtSuche_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSuche.MouseClick
        txtSuche.SelectionStart = 0
        txtSuche.SelectionLength = txtSuche.TextLength
    End Sub
    ''' <summary>
    ''' Filters in two passes: first every data row is hidden, then each row with the term in any of
    ''' columns 2 to 27 is shown again.
    ''' </summary>
    Private Sub btnSuche_Click(sender As System.Object, e As System.EventArgs) Handles btnSuche.Click
        'Die Daten in der Tabelle mit Suchinhalt zeigen:
        Dim r As Row, i As Integer, a As String
        Dim s As Boolean = False
        Dim t As Integer = 0
        grdTabelle.Redraw = False
        'Alle Daten unsichtbar stellen:
        For i = 1 To grdTabelle.Rows.Count - 1
            grdTabelle.Rows(i).Visible = False
        Next i

        ' Toggling Redraw on and off forces one repaint between the hide pass and the search pass.
        grdTabelle.Redraw = True
        grdTabelle.Redraw = False
        'Suche nach Suchwort:
        For Each r In grdTabelle.Rows
            ' Columns 0 and 1 are not searched.
            For i = 2 To 27
                If IsNothing(grdTabelle.GetData(r.Index, i)) = False Then
                    a = grdTabelle.GetData(r.Index, i).ToString
                    If a <> "" Then
                        ' InStr with CompareMethod.Text ignores case and returns a 1-based
                        ' position, or 0 when there is no match. For example, "Kühlschrank"
                        ' searched for "schrank" gives 5. An empty search text makes InStr return
                        ' 1, so every row with a non-empty cell matches.
                        t = InStr(1, a, txtSuche.Text, CompareMethod.Text)
                        If t > 0 Then
                            s = True
                            grdTabelle.Rows(r.Index).Visible = True
                            ' Leaves only the column loop. One matching cell is enough, and the
                            ' search goes on with the next row.
                            Exit For
                        End If
                    End If
                End If
            Next
        Next

        'Wenn nichts gefunden, alle Zeilen wieder sichtbar stellen:

        grdTabelle.Redraw = True
        grdTabelle.Redraw = False

        ' With no match at all, every row is shown again so the list is not left empty, and the
        ' user is told.
        If s = False Then
            For i = 1 To grdTabelle.Rows.Count - 1
                grdTabelle.Rows(i).Visible = True
            Next

            MessageBox.Show("Keine Daten mit dem Suchwort [" & ControlChars.NewLine & _
                            txtSuche.Text & "] gefunden.", "Suchen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Moves the grid cursor to the first visible row. Exit For makes this block run only
            ' once.
            For i = 1 To grdTabelle.Rows.Count - 1
                If grdTabelle.Rows(i).Visible = True Then
                    grdTabelle.Row = i
                    'Alle Zeilen mit Hintergrund Alternativ einfärben
                    Globale_Variablen.actColor = grdTabelle.Styles.Alternate.BackColor
                    grdTabelle.Styles.Alternate.BackColor = Color.White
                    ' The second search and both highlight buttons become available only after a
                    ' first search has found something.
                    txtSuche2.Enabled = True
                    txtSuche2.Focus()
                    btnMarkieren.Visible = True
                    btnZellfarbe.Visible = True

                    Exit For
                End If
            Next
        End If
        grdTabelle.Redraw = True
        btnSuche.BackColor = Color.WhiteSmoke

        btnAlle.Enabled = True
        btnAlle.BackColor = Color.LightGreen
        ' Aggregate with ExcludeHidden counts the cells in column 2 of the visible data rows (rows
        ' 1 to the last), which gives the number of records found.
        lblCount.Text = CStr(grdTabelle.Aggregate(AggregateEnum.Count, 1, 2, grdTabelle.Rows.Count - 1, 2, AggregateFlags.ExcludeHidden)) & "  gefundene Datensätze mit Suchwort " & txtSuche.Text
    End Sub
    Private Sub cmdOk_Click(sender As System.Object, e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
    Private Sub txtSuche2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuche2.GotFocus
        txtSuche2.SelectionStart = 0
        txtSuche2.SelectionLength = txtSuche2.TextLength
    End Sub
    Private Sub txtSuche2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSuche2.KeyPress
        btnSuche2.Enabled = True
        btnSuche2.BackColor = Color.LightGreen
    End Sub
    Private Sub txtSuche2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSuche2.MouseClick
        txtSuche2.SelectionStart = 0
        txtSuche2.SelectionLength = txtSuche2.TextLength
    End Sub
    ''' <summary>
    ''' Refines the first result: visible rows whose columns 2 to 27 contain the second term are
    ''' selected, and the other visible rows are deselected. Hidden rows are left as they are.
    ''' </summary>
    Private Sub btnSuche2_Click(sender As System.Object, e As System.EventArgs) Handles btnSuche2.Click
        Dim j As Integer, p As String = ""
        Dim t As Integer = 0
        grdTabelle.Redraw = False
        Dim i As Integer = 0

        'Suche in Suchinhalt:
        For i = 1 To grdTabelle.Rows.Count - 1
            ' Only rows still visible after the first search are examined.
            If grdTabelle.Rows(i).Visible = True Then
                For j = 2 To 27
                    If IsNothing(grdTabelle.GetData(i, j)) = False Then
                        p = grdTabelle.GetData(i, j).ToString
                        If p <> "" Then
                            t = InStr(1, p, txtSuche2.Text, CompareMethod.Text)
                            If t > 0 Then
                                grdTabelle.Rows(i).Selected = True
                                Exit For
                            Else
                                ' A non-matching cell deselects the row, but a later match in the
                                ' same row selects it again and ends the column loop. The row
                                ' therefore ends up selected exactly when any of its non-empty
                                ' cells matches. A row whose cells are all empty keeps its
                                ' previous selection.
                                grdTabelle.Rows(i).Selected = False
                            End If
                        End If
                    End If
                Next
            End If
        Next

        grdTabelle.Redraw = True
        btnSuche2.BackColor = Color.WhiteSmoke
        ' The count still covers the visible rows, not the selected ones, so it matches the result
        ' of the first search.
        lblCount.Text = CStr(grdTabelle.Aggregate(AggregateEnum.Count, 1, 2, grdTabelle.Rows.Count - 1, 2, AggregateFlags.ExcludeHidden)) & "  gefundene Datensätze mit Suchwort " & txtSuche2.Text
    End Sub
    'Wenn das Suchwort gefunden wird soll es farbig markiert werden
    Private Sub grdTabelle_OwnerDrawCell(sender As System.Object, e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles grdTabelle.OwnerDrawCell
        ' The handler runs for every cell the grid paints while DrawMode is OwnerDraw, and it
        ' draws nothing extra until a highlight button sets _StartSearch.
        If _StartSearch = True Then

            Dim s = e.Text
            Dim col1 = New SolidBrush(Color.Red)
            Dim col2 = New SolidBrush(Color.Green)
            Dim sValue As String
            Dim totwidth As Single = 0
            ' IndexOf ignores case using the current culture. If txtSuche is empty, IndexOf
            ' returns 0 and every cell counts as a match.
            If s.IndexOf(txtSuche.Text, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                'Suchwort in Zelle farbig markieren:
                For i As Integer = 0 To s.Length - 1
                    ' Text mode paints the whole cell text, not just the term. Each character is
                    ' drawn in green, and x moves on by its measured width minus 3 pixels, which
                    ' keeps the glyphs close together.
                    If f = False Then
                        Dim c As Char = s.Chars(i)
                        sValue = c.ToString
                        e.Graphics.DrawString(sValue, grdTabelle.Font, System.Drawing.Brushes.Green, e.Bounds.X + totwidth, e.Bounds.Y)
                        totwidth += (e.Graphics.MeasureString(sValue, grdTabelle.Font).Width - 3)
                    Else
                        ' Fill mode draws the cell background and border, fills the full displayed
                        ' column width in LightCoral, and then draws the normal content on top.
                        Dim rect As Rectangle = e.Bounds
                        rect.Width = grdTabelle.Cols(e.Col).WidthDisplay
                        e.DrawCell(DrawCellFlags.Background Or DrawCellFlags.Border)
                        e.Graphics.FillRectangle(Brushes.LightCoral, rect)
                        e.DrawCell(DrawCellFlags.Content)
                    End If
                    ' Handled stops the grid from painting its default content over the custom
                    ' drawing.
                    e.Handled = True
                Next
            End If

            ' The second term is checked separately from the first. Its matches use red text or a
            ' LightGreen fill, so a cell containing both terms is painted by both passes.
            If s.IndexOf(txtSuche2.Text, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                'Suchwort 2 in Zelle farbig markieren:
                For i As Integer = 0 To s.Length - 1
                    If f = False Then
                        Dim c As Char = s.Chars(i)
                        sValue = c.ToString

                        e.Graphics.DrawString(sValue, grdTabelle.Font, System.Drawing.Brushes.Red, e.Bounds.X + totwidth,
                                        e.Bounds.Y)
                        totwidth += (e.Graphics.MeasureString(sValue, grdTabelle.Font).Width - 3)
                    Else
                        Dim rect As Rectangle = e.Bounds
                        rect.Width = grdTabelle.Cols(e.Col).WidthDisplay

                        e.DrawCell(DrawCellFlags.Background Or DrawCellFlags.Border)

                        e.Graphics.FillRectangle(Brushes.LightGreen, rect)
                        e.DrawCell(DrawCellFlags.Content)
                    End If
                    e.Handled = True
                Next
            End If
        End If
        If e.Row = grdTabelle.Rows.Count AndAlso e.Col = grdTabelle.Cols.Count Then
            _StartSearch = False
        End If
    End Sub
    ''' <summary>
    ''' Switches the grid to owner drawing in text mode (f = False). The grid's next paint draws the
    ''' matching cells in colour, and the clear button becomes available.
    ''' </summary>
    Private Sub btnMarkieren_Click(sender As System.Object, e As System.EventArgs) Handles btnMarkieren.Click
        Dim i% = 0
        f = False
        _StartSearch = True
        grdTabelle.DrawMode = DrawModeEnum.OwnerDraw
        Dim rng As New CellRange()
        rng.c1 = 2
        rng.c2 = 27
        rng.r1 = 1
        rng.r2 = grdTabelle.Rows.Count - 1
        btn_Clear.Visible = True
        btn_Clear.BackColor = Color.LightGreen
    End Sub
    ''' <summary>
    ''' Shows every row again after a search and disables itself until the next search enables it.
    ''' </summary>
    Private Sub btnAlle_Click(sender As System.Object, e As System.EventArgs) Handles btnAlle.Click
        btnAlle.Enabled = False
        btnAlle.BackColor = Color.WhiteSmoke
        Dim i% = 0

        grdTabelle.Redraw = False
        For i = 1 To grdTabelle.Rows.Count - 1
            grdTabelle.Rows(i).Visible = True

        Next
        grdTabelle.Redraw = True
    End Sub
    ''' <summary>
    ''' Passes the current row number to List1 on frmHausrat as its cursor and selection, then
    ''' closes. The number is used unchanged, so it points at the same record only if both grids
    ''' list the records in the same order.
    ''' </summary>
    Private Sub grdTabelle_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles grdTabelle.MouseDoubleClick
        frmHausrat.List1.Row = grdTabelle.Row
        frmHausrat.List1.RowSel = grdTabelle.Row
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns highlighting off. Selecting all data cells and then an empty range makes the grid
    ''' repaint those cells without the custom drawing.
    ''' </summary>
    Private Sub btn_Clear_Click(sender As Object, e As EventArgs) Handles btn_Clear.Click
        btn_Clear.Visible = False
        _StartSearch = False
        Dim cr As New CellRange()
        cr.c1 = 1
        cr.c2 = grdTabelle.Cols.Count - 1
        cr.r1 = 1
        cr.r2 = grdTabelle.Rows.Count - 1
        grdTabelle.Select(cr)
        grdTabelle.Select(New CellRange())
    End Sub

    ''' <summary>
    ''' Same as btnMarkieren_Click, but with f = True, so matching cells get a filled background
    ''' instead of coloured text.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnZellfarbe.Click
        Dim i% = 0
        f = True
        _StartSearch = True
        grdTabelle.DrawMode = DrawModeEnum.OwnerDraw
        Dim rng As New CellRange()
        grdTabelle.Select(rng)
        rng.c1 = 2
        rng.c2 = 27
        rng.r1 = 1
        rng.r2 = grdTabelle.Rows.Count - 1
        btn_Clear.Visible = True
        btn_Clear.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Prints the grid through the print preview. Colours and the border are switched off first,
    ''' the printer and margins are chosen, and the user decides whether alternate rows keep their
    ''' colour.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim PrintDocument As PrintDocument
        'keine Farbe drucken
        grdTabelle.Styles.Alternate.BackColor = Color.White
        grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        grdTabelle.Styles.Fixed.BackColor = Color.White
        Dim i As Integer = 0
        For i = 0 To grdTabelle.Cols.Count - 1
            grdTabelle.Cols(i).AllowResizing = True
        Next
        ' The printer settings are applied to the grid's own PrintDocument, so PrintGrid uses the
        ' choices made in the dialog.
        PrintDocument = grdTabelle.PrintParameters.PrintDocument

        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Return
        End If
        'Seitenränder setzen
        PrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
        With PrintDocument.DefaultPageSettings
            .Landscape = False
            ' PageSettings margins are in hundredths of an inch, so the left margin is 1.75 inches
            ' and the top margin 1 inch.
            .Margins.Left = 175
            .Margins.Top = 100
        End With
        If MessageBox.Show("Mit Farbe drucken?", "Drucken Liste", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            grdTabelle.Styles.Alternate.BackColor = Color.White
        Else
            grdTabelle.Styles.Alternate.BackColor = Globale_Variablen.actColor
        End If
        ' The fixed column 0 is hidden only for printing and shown again after PrintGrid returns.
        grdTabelle.Cols(0).Visible = False

        grdTabelle.PrintParameters.HeaderFont = New System.Drawing.Font("Arial", 11, System.Drawing.FontStyle.Regular)
        grdTabelle.PrintParameters.FooterFont = New System.Drawing.Font("Arial Narrow", 8, System.Drawing.FontStyle.Italic)
        grdTabelle.PrintParameters.PrintPreviewDialog.PrintPreviewControl.AutoZoom = True

        ' Tabs split the header and footer into left, centre and right parts. In the footer, {0}
        ' and {1} become the page number and page count.
        grdTabelle.PrintGrid("Daten Hausrat", PrintGridFlags.ShowPreviewDialog, _
                             "Tabelle Hausrat" & ControlChars.Tab & ControlChars.Tab & Format(DateTime.Now, "d"), _
                             ControlChars.Tab & ControlChars.Tab & "Seite {0} von {1}")
        grdTabelle.Cols(0).Visible = True
        grdTabelle.Styles.Alternate.BackColor = Globale_Variablen.actColor
    End Sub
    ''' <summary>
    ''' Shows columns 1 to 27 again, including column 1, which Load hides.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim i%
        grdTabelle.Redraw = False
        For i = 1 To 27
            grdTabelle.Cols(i).Visible = True
        Next
        grdTabelle.Redraw = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Opens the column selection dialog modally.
        frmSpaltenAusw.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Shows or hides the Anmerkung column each time the button is clicked.
        grdTabelle.Cols(Globale_Variablen.Anmerkung).Visible = Not (grdTabelle.Cols(Globale_Variablen.Anmerkung).Visible)
    End Sub

    ''' <summary>
    ''' Saves whether each of columns 2 to 27 is visible: 26 Boolean values, one per line, in the
    ''' Optionen folder under PfadADR. btnLoad_Click reads them back in the same order.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim Handle As Integer, x As Integer = 0
        Dim p As String = PfadADR
        Dim Daten As Boolean

        Try
            ' Adds a backslash only if PfadADR lacks one, so the folder name is joined correctly
            ' either way.
            If p.EndsWith("\") = False Then p &= "\"
            p &= "Optionen"
            If My.Computer.FileSystem.DirectoryExists(p) = False Then
                My.Computer.FileSystem.CreateDirectory(p)
            End If
            p &= "\Einst-SpaltenAusw.dat"
            If My.Computer.FileSystem.FileExists(p) = True Then
                ' Any earlier settings file is deleted first, so the new file holds only the
                ' current 26 values.
                Kill(p)
            End If
            Handle = FreeFile()
            FileOpen(Handle, p, OpenMode.Output)
            For x = 2 To 27
                Daten = grdTabelle.Cols(x).Visible
                ' WriteLine stores each Boolean as #TRUE# or #FALSE#, the form that Input reads
                ' back.
                WriteLine(Handle, Daten)
            Next
            FileClose(Handle)
        Catch ex As Exception
            ' The file handle is closed on error as well, so the file is not left open.
            FileClose(Handle)
            MessageBox.Show("Fehler, " & ControlChars.NewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores column visibility from the settings file. If the file is missing, nothing changes.
    ''' If the file is short or damaged, the columns read before the error keep their new state, and
    ''' a message is shown.
    ''' </summary>
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Dim Handle As Integer, x As Integer = 0
        Dim p As String = PfadADR
        Dim Daten As Boolean
        If p.EndsWith("\") = False Then p &= "\"
        p &= "Optionen"
        ' The Optionen folder is created even when only loading, so a later save can write into
        ' it.
        If My.Computer.FileSystem.DirectoryExists(p) = False Then
            My.Computer.FileSystem.CreateDirectory(p)
        End If
        p &= "\Einst-SpaltenAusw.dat"
        If p = "" Then Exit Sub
        If My.Computer.FileSystem.FileExists(p) = True Then
            Try
                Handle = FreeFile()
                FileOpen(Handle, p, OpenMode.Input)


                For x = 2 To 27
                    ' Values are read in column order 2 to 27, matching the order btnSave_Click
                    ' writes them.
                    Input(Handle, Daten)
                    grdTabelle.Cols(x).Visible = Daten
                Next

                FileClose(Handle)
            Catch ex As Exception
                FileClose(Handle)
                MessageBox.Show("Fehler beim Lesen der Einstellungen")
            End Try
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Sets the alternate rows to white. actColor is left unchanged, so printing can still
        ' bring the colour back.
        grdTabelle.Styles.Alternate.BackColor = Color.White
    End Sub
End Class
