Imports C1.Win.C1FlexGrid

Partial Public Class frmEtiketten

    ' Ein Etikett belegt in tabDrucken 8 Zeilen einer Spalte: Block b = (Position - 1) \ 3 beginnt
    ' bei Zeile 8 * b; Zeile +1 Inventar Nr., +2 freier Text, +3 Beschreibung (zeigt, dass das
    ' Etikett belegt ist), +4 Raum, +5 Hersteller, +6 Modell Typ, +7 Zeile 6.
    Private posAus(24) As Boolean       ' Position ausgeschaltet (schon benutztes Etikett)
    ''' <summary>
    ''' Both arrays are indexed by position 1 to 24, and element 0 is never used. A position is free
    ''' only when posAus is False and posZeile is 0.
    ''' </summary>
    Private posZeile(24) As Integer     ' List1-Zeile des Artikels auf der Position, 0 = frei

    Private Sub frmEtiketten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' The list is loaded in the same tab-separated Unicode format the main window saves. The
        ' column constants Beschreibung, Raum, InventarNr and the others therefore address the
        ' same columns here.
        List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        For i = 0 To List1.Cols.Count - 1
            ' All columns stay loaded, because EtikettenAnzeigen and Zeile6 read the hidden ones
            ' too.
            List1.Cols(i).Visible = (i = Beschreibung Or i = Raum)
        Next
        List1.Cols(Beschreibung).Caption = frmHausrat.lblBeschreibung.Text
        List1.Cols(Raum).Caption = frmHausrat.lblRaum.Text
        cboGruppen_Read()
        FilterLaden()
        ' Drei gleich breite Spalten ohne feste Spalte: Spalte x trägt die Etiketten x + 1, x + 4, ...
        tabDrucken.Cols.Count = 3
        tabDrucken.Cols.Fixed = 0
        For i = 0 To 2
            tabDrucken.Cols(i).Width = 240
        Next
        ' There are 8 blocks of 8 rows. Position 24, for example, gives basis = 8 * (23 \ 3) = 56
        ' and column 23 Mod 3 = 2, so it fills rows 57 to 63. A count of 65 makes row 63 exist.
        tabDrucken.Rows.Count = 65
        f = "Arial"
        sf = 9
        EtikettenAnzeigen()
    End Sub

    Private Function PositionsPanel(ByVal pos As Integer) As Panel
        ' The panels must be named "Panel" followed by the position number and must sit directly
        ' in TableLayoutPanel1. Otherwise the lookup returns Nothing and setting BackColor fails.
        Return CType(TableLayoutPanel1.Controls("Panel" & pos), Panel)
    End Function

    ' Schreibt die Etiketten aller Positionen in tabDrucken und färbt die Positionen:
    ' grau = aus, gelb = belegt, grün = nächste freie Position, weiß = frei.
    Private Sub EtikettenAnzeigen()
        Dim pos, basis, x, r As Integer
        ' Computed once before the loop. The loop only reads posAus and posZeile, so the value
        ' stays valid for all 24 positions.
        Dim naechste As Integer = NaechstePosition()
        For pos = 1 To 24
            basis = 8 * ((pos - 1) \ 3)
            x = (pos - 1) Mod 3
            ' All seven lines are cleared first, so a freed position does not keep its earlier
            ' article's text, and an unchecked optional line stays empty.
            For r = 1 To 7
                tabDrucken.SetData(basis + r, x, "")
            Next
            ' r is reused here: after the inner loop it holds the list row placed on this
            ' position.
            r = posZeile(pos)
            If r > 0 Then
                If btnInventar.Checked Then tabDrucken.SetData(basis + 1, x, "Inv.-Nr.: " & List1.GetData(r, InventarNr))
                If btnAbs.Checked Then tabDrucken.SetData(basis + 2, x, txtAbs.Text)
                tabDrucken.SetData(basis + 3, x, List1.GetData(r, Beschreibung))
                tabDrucken.SetData(basis + 4, x, List1.GetData(r, Raum))
                tabDrucken.SetData(basis + 5, x, List1.GetData(r, Hersteller))
                tabDrucken.SetData(basis + 6, x, List1.GetData(r, ModellTyp))
                tabDrucken.SetData(basis + 7, x, Zeile6(r))
            End If
            ' Grey is checked first. Panel_Click frees an occupied position before it can be
            ' switched off, so a switched-off position normally shows nothing.
            If posAus(pos) Then
                PositionsPanel(pos).BackColor = Color.Gray
            ElseIf r > 0 Then
                PositionsPanel(pos).BackColor = Color.LightYellow
            ElseIf pos = naechste Then
                PositionsPanel(pos).BackColor = Color.DarkSeaGreen
            Else
                PositionsPanel(pos).BackColor = Color.White
            End If
        Next
    End Sub

    ''' <summary>
    ''' Positions are scanned from 1 to 24, so labels fill the sheet row by row, left to right. The
    ''' result is 0 when every position is either off or occupied.
    ''' </summary>
    Private Function NaechstePosition() As Integer
        For pos As Integer = 1 To 24
            If Not posAus(pos) And posZeile(pos) = 0 Then Return pos
        Next
        Return 0
    End Function

    ' Text der Zeile 6 für einen Artikel, nach der Auswahl in cboZeile6.
    Private Function Zeile6(ByVal r As Integer) As String
        ' cboZeile6's SelectedIndex picks from this array, so the combo's items must follow this
        ' order. For example, index 2 prints SerienNr. An index past 6 would fall outside the
        ' array.
        Dim spalten() As Integer = {ModellNr, Kategorie, SerienNr, Kaufdatum, Einkaufsort, EinkPreis, ServiceTel}
        If cboZeile6.SelectedIndex < 0 Then Return ""
        ' Appending "" turns an empty cell (Nothing) into an empty string before CStr.
        Return CStr(List1.GetData(r, spalten(cboZeile6.SelectedIndex)) & "")
    End Function

    ' Legt für die List1-Zeile r ein Etikett auf die nächste freie Position.
    Private Sub EtikettHinzufuegen(ByVal r As Integer)
        Dim pos As Integer = NaechstePosition()
        ' On a full sheet the row is not placed. Callers still redraw, so nothing else changes.
        If pos = 0 Then
            MessageBox.Show("Alle Etiketten des Bogens sind belegt.", "Etiketten", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Nothing checks for duplicates, so clicking the same article twice puts it on two labels.
        posZeile(pos) = r
    End Sub

    Private Sub List1_RowColChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.RowColChange
        If List1.Row < 1 Then Exit Sub
        row = List1.Row
        ' The preview labels show the lines the label for this row would carry.
        lblTxtZeile2.Text = List1.GetData(row, Beschreibung) & ""
        lblTxtZeile3.Text = List1.GetData(row, Raum) & ""
        lblTxtZeile4.Text = List1.GetData(row, Hersteller) & ""
        lblTxtZeile5.Text = List1.GetData(row, ModellTyp) & ""
        lblTxtZeile6.Text = Zeile6(row)
    End Sub

    ' Ein Klick auf einen Artikel legt ihn auf die nächste freie Position (nicht bei Mehrfachauswahl).
    Private Sub List1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles List1.MouseClick
        ' In multi-selection mode a click only selects rows; Button3 then places them.
        If chkMFAw.Checked Or List1.Row < 1 Then Exit Sub
        EtikettHinzufuegen(List1.Row)
        EtikettenAnzeigen()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only rows that are both selected and visible are placed, in list order. Once the sheet
        ' is full, the message appears again for each remaining row.
        For r As Integer = 1 To List1.Rows.Count - 1
            If List1.Rows(r).Selected And List1.Rows(r).Visible Then EtikettHinzufuegen(r)
        Next
        EtikettenAnzeigen()
    End Sub

    Private Sub chkMFAw_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMFAw.CheckedChanged
        Button3.Enabled = chkMFAw.Checked
    End Sub

    ' Ein Klick auf eine Position schaltet sie aus oder wieder ein; ein belegtes Etikett wird frei.
    Private Sub Panel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click, Panel2.Click, Panel3.Click,
            Panel4.Click, Panel5.Click, Panel6.Click, Panel7.Click, Panel8.Click, Panel9.Click, Panel10.Click, Panel11.Click,
            Panel12.Click, Panel13.Click, Panel14.Click, Panel15.Click, Panel16.Click, Panel17.Click, Panel18.Click,
            Panel19.Click, Panel20.Click, Panel21.Click, Panel22.Click, Panel23.Click, Panel24.Click
        ' The number is the part of the name after its first 5 characters, so "Panel17" gives 17.
        Dim pos As Integer = CInt(CType(sender, Panel).Name.Substring(5))
        ' The first click on an occupied position only frees it. A second click then switches it
        ' off.
        If posZeile(pos) > 0 Then
            posZeile(pos) = 0
        Else
            posAus(pos) = Not posAus(pos)
        End If
        EtikettenAnzeigen()
    End Sub

    ''' <summary>
    ''' Switches every position back on but keeps the articles already placed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        For pos As Integer = 1 To 24
            posAus(pos) = False
        Next
        EtikettenAnzeigen()
    End Sub

    ''' <summary>
    ''' Switching a position off also removes its article, keeping the rule that an off position is
    ''' never occupied.
    ''' </summary>
    Private Sub cmdAlleAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAlleAus.Click
        For pos As Integer = 1 To 24
            posAus(pos) = True
            posZeile(pos) = 0
        Next
        EtikettenAnzeigen()
    End Sub

    Private Sub btnZusatz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInventar.CheckedChanged, btnAbs.CheckedChanged, txtAbs.TextChanged
        EtikettenAnzeigen()
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        If txtFind.Text = "" Then Exit Sub
        ' The search starts at row 1 in Beschreibung and matches case-insensitively and partially.
        ' For example, "kühl" finds "Kühlschrank".
        Dim r As Integer = List1.FindRow(txtFind.Text, 1, Beschreibung, False, False, False)
        If r > 0 Then
            List1.Row = r
            ' Scrolls the found row to the top of the list.
            List1.TopRow = r
        End If
    End Sub

    Private Sub cboKategorie_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKategorie.DropDownClosed
        If cboKategorie.SelectedIndex < 0 Then Exit Sub
        ' Index 0 shows all rows again through btnAlle_MouseClick.
        If cboKategorie.SelectedIndex = 0 Then
            btnAlle_MouseClick(Nothing, Nothing)
            Exit Sub
        End If
        For r As Integer = 1 To List1.Rows.Count - 1
            ' A row stays visible only when its Kategorie matches the chosen text exactly.
            ' Articles already placed keep their positions even if their rows are hidden.
            List1.Rows(r).Visible = (List1.GetData(r, Kategorie) & "" = cboKategorie.Text)
        Next
        btnAlle.Visible = True
    End Sub

    Private Sub chkLines_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLines.CheckedChanged
        If chkLines.Checked Then
            ' Flat borders print lines around each label cell; None prints the labels without
            ' lines.
            tabDrucken.Styles.Normal.Border.Style = BorderStyleEnum.Flat
        Else
            tabDrucken.Styles.Normal.Border.Style = BorderStyleEnum.None
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If PrintDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        tabDrucken.PrintParameters.PrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
        ' FitToPage scales the three columns of 64 label rows to a single page.
        tabDrucken.PrintGrid("Etiketten", PrintGridFlags.FitToPage Or PrintGridFlags.ShowPreviewDialog, "", "")
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
