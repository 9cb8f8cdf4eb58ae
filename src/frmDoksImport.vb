Imports System.Drawing.Imaging
Imports System.IO
Imports C1.Win.C1FlexGrid

Public Class frmDoksImport
    Private img As System.Drawing.Image
    ''' <summary>
    ''' Class-level field that the For Each loop in the Load handler reuses as its loop variable;
    ''' Button1_Click declares its own local of the same name.
    ''' </summary>
    Dim sFile As String
    ''' <summary>
    ''' Full path of the last clicked JPG, written by filFiles_MouseClick and read by Bildanzeigen.
    ''' </summary>
    Dim fullPf As String = ""

    ''' <summary>
    ''' Releases the preview image. Both picture boxes are cleared before img is disposed so that
    ''' neither control still refers to the disposed image.
    ''' </summary>
    Private Sub frmDoksImport_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Picture1.Image = Nothing
        imgBild.Image = Nothing
        If Not IsNothing(img) Then
            img.Dispose()
            img = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Copies the size and position of frmHausrat. The grid and file list are filled only when
    ''' datBank exists; otherwise both stay empty and only the caption is set.
    ''' </summary>
    Private Sub frmAlleDokumente_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Height = frmHausrat.Height
        Me.Width = frmHausrat.Width
        Me.Top = frmHausrat.Top
        Me.Left = frmHausrat.Left
        lblPfadDoks.Text = "Wählen Sie zuerst ein Dokument aus. Anschließend wählen Sie den zugehörigen Datensatz aus."
        '
        If My.Computer.FileSystem.FileExists(datBank) Then
            ' Loads the tab-separated Unicode file, which TabDatenEinr then reshapes, so the grid
            ' must be loaded first.
            List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
            TabDatenEinr()
            filFiles.Items.Clear()
            '
            For Each sFile In My.Computer.FileSystem.GetFiles(PfadDokumente, FileIO.SearchOption.SearchTopLevelOnly, "*.pdf", "*.jpg")
                sFile = System.IO.Path.GetFileName(sFile)
                filFiles.Items.Add(sFile)
            Next
            '
            If filFiles.Items.Count = 0 Then
                MessageBox.Show("Es wurden noch keine Dokumente gefunden!", "Liste Dokumente", MessageBoxButtons.OK)
            Else
                ' Selecting the first entry raises filFiles_SelectedIndexChanged, which jumps to a
                ' matching record when chkSearch is checked.
                filFiles.SelectedIndex = 0
            End If
        End If
        '
        Me.Text = "Liste aller Dokumente unter: " & PfadDokumente
    End Sub
    ''' <summary>
    ''' Forces the grid to the column and row counts of frmHausrat.List1, whatever the loaded file
    ''' held. It shows only column 0 and the five document-related columns, then sorts by
    ''' Beschreibung.
    ''' </summary>
    Private Sub TabDatenEinr()
        With List1
            .Cols.Count = frmHausrat.List1.Cols.Count
            .Rows.Count = frmHausrat.List1.Rows.Count
            .ScrollBars = ScrollBars.Both
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.Fixed3D
            '
            .Cols(Beschreibung).Caption = frmHausrat.lblBeschreibung.Text
            .Cols(Raum).Caption = "Raum"
            .Cols(Hersteller).Caption = "Hersteller"
            .Cols(PfadDok1).Caption = "Dokument 1"
            .Cols(PfadDok2).Caption = "Dokument 2"
            .Redraw = False
            ' Column 0 is skipped here; it is kept visible below and typed as Integer so it sorts
            ' and aligns as a number, while all other columns become strings.
            For i As Int16 = 1 To .Cols.Count - 1
                .Cols(i).Visible = False
                .Cols(i).DataType = GetType(String)
            Next
            .Cols(Beschreibung).Visible = True
            .Cols(Raum).Visible = True
            .Cols(Hersteller).Visible = True
            .Cols(PfadDok1).Visible = True
            .Cols(PfadDok2).Visible = True
            .Cols(0).Visible = True
            .Cols(0).TextAlign = TextAlignEnum.LeftCenter
            .Cols(0).DataType = GetType(Integer)
            '
            .Redraw = True
            ' Sorting runs after Redraw is restored, so the visible order is by Beschreibung.
            ' btnClose saves in this displayed order.
            List1.Sort(SortFlags.Ascending, Beschreibung)
            .KeyActionTab = KeyActionEnum.MoveDown
            .FocusRect = FocusRectEnum.Light
            .Styles.Alternate.BackColor = frmHausrat.List1.Styles.Alternate.BackColor
            .AutoSizeCols(1, .Cols.Count - 1, 0)
        End With
    End Sub
    ''' <summary>
    ''' Writes the grid back only when xDel was set by an assign or remove handler, so closing
    ''' without changes leaves datBank untouched.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        If xDel Then
            List1.SaveGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        End If
        Close()
    End Sub

    ''' <summary>
    ''' Opens the selected list entry with ModulBildAnzeigen. If the rebuilt path does not exist,
    ''' nothing happens and no message appears. Any exception from StartEx is shown as a message box
    ''' instead of propagating.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If filFiles.Text = "" Then
            MessageBox.Show("Es ist kein Dokument ausgewählt!" & vbNewLine & "Wählen Sie zuerst im linken Listenfeld ein Dokument durch anklicken mit der Maus aus", "Auswahl Dokument", MessageBoxButtons.OK)
            If filFiles.Items.Count > 0 Then
                filFiles.SelectedIndex = 0
            End If
        Else
            Dim sFile As String = filFiles.Text
            sFile = PfadDokumente & sFile
            If File.Exists(sFile) Then
                Try

                    Dim bildanz As New ModulBildAnzeigen
                    bildanz.StartEx(sFile)

                Catch err As Exception
                    MessageBox.Show(err.Message)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Assigns the selected file name to the PfadDok1 column of the grid's current row. It requires
    ''' a file and exactly one selected row.
    ''' </summary>
    Private Sub btnDok1_Click_1(sender As Object, e As EventArgs) Handles btnDok1.Click
        If filFiles.Text = "" Then
            MessageBox.Show("Es ist kein Dokument ausgewählt!" & vbNewLine & "Wählen Sie zuerst im linken Listenfeld ein Dokument durch anklicken mit der Maus aus", "Auswahl Dokument", MessageBoxButtons.OK)
            If filFiles.Items.Count > 0 Then
                filFiles.SelectedIndex = 0
            End If
            Exit Sub
        End If
        If List1.Rows.Selected.Count = 0 Then
            MessageBox.Show("Kein Datensatz ausgewählt! Wählen Sie zuerst einen Datensatz in der Tabelle aus.", "Dokument zuordnen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If List1.Rows.Selected.Count > 1 Then
            MessageBox.Show("Es ist mehr als ein Datensatz ausgewählt! Wählen Sie nur einen Datensatz in der Tabelle aus.", "Dokument zuordnen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        btnDok1.Enabled = False
        btnDok1.BackColor = Color.WhiteSmoke
        btnDok2.Enabled = False
        btnDok2.BackColor = Color.WhiteSmoke
        xDel = True
        '
        Dim fname As String = filFiles.Text
        ' Only the bare file name is stored, not the full path. The write goes to List1.Row, the
        ' current row, not to the selection checked above.
        List1.SetData(List1.Row, PfadDok1, fname)

    End Sub

    ''' <summary>
    ''' Re-enables both assign buttons but does not restore their color; only List1_MouseClick turns
    ''' them green again.
    ''' </summary>
    Private Sub filFiles_MouseClick(sender As Object, e As MouseEventArgs) Handles filFiles.MouseClick
        btnDok1.Enabled = True
        btnDok2.Enabled = True
        fullPf = filFiles.Text
        ' Only names for which Rechts with 3 gives "jpg" in any letter case get a preview; PDFs
        ' and other names clear imgBild.
        If LCase(Rechts(fullPf, 3)) = "jpg" Then
            fullPf = PfadDokumente & fullPf
            If File.Exists(fullPf) Then
                Call Bildanzeigen()
            Else
                imgBild.Image = Nothing
            End If
        Else
            imgBild.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' When chkSearch is checked, searches the Beschreibung column, case-insensitively, for the
    ''' text Links returns for the file name with 5. The first matching data row becomes current;
    ''' without a match the previous row is restored.
    ''' </summary>
    Private Sub filFiles_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles filFiles.SelectedIndexChanged
        Dim searchtxt As String
        Dim searchrow As Integer
        '
        If chkSearch.Checked = False Then Exit Sub
        searchtxt = Links(filFiles.Text, 5)
        searchrow = 0
        '
        Dim actrow As Integer = List1.Row
        Dim col As Integer = Beschreibung
        Dim found As Boolean = False
        '
        List1.Row = 1
        List1.Redraw = False
        For Each row As Row In List1.Rows
            ' Row 0 is the header row and is never compared.
            If row.Index > 0 Then
                If Not IsNothing(List1.GetData(row.Index, col)) Then
                    Dim rowdata As String = List1.GetData(row.Index, col).ToString
                    If rowdata <> "" Then
                        If rowdata.ToLower.Contains(searchtxt.ToLower) Then
                            found = True
                            searchrow = row.Index
                            Exit For
                        End If
                    End If
                End If
            End If
            If found Then Exit For
        Next
        List1.Redraw = True
        If found Then
            ' TopRow is set before and after moving Row, so the found row ends up scrolled to the
            ' top of the visible area.
            List1.TopRow = searchrow
            List1.Row = searchrow
            List1.RowSel = searchrow
            List1.TopRow = searchrow
        Else
            List1.TopRow = actrow
            List1.Row = actrow
            List1.RowSel = actrow
        End If

    End Sub

    ''' <summary>
    ''' Clicking the grid re-arms both assign buttons and marks them green as ready.
    ''' </summary>
    Private Sub List1_MouseClick(sender As Object, e As MouseEventArgs) Handles List1.MouseClick
        btnDok1.Enabled = True
        btnDok1.BackColor = Color.LightGreen
        btnDok2.Enabled = True
        btnDok2.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Loads fullPf into img and shares that one instance between Picture1 and imgBild, then sizes
    ''' imgBild through FotosAnpassen.
    ''' </summary>
    Private Sub Bildanzeigen()
        imgBild.Image = Nothing
        If My.Computer.FileSystem.FileExists(fullPf) Then
            img = Image.FromFile(fullPf.Replace("\", "/"))
            Picture1.Image = img
            imgBild.Image = img
            FotosAnpassen()
        Else
            imgBild.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Fits imgBild into Panel2 with a 30-pixel margin while keeping the aspect ratio, then centers
    ''' it. For example, in a 400×300 panel an 800×600 image (ratio 1.333) becomes 370×278 at left
    ''' 15, top 11. A 600×800 image (ratio 0.75) becomes 202×270 at left 99, top 15.
    ''' </summary>
    Public Sub FotosAnpassen()
        Dim nwidth As Long
        Dim nheight As Long
        Dim nratio As Single
        Dim myWidth As Integer = Panel2.Height - 30
        Dim myHeight As Integer = Panel2.Width - 30
        '
        Picture1.SizeMode = PictureBoxSizeMode.AutoSize
        If Not Picture1.Image Is Nothing Then
            ' Picture1 is used only to read the image size. A zero-height image would make the
            ' ratio non-finite.
            nratio = CSng(Picture1.Image.Width / Picture1.Image.Height)
            If nratio > 1 Then
                nwidth = myHeight
                nheight = CLng(myHeight / nratio)
            Else
                nheight = myWidth
                nwidth = CLng(myWidth * nratio)
            End If
            '
            imgBild.Width = nwidth
            imgBild.Height = nheight
            imgBild.SizeMode = PictureBoxSizeMode.StretchImage
            imgBild.Left = CInt((Panel2.Width - nwidth) / 2)
            imgBild.Top = CInt((Panel2.Height - nheight) / 2)
        End If
        ' Picture1 is cleared again; imgBild keeps showing img.
        Picture1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Same checks and steps as btnDok1_Click_1, but the file name goes into the PfadDok2 column.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnDok2.Click
        If filFiles.Text = "" Then
            MessageBox.Show("Es ist kein Dokument ausgewählt!" & vbNewLine & "Wählen Sie zuerst im linken Listenfeld ein Dokument durch anklicken mit der Maus aus", "Auswahl Dokument", MessageBoxButtons.OK)
            If filFiles.Items.Count > 0 Then
                filFiles.SelectedIndex = 0
            End If
            Exit Sub
        End If
        If List1.Rows.Selected.Count = 0 Then
            MessageBox.Show("Kein Datensatz ausgewählt! Wählen Sie zuerst einen Datensatz in der Tabelle aus.", "Dokument zuordnen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If List1.Rows.Selected.Count > 1 Then
            MessageBox.Show("Es ist mehr als ein Datensatz ausgewählt! Wählen Sie nur einen Datensatz in der Tabelle aus.", "Dokument zuordnen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        btnDok1.Enabled = False
        btnDok1.BackColor = Color.WhiteSmoke
        btnDok2.Enabled = False
        btnDok2.BackColor = Color.WhiteSmoke
        xDel = True
        '
        Dim fname As String = filFiles.Text
        List1.SetData(List1.Row, PfadDok2, fname)
    End Sub

    ''' <summary>
    ''' Clears PfadDok1 of the current row after a Yes confirmation and sets xDel so the change is
    ''' saved on close. The entry is only emptied in the grid; no file is deleted.
    ''' </summary>
    Private Sub btnDelDok1_Click(sender As Object, e As EventArgs) Handles btnDelDok1.Click
        If List1.Rows.Selected.Count = 0 Then
            MessageBox.Show("Kein Datensatz ausgewählt! Wählen Sie zuerst einen Datensatz in der Tabelle aus.", "Dokument löschen", MessageBoxButtons.OK, 
                            MessageBoxIcon.Information)
            Exit Sub
        End If
        If List1.Rows.Selected.Count > 1 Then
            MessageBox.Show("Es ist mehr als ein Datensatz ausgewählt! Wählen Sie nur einen Datensatz in der Tabelle aus.", "Dokument löschen", MessageBoxButtons.OK, 
                            MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        Dim fname As String = CStr(List1.GetData(List1.Row, PfadDok1))
        If MessageBox.Show("Soll der Eintrag  " & vbNewLine & fname & vbNewLine & " wirklich entfernt werden?", "Eintrag löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then List1.SetData(List1.Row, PfadDok1, "") : xDel = True
    End Sub

    ''' <summary>
    ''' Same as btnDelDok1_Click, but for the PfadDok2 column.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        If List1.Rows.Selected.Count = 0 Then
            MessageBox.Show("Kein Datensatz ausgewählt! Wählen Sie zuerst einen Datensatz in der Tabelle aus.", "Dokument löschen", MessageBoxButtons.OK, 
                            MessageBoxIcon.Information)
            Exit Sub
        End If
        If List1.Rows.Selected.Count > 1 Then
            MessageBox.Show("Es ist mehr als ein Datensatz ausgewählt! Wählen Sie nur einen Datensatz in der Tabelle aus.", "Dokument löschen", MessageBoxButtons.OK, 
                            MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        Dim fname As String = CStr(List1.GetData(List1.Row, PfadDok2))
        If MessageBox.Show("Soll der Eintrag  " & vbNewLine & fname & vbNewLine & " wirklich entfernt werden?", "Eintrag löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then List1.SetData(List1.Row, PfadDok2, "") : xDel = True
    End Sub
End Class
