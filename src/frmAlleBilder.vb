''' <summary>
''' Shows every photo linked to the inventory records and lets the user view, unlink, delete and
''' print them. On load, the records file named by datBank is read into List1 and sorted by
''' description. One tabFotos row is then built per record, and column 4 gets a thumbnail. Row r of
''' tabFotos always matches List1 row r - 2, because rows 0 to 2 are header rows; the click,
''' thumbnail and delete code all rely on this offset. fullPf and img carry the selected photo
''' between the click handler and the preview. Unlinking sets xDel, and closing the form then writes
''' List1 back to datBank.
''' </summary>
Public Class frmAlleBilder
    ''' <summary>
    ''' Image opened by Image.FromFile for the preview; btnDel_Click disposes it before deleting the
    ''' file, because FromFile keeps the file open for the image's lifetime.
    ''' </summary>
    Dim img As Image
    ''' <summary>
    ''' Full path of the selected photo, set before each call to Bildanzeigen, which reads it
    ''' instead of taking a parameter.
    ''' </summary>
    Dim fullPf As String = ""
    ''' <summary>
    ''' Only a nonzero value makes printing hide the image column; the shown code only ever sets it
    ''' to 0.
    ''' </summary>
    Dim dokNr As Short = 0

    Private Sub frmAlleBilder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Takes the main form's size and position so this window opens exactly over it.
        Me.Height = frmHausrat.Height
        Me.Width = frmHausrat.Width
        Me.Top = frmHausrat.Top
        Me.Left = frmHausrat.Left


        If My.Computer.FileSystem.FileExists(datBank) = True Then
            ' The grids are set up only when the records file exists; otherwise tabFotos keeps its
            ' designer rows and the row-count checks below skip the selection.
            Me.List1.LoadGrid(datBank, C1.Win.C1FlexGrid.FileFormatEnum.TextTab, C1.Win.C1FlexGrid.FileFlags.None, System.Text.Encoding.Unicode)

            ' The order matters: tabFotos needs its layout first, List1 must be sorted before
            ' BilderAnzeigen copies it row by row, and ResizePicture needs the finished rows.
            TabDoksEinrichten()
            TabDatenEinr()
            BilderAnzeigen()

            ResizePicture()
        End If

        lblPfadDoks.Text = "Liste aller Bilder unter: " & PfadFotos

        ' Hides rows whose description cell is empty once there are data rows (index 3 and up) in
        ' the grid.
        If tabFotos.Rows.Count > 4 Then
            Call btnClear_Click(Nothing, Nothing)
        End If

        If tabFotos.Rows.Count > 3 Then
            ' Preselects the first data row, which maps to List1 row 1 under the offset of 2, and
            ' previews its photo if the file exists.
            tabFotos.Row = 3

            List1.Row = 1
            fullPf = PfadFotos & List1.GetData(1, PfadFoto)

            If System.IO.File.Exists(fullPf) = True Then
                Bildanzeigen()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the data rows of tabFotos from List1. Resetting the count to 3 drops earlier data
    ''' rows. Each List1 row adds exactly one grid row, even without a photo, which is then hidden;
    ''' skipping it would break the row - 2 mapping. For rows with a photo, column 3 records whether
    ''' the file exists under PfadFotos.
    ''' </summary>
    Private Sub BilderAnzeigen()
        Dim i As Integer, s As Integer
        Dim sFoto As String = "", sBes As String = ""
        Dim cr As C1.Win.C1FlexGrid.CellRange
        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid

        grid = tabFotos

        i = 0
        sFoto = ""
        sBes = ""
        grid.Rows.Count = 3
        grid.SetData(1, 4, "Bild")
        grid.Redraw = False
        For i = 1 To List1.Rows.Count - 1

            sFoto = List1.GetData(i, PfadFoto)
            sBes = List1.GetData(i, Beschreibung)
            grid.Rows.Count = grid.Rows.Count + 1
            If sFoto <> "" Then
                s = grid.Rows.Count - 1
                grid.SetData(s, 0, sBes)
                grid.SetData(s, 1, sFoto)
                grid.SetData(s, 2, List1.GetData(i, InventarNr))
                If System.IO.File.Exists(PfadFotos & sFoto) = True Then
                    grid.SetData(s, 3, "ja")
                Else
                    grid.SetData(s, 3, "nein")
                End If
            Else
                s = grid.Rows.Count - 1
                grid.Rows(s).Visible = False
            End If
        Next
        grid.Redraw = True
        ' Data rows use black 9-point text; the header rows 0 and 1 are then restyled dark blue at
        ' 10 points.
        cr = grid.GetCellRange(1, 0, grid.Rows.Count - 1, 3)
        cr.StyleNew.Font = New Font("Verdana", 9, FontStyle.Regular)
        cr.StyleNew.WordWrap = True
        cr.StyleNew.ForeColor = Color.Black
        cr = grid.GetCellRange(0, 0, 1, 4)
        cr.StyleNew.ForeColor = Color.DarkBlue
        cr.StyleNew.Font = New Font("Verdana", 10, FontStyle.Regular)


        grid = Nothing

    End Sub
    ''' <summary>
    ''' Sets up the fixed layout of tabFotos: five columns, row 0 fixed, and column captions written
    ''' as data into row 1. Rows.Frozen = 2 counts after the fixed row, so rows 1 and 2 stay in view
    ''' while the photo rows scroll.
    ''' </summary>
    Private Sub TabDoksEinrichten()
        Dim i As Short
        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid
        grid = tabFotos

        grid.Rows.Count = 3
        grid.Cols.Count = 5
        grid.Cols.Fixed = 0
        grid.Rows.Fixed = 1
        grid.Rows.Frozen = 2
        grid.Styles.Item("Normal").WordWrap = True

        grid.ScrollBars = ScrollBars.Both
        grid.ExtendLastCol = False
        grid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        grid.Rows(0).HeightDisplay = 40
        grid.Rows(1).HeightDisplay = 40
        grid.Cols(0).WidthDisplay = 222
        grid.Cols(1).WidthDisplay = 370
        grid.Cols(2).WidthDisplay = 100
        grid.Cols(3).WidthDisplay = 100
        grid.Cols(4).WidthDisplay = 100


        grid.SetData(1, 0, "Beschreibung")
        grid.SetData(1, 1, "Dateiname")
        grid.SetData(1, 2, "Inventar Nr.")
        grid.SetData(1, 3, "Datei existiert")
        grid.SetData(1, 4, "Bild")


        ' The description column starts hidden; CheckBox1 toggles it, and printing uses its
        ' visibility to choose the page orientation.
        grid.Cols(0).Visible = False
        For i = 0 To 3
            grid.Cols(i).DataType = GetType(System.String)
        Next
        grid.Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        grid.Cols(1).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        grid.Cols(2).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        grid.Cols(3).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        grid.Cols(4).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        grid.Cols(4).ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter


        grid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox
        grid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Light
        grid.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Always
        grid.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross

        grid.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown


        grid = Nothing

    End Sub
    ''' <summary>
    ''' Adopts the column and row counts of the main form's list, shows only the number,
    ''' description, room and maker columns, and sorts by description.
    ''' </summary>
    Private Sub TabDatenEinr()
        Dim i As Short, last As Short

        With List1
            .Cols.Count = frmHausrat.List1.Cols.Count
            .Rows.Count = frmHausrat.List1.Rows.Count
            .ScrollBars = ScrollBars.Vertical
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            .Cols(Beschreibung).Caption = frmHausrat.lblBeschreibung.Text
            .Cols(Raum).Caption = "Raum"
            .Cols(Hersteller).Caption = "Hersteller"
            .Redraw = False
            last = .Cols.Count - 1
            ' Column 0 is skipped here, so it keeps its setting and is typed Int32 below, while
            ' every other column becomes a string column.
            For i = 1 To last


                .Cols(i).Visible = False
                .Cols(i).DataType = GetType(System.String)
            Next i
            .Cols(Beschreibung).Visible = True
            .Cols(Raum).Visible = True
            .Cols(Hersteller).Visible = True
            .Cols(0).Visible = True
            .Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            .Cols(0).DataType = GetType(System.Int32)
            .Redraw = True


            ' This ascending sort by description fixes the order that BilderAnzeigen copies into
            ' tabFotos.
            List1.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, Beschreibung)
            .KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown

            .FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Light
            .Styles.Alternate.BackColor = frmHausrat.List1.Styles.Alternate.BackColor
            .AutoSizeCols(1, .Cols.Count - 1, 0)
        End With

    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If xDel = True Then
            ' Writes the records back only after a photo link was removed, so merely viewing never
            ' rewrites the file.
            List1.SaveGrid(datBank, C1.Win.C1FlexGrid.FileFormatEnum.TextTab, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints tabFotos without the top header row and the file-exists column. The layout is
    ''' portrait when the description column is hidden and landscape when it is shown. Both hidden
    ''' parts are shown again afterwards, whether or not the dialog was cancelled.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        With tabFotos
            .Rows(0).Visible = False
            .Cols(3).Visible = False
            If dokNr <> 0 Then
                .Cols(4).Visible = False
            End If
            Dim pd As System.Drawing.Printing.PrintDocument = .PrintParameters.PrintDocument
            ' display the print dialog and use the selected printer for this grid
            If PrintDialog1.ShowDialog() = DialogResult.Cancel Then
            Else
                pd.PrinterSettings = PrintDialog1.PrinterSettings
                Dim psDef As System.Drawing.Printing.PageSettings = pd.DefaultPageSettings
                If .Cols(0).Visible = False Then
                    psDef.Landscape = False
                Else
                    psDef.Landscape = True
                End If
                psDef.Margins.Left = 220
                psDef.Margins.Top = 22
                psDef.Margins.Right = 5
                psDef.Margins.Bottom = 3

                psDef = Nothing
                .PrintParameters.PrintPreviewDialog.Width = Me.Width
                .PrintParameters.PrintPreviewDialog.Height = Me.Height
                .PrintParameters.PrintPreviewDialog.PrintPreviewControl.AutoZoom = True
                ' FitToPageWidth scales all visible columns onto one page width, and the preview
                ' dialog is sized like this form.
                .PrintGrid("Bilder", C1.Win.C1FlexGrid.PrintGridFlags.FitToPageWidth Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPrintDialog, "", "")

            End If
            .Cols(3).Visible = True
            .Rows(0).Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Checked shows light gray horizontal grid lines; unchecked removes the border style entirely.
    ''' </summary>
    Private Sub chkLines_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLines.CheckedChanged
        With tabFotos
            If chkLines.Checked = True Then
                .Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Flat
                .Styles.Normal.Border.Direction = C1.Win.C1FlexGrid.BorderDirEnum.Horizontal
                .Styles.Normal.Border.Color = System.Drawing.Color.LightGray

            Else
                .Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.None
            End If
        End With
    End Sub

    Private Sub btnDok1u2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dokNr = 0
        BilderAnzeigen()

    End Sub


    Private Sub tabFotos_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabFotos.MouseClick
        Dim row As Integer, col As Integer, listrow As Integer

        ' Clicks on the three header rows are ignored, using the row that was current before this
        ' click.
        If tabFotos.Row < 3 Then Exit Sub

        btnDel.Enabled = True
        btnDel.BackColor = Color.LightGreen


        row = tabFotos.MouseRow
        col = tabFotos.MouseCol

        ' Moves the selection to the clicked cell, so tabFotos.Row below is the clicked row. The
        ' check is repeated because a header click can now be the current row.
        tabFotos.Select(row, col)

        listrow = 0
        If tabFotos.Row < 3 Then Exit Sub

        ' Converts the grid row to the List1 row: for example, grid row 5 maps to List1 row 3,
        ' which is then scrolled to the top and selected.
        listrow = tabFotos.Row - 2
        List1.Row = listrow

        If listrow > 0 Then
            List1.TopRow = listrow
            List1.Row = listrow
            List1.RowSel = listrow
        End If

        fullPf = PfadFotos & List1.GetData(listrow, PfadFoto)

        If System.IO.File.Exists(fullPf) = True Then
            Bildanzeigen()
        Else
            imgBild.Image = Nothing
        End If
        lblRow.Text = "Auswahl Zeile =  " & row
    End Sub


    ''' <summary>
    ''' Loads the image at fullPf into both picture boxes and lets FotosAnpassen size the preview. A
    ''' missing file only clears the preview.
    ''' </summary>
    Private Sub Bildanzeigen()

        imgBild.Image = Nothing

        If My.Computer.FileSystem.FileExists(fullPf) = True Then

            img = Image.FromFile(fullPf.Replace("\", "/"))
            Picture1.Image = img

            imgBild.Image = img
            Call FotosAnpassen()
        Else
            imgBild.Image = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Fills column 4 with thumbnails that are 55 pixels on their shorter side. The image is wider
    ''' than tall when the ratio is above 1: 800 x 600 gives 1.333, so the row is 55 high and 73
    ''' wide. For 600 x 800 the ratio is 0.75, so the width is 55 and the row is 73 high. The column
    ''' only ever widens, from a start of 60. Any exception stops the loop and shows a message.
    ''' </summary>
    Private Sub ResizePicture()
        Dim rw As Integer = 0, bl As Single, vmax As Long, size As String = ""
        Dim vb As Long
        Dim nr As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        Try

            With tabFotos
                .Cols(4).WidthDisplay = 60
                .Rows(3).HeightDisplay = 60
                .Cols(4).ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.Scale
                .Redraw = False
                For rw = 3 To .Rows.Count - 1
                    ' Grid row rw is read from List1 row rw - 2, the same offset BilderAnzeigen
                    ' used to build the rows.
                    size = List1.GetData(rw - 2, PfadFoto)

                    ' An empty file name stays empty, so File.Exists fails and the row gets no
                    ' thumbnail.
                    If size <> "" Then size = PfadFotos & size

                    If System.IO.File.Exists(size) = True Then

                        Dim fStream As New System.IO.FileStream(size, IO.FileMode.Open, IO.FileAccess.Read)

                        ' A copy, since a bitmap read from a stream needs that stream for its whole life.
                        Using bild As New System.Drawing.Bitmap(fStream)
                            Picture1.Image = New System.Drawing.Bitmap(bild)
                        End Using
                        fStream.Close()

                        If Not Picture1.Image Is Nothing Then
                            bl = Picture1.Image.Width / Picture1.Image.Height

                            If bl > 1 Then
                                ' größer als quadratisch
                                vmax = 55
                                vb = 55 * bl
                            Else

                                vb = 55
                                vmax = 55 / bl

                            End If

                            .SetCellImage(rw, 4, Picture1.Image)
                            .Rows(rw).HeightDisplay = vmax

                            If vb > .Cols(4).WidthDisplay Then
                                .Cols(4).WidthDisplay = vb
                            End If

                        End If
                    End If

                Next
                .Redraw = True
            End With

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Fehler beim Erstellen der Images!" & vbCrLf & ex.Message, "Fotos anzeigen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' Picture1 is used only as a scratch holder while measuring, so it is cleared when done.
        Picture1.Image = Nothing

        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Unlinks the photo of the selected row from its record and hides the row. If the file exists,
    ''' the user can also delete it from disk. Each path clears PfadFoto in List1 row - 2 and sets
    ''' xDel, so closing the form saves the change.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim st As String = "", ausg As String
        Dim row As Integer = tabFotos.Row


        ausg = List1.GetData(row - 2, PfadFoto)

        If ausg <> "" Then st = PfadFotos & ausg

        If My.Computer.FileSystem.FileExists(st) = True Then
            Try
                ausg = "Das Bild/Foto wurde aus dem Datensatz entfernt." & vbCrLf & _
                         "Soll das Bild " & ausg & " auch auf dem Datenträger gelöscht werden?"
                If MessageBox.Show(ausg, "Bild / Foto löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    ' Every reference to the image is released and img is disposed before
                    ' File.Delete, since the file stays open while the image from Image.FromFile
                    ' lives.
                    Picture1.Image = Nothing
                    imgBild.Image = Nothing
                    tabFotos.SetCellImage(row, 4, Nothing)
                    img.Dispose()
                    img = Nothing

                    System.IO.File.Delete(st)
                    tabFotos.SetData(row, 4, "")
                    ' Only the branch that deletes the file also marks it as missing in column 3.
                    tabFotos.SetData(row, 3, "nein")
                    tabFotos.Rows(row).Visible = False
                    List1.SetData(row - 2, PfadFoto, "")
                    xDel = True

                Else
                    Picture1.Image = Nothing
                    imgBild.Image = Nothing
                    tabFotos.SetCellImage(row, 4, Nothing)
                    img.Dispose()
                    img = Nothing
                    tabFotos.SetData(row, 4, "")
                    tabFotos.Rows(row).Visible = False
                    List1.SetData(row - 2, PfadFoto, "")
                    xDel = True
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Else
            tabFotos.SetData(row, 4, "")
            tabFotos.Rows(row).Visible = False
            List1.SetData(row - 2, PfadFoto, "")
            xDel = True
        End If

        btnDel.Enabled = False

    End Sub
    ''' <summary>
    ''' Fits the current Picture1 image into Panel2 with a 15-pixel margin on each side, keeping its
    ''' aspect ratio and centring it. A landscape image fills the usable width, a portrait image the
    ''' usable height. With a 530 x 430 panel and an 800 x 600 photo, the preview is 500 x 375 at
    ''' left 15 and top 28, since 27.5 rounds to even.
    ''' </summary>
    Sub FotosAnpassen()
        Dim bl As Single, vmax As Long, vb As Long
        Dim ph As Integer, pw As Integer


        ph = Panel2.Height - 30
        pw = Panel2.Width - 30
        Picture1.SizeMode = PictureBoxSizeMode.AutoSize

        If Not Picture1.Image Is Nothing Then
            bl = Picture1.Image.Width / Picture1.Image.Height

            If bl > 1 Then
                ' größer als quadratisch
                vb = pw

                vmax = pw / bl

            Else

                vmax = ph
                vb = ph * bl
            End If
            imgBild.Width = vb
            imgBild.Height = vmax
            imgBild.SizeMode = PictureBoxSizeMode.StretchImage
            imgBild.Left = (Panel2.Width - vb) / 2
            imgBild.Top = (Panel2.Height - vmax) / 2

        End If

        ' Clears Picture1 after measuring; the preview itself stays in imgBild.
        Picture1.Image = Nothing
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If tabFotos.Cols(0).Visible = False Then
            tabFotos.Cols(0).Visible = True
        Else
            tabFotos.Cols(0).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Hides each visible data row whose description cell is empty. It moves the current row while
    ''' doing so, and rows that are already hidden are left alone.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim row As Integer = 0, inhalt As String = ""
        With tabFotos
            .Redraw = False
            For row = 3 To .Rows.Count - 1
                .Row = row
                inhalt = .GetData(.Row, 0)
                If .Rows(.Row).Visible = True Then
                    If inhalt = "" Then .Rows(.Row).Visible = False
                End If

            Next
            .Redraw = True
        End With

    End Sub

End Class
