Imports System.IO
Imports System.Text
Imports System.Drawing.Printing

' Textverarbeitung: ein RichTextBox mit Datei-, Druck-, Schrift-, Tabellen- und Sonderzeichen-Befehlen.
' Mit RunOnlyTxt = False öffnet sie den Brief, den frmBrief in Brief (RTF) übergibt.
Public Class frmTextverarbeitung

    Friend Brief As String = ""
    Private druckPos As Integer

    Private Sub frmTextverarbeitung_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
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
        druckPos = 0
        Vorschau(PrintPreviewDialog1)
    End Sub

    ' Druckt den Text seitenweise mit der Schrift des Textfelds.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim zeichen, zeilen As Integer
        Dim rest As String = rtbText.Text.Substring(druckPos)
        e.Graphics.MeasureString(rest, rtbText.Font, New SizeF(e.MarginBounds.Width, e.MarginBounds.Height), StringFormat.GenericTypographic, zeichen, zeilen)
        e.Graphics.DrawString(rest.Substring(0, zeichen), rtbText.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        druckPos += zeichen
        e.HasMorePages = druckPos < rtbText.Text.Length And zeichen > 0
        If Not e.HasMorePages Then druckPos = 0
    End Sub

    Private Sub mnuSchrift_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSchrift.Click
        If rtbText.SelectionFont IsNot Nothing Then FontDialog1.Font = rtbText.SelectionFont
        If FontDialog1.ShowDialog() = DialogResult.OK Then rtbText.SelectionFont = FontDialog1.Font
    End Sub

    Private Sub mnuTabelle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTabelle.Click
        If New frmTable().ShowDialog() <> DialogResult.OK Then Exit Sub
        rtbText.SelectedRtf = TabelleRtf(xReihen, xSpalten)
    End Sub

    ' Eine Tabelle mit reihen x spalten leeren Zellen als RTF. Jede Zelle trägt einen Tabulator, damit
    ' die Spalten auch dort erhalten bleiben, wo das Textfeld Tabellen nur als Absätze darstellt.
    Private Shared Function TabelleRtf(ByVal reihen As Integer, ByVal spalten As Integer) As String
        Dim sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\par")
        For r As Integer = 1 To reihen
            sb.Append("\trowd\trgaph108")
            For s As Integer = 1 To spalten
                sb.Append("\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx").Append(s * 1800)
            Next
            For s As Integer = 1 To spalten
                sb.Append("\pard\intbl\tab\cell")
            Next
            sb.Append("\row")
        Next
        sb.Append("\pard\par}")
        Return sb.ToString()
    End Function

    Private Sub mnuSonderzeichen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSonderzeichen.Click
        Dim dlg As New frmSonderzeichen
        If dlg.ShowDialog() = DialogResult.OK Then rtbText.SelectedText = dlg.Text1.Text
        dlg.Dispose()
    End Sub

    Private Sub mnuSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSchliessen.Click
        Me.Close()
    End Sub

End Class
