Imports System.IO
Imports System.Text
Imports System.Drawing.Printing

' Textverarbeitung: ein RichTextBox mit Datei-, Druck-, Schrift-, Tabellen- und Sonderzeichen-Befehlen.
' Mit RunOnlyTxt = False öffnet sie den Brief, den frmBrief in Brief (RTF) übergibt.
Public Class frmTextverarbeitung

    ''' <summary>
    ''' RTF passed in by the caller. It is loaded once when the window becomes visible and then
    ''' cleared, so showing the window again does not overwrite edits.
    ''' </summary>
    Friend Brief As String = ""
    ''' <summary>
    ''' Character index in rtbText.Text where the next page starts. It carries over between
    ''' PrintPage calls and is reset to 0 before a preview and after the last page.
    ''' </summary>
    Private druckPos As Integer

    Private Sub frmTextverarbeitung_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Not Visible covers hiding, and an empty Brief means nothing is waiting to be loaded.
        If Not Me.Visible Or RunOnlyTxt Or Brief = "" Then Exit Sub
        rtbText.Rtf = Brief
        Brief = ""
    End Sub

    Private Sub mnuNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNeu.Click
        rtbText.Clear()
    End Sub

    Private Sub mnuOeffnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOeffnen.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            ' ToLower makes the extension test case-insensitive; every other file is read as plain
            ' text in the system's default code page.
            If Path.GetExtension(OpenFileDialog1.FileName).ToLower = ".rtf" Then
                rtbText.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.RichText)
            Else
                rtbText.Text = File.ReadAllText(OpenFileDialog1.FileName, Encoding.Default)
            End If
        Catch ex As Exception
            MessageBox.Show("Die Datei konnte nicht geöffnet werden." & vbNewLine & ex.Message, "Öffnen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub mnuSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpeichern.Click
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            ' Only .txt is saved as plain text, losing all formatting; any other extension, or
            ' none, is saved as RTF.
            If Path.GetExtension(SaveFileDialog1.FileName).ToLower = ".txt" Then
                File.WriteAllText(SaveFileDialog1.FileName, rtbText.Text, Encoding.Default)
            Else
                rtbText.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.RichText)
            End If
        Catch ex As Exception
            MessageBox.Show("Die Datei konnte nicht gespeichert werden." & vbNewLine & ex.Message, "Speichern", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub mnuDrucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDrucken.Click
        ' Starts the preview at the first character, even if an earlier print stopped midway.
        druckPos = 0
        Vorschau(PrintPreviewDialog1)
    End Sub

    ' Druckt den Text Absatz für Absatz, wie das Textfeld ihn zeigt: in seiner Schrift und Ausrichtung,
    ' Text nach einem Tabulator dort, wo das Textfeld ihn zeigt, eine leere Zeile in der Höhe ihrer
    ' Schrift. Die Seite wechselt zwischen zwei Zeilen, auch innerhalb eines langen Absatzes.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim text As String = rtbText.Text
        ' The loop below uses Select to read each paragraph's formatting, so the user's selection
        ' is saved here and restored after the loop.
        Dim auswahl As Integer = rtbText.SelectionStart, auswahlLaenge As Integer = rtbText.SelectionLength
        Dim rand As Rectangle = e.MarginBounds
        Dim y As Single = rand.Top
        Dim punkt As Single ' ein Bildpunkt des Textfelds in 1/100 Zoll
        Using g As Graphics = rtbText.CreateGraphics()
            ' Converts text box pixels to the printer's hundredths of an inch; at 96 dpi one pixel
            ' is about 1.04 units.
            punkt = 100.0F / g.DpiX
        End Using
        Do While druckPos < text.Length
            ' A paragraph ends at a line feed; the carriage return before it is trimmed off.
            Dim ende As Integer = text.IndexOf(vbLf, druckPos)
            If ende < 0 Then ende = text.Length
            Dim zeile As String = text.Substring(druckPos, ende - druckPos).TrimEnd(ControlChars.Cr)
            ' Selects at least one character so that an empty paragraph still reports a font.
            ' SelectionFont is Nothing for mixed fonts, in which case the box font is used.
            rtbText.Select(druckPos, Math.Max(zeile.Length, 1))
            Dim schrift As Font = If(rtbText.SelectionFont, rtbText.Font)
            Dim format As New StringFormat(StringFormat.GenericTypographic)
            If rtbText.SelectionAlignment = HorizontalAlignment.Center Then format.Alignment = StringAlignment.Center
            If rtbText.SelectionAlignment = HorizontalAlignment.Right Then format.Alignment = StringAlignment.Far
            ' Only left-aligned paragraphs are placed at their tab positions; these lines are
            ' drawn piece by piece and never wrapped.
            Dim tabZeile As Boolean = zeile.Contains(vbTab) And format.Alignment = StringAlignment.Near
            Dim hoehe As Single = schrift.GetHeight(e.Graphics)
            Dim zeichen As Integer = zeile.Length, zeilen As Integer
            If zeile <> "" And Not tabZeile Then
                ' MeasureString limits the paragraph to the page space left and reports in zeichen
                ' how many characters fit.
                hoehe = Math.Max(hoehe, e.Graphics.MeasureString(zeile, schrift, New SizeF(rand.Width, rand.Bottom - y), format, zeichen, zeilen).Height)
                ' If nothing fits, the whole paragraph counts as fitting. The next check then
                ' moves it to a new page, unless it already starts the page.
                If zeichen = 0 Then zeichen = zeile.Length
            End If
            ' The y > rand.Top condition makes every page take at least one paragraph, so printing
            ' always moves forward.
            If y + hoehe > rand.Bottom And y > rand.Top Then Exit Do
            If tabZeile Then
                Dim links As Integer = rtbText.GetPositionFromCharIndex(druckPos).X, stueck As Integer = 0
                For Each teil As String In zeile.Split(CChar(vbTab))
                    ' Each piece keeps its distance from the line start as shown on screen. For
                    ' example, 96 pixels at 96 dpi becomes 100 units, one inch right of the
                    ' margin.
                    Dim x As Single = rand.Left + (rtbText.GetPositionFromCharIndex(druckPos + stueck).X - links) * punkt
                    If teil <> "" Then e.Graphics.DrawString(teil, schrift, Brushes.Black, x, y, format)
                    ' The + 1 steps over the tab character that Split removed.
                    stueck += teil.Length + 1
                Next
            Else
                e.Graphics.DrawString(zeile.Substring(0, zeichen), schrift, Brushes.Black, New RectangleF(rand.Left, y, rand.Width, hoehe), format)
            End If
            y += hoehe
            druckPos += zeichen
            ' The rest of a paragraph that did not fit starts the next page, with druckPos
            ' pointing inside the paragraph.
            If zeichen < zeile.Length Then Exit Do
            ' Skips the line feed and moves on to the next paragraph.
            druckPos = ende + 1
        Loop
        rtbText.Select(auswahl, auswahlLaenge)
        e.HasMorePages = druckPos < text.Length
        ' Resetting after the last page lets the preview's print button start from the beginning
        ' again.
        If Not e.HasMorePages Then druckPos = 0
    End Sub

    Private Sub mnuSchrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSchrift.Click
        ' SelectionFont is Nothing for a mixed selection; in that case the dialog keeps its
        ' previous font.
        If rtbText.SelectionFont IsNot Nothing Then FontDialog1.Font = rtbText.SelectionFont
        If FontDialog1.ShowDialog() = DialogResult.OK Then rtbText.SelectionFont = FontDialog1.Font
    End Sub

    Private Sub mnuTabelle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTabelle.Click
        If New frmTable().ShowDialog() <> DialogResult.OK Then Exit Sub
        ' xReihen and xSpalten are read only after frmTable has returned OK.
        rtbText.SelectedRtf = TabelleRtf(xReihen, xSpalten)
    End Sub

    ' Eine Tabelle mit reihen x spalten leeren Zellen als RTF. Jede Zelle trägt einen Tabulator, damit
    ' die Spalten auch dort erhalten bleiben, wo das Textfeld Tabellen nur als Absätze darstellt.
    Private Shared Function TabelleRtf(ByVal reihen As Integer, ByVal spalten As Integer) As String
        ' Arial is the only font in the font table, and an empty paragraph comes before the table.
        Dim sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\par")
        For r As Integer = 1 To reihen
            sb.Append("\trowd\trgaph108")
            For s As Integer = 1 To spalten
                ' \cellx gives each cell's right edge in twips: with three columns the edges are
                ' 1800, 3600 and 5400, so each column is 1.25 inches wide.
                sb.Append("\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx").Append(s * 1800)
            Next
            For s As Integer = 1 To spalten
                sb.Append("\pard\intbl\tab\cell")
            Next
            sb.Append("\row")
        Next
        ' The closing paragraph leaves a place after the table where typing continues.
        sb.Append("\pard\par}")
        Return sb.ToString()
    End Function

    Private Sub mnuSonderzeichen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSonderzeichen.Click
        Dim dlg As New frmSonderzeichen
        If dlg.ShowDialog() = DialogResult.OK Then rtbText.SelectedText = dlg.Text1.Text
        ' Disposed explicitly because this dialog is a new instance, not the form's default
        ' instance.
        dlg.Dispose()
    End Sub

    Private Sub mnuSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSchliessen.Click
        Me.Close()
    End Sub

End Class
