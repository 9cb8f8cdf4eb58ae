Imports System.IO
Imports C1.Win.C1FlexGrid
''' <summary>
''' Liste aller Dokumente, die die Datensätze nennen (Dokument 1 und 2). Ein Dokument kann geöffnet
''' oder aus seinem Datensatz entfernt werden, auf Wunsch auch die Datei. Nach jedem Entfernen wird
''' datBank gespeichert und xDel gesetzt; frmHausrat lädt die Liste dann neu (wie bei frmAlleBilder).
''' </summary>
Public Class frmAlleDokumente
    ' Spalten von tabDoks: 0 Beschreibung, 1 Dokument (1 oder 2), 2 Dateiname, 3 Datei existiert,
    ' 4 und 5 (unsichtbar) Zeile und Spalte des Eintrags in List1.

    Private Sub frmAlleDokumente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer, r As Integer
        Dim sDok As String

        ' PfadDokumente is used below as a plain prefix of each file name, so it must end with a
        ' path separator.
        lblPfadDoks.Text = "Liste aller Dokumente unter: " & PfadDokumente
        With tabDoks
            .Cols.Count = 6
            .Cols.Fixed = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            ' The first header takes the caption of the main form's description label, so both
            ' forms show the same column title.
            .SetData(0, 0, frmHausrat.lblBeschreibung.Text)
            .SetData(0, 1, "Dokument")
            .SetData(0, 2, "Dateiname")
            .SetData(0, 3, "Datei existiert")
            .Cols(0).Width = 230
            .Cols(1).Width = 70
            .Cols(2).Width = 330
            .Cols(3).Width = 90
            .Cols(4).Visible = False
            .Cols(5).Visible = False
        End With
        ' Without a database file the list keeps only its header row, and the buttons find no row
        ' to act on.
        If Not File.Exists(datBank) Then Exit Sub

        ' List1 gets the column count of the main form's grid before loading, so every column of
        ' the file has a place to land.
        List1.Cols.Count = frmHausrat.List1.Cols.Count
        List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        With tabDoks
            .Redraw = False
            For i = 1 To List1.Rows.Count - 1
                ' Each record is checked in both document columns. A record with two documents
                ' therefore produces two rows, marked "1" and "2".
                For Each dokSpalte As Integer In New Integer() {PfadDok1, PfadDok2}
                    sDok = List1.GetData(i, dokSpalte)
                    If sDok <> "" Then
                        .Rows.Count = .Rows.Count + 1
                        r = .Rows.Count - 1
                        .SetData(r, 0, List1.GetData(i, Beschreibung))
                        .SetData(r, 1, IIf(dokSpalte = PfadDok1, "1", "2"))
                        .SetData(r, 2, sDok)
                        ' The existence check happens only while the list is built. A file deleted
                        ' later still shows "ja" until the form is opened again.
                        .SetData(r, 3, IIf(File.Exists(PfadDokumente & sDok), "ja", "nein"))
                        ' The hidden columns store the cell of the reference in List1. Sorting the
                        ' rows moves these values with their row, so btnDel_Click still reaches
                        ' the right cell.
                        .SetData(r, 4, i)
                        .SetData(r, 5, dokSpalte)
                    End If
                Next
            Next
            .Sort(SortFlags.Ascending, 0)
            .Redraw = True
            ' Row 0 is the header, so row 1 is selected only if at least one document was found.
            If .Rows.Count > 1 Then .Row = 1
        End With
    End Sub

    Private Sub btnOeffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOeffnen.Click
        ' A row below 1 means no entry or only the header is selected.
        If tabDoks.Row < 1 Then Exit Sub
        Dim st As String = PfadDokumente & tabDoks.GetData(tabDoks.Row, 2)
        If Not File.Exists(st) Then
            MessageBox.Show("Die Datei " & st & " ist nicht vorhanden!", "Dokument öffnen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Try
            Dim oAnzeigen As New ModulBildAnzeigen
            oAnzeigen.StartEx(st)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Dokument öffnen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim r As Integer = tabDoks.Row
        If r < 1 Then Exit Sub
        Dim ausg As String = tabDoks.GetData(r, 2)
        Dim st As String = PfadDokumente & ausg

        ' Der Verweis wird entfernt und sofort gespeichert; xDel lässt frmHausrat neu laden.
        List1.SetData(CInt(tabDoks.GetData(r, 4)), CInt(tabDoks.GetData(r, 5)), "")
        List1.SaveGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        xDel = True
        ' The list row is removed after saving. The reference is therefore already gone even if
        ' the user then keeps the file or deleting it fails.
        tabDoks.RemoveItem(r)

        If File.Exists(st) Then
            ausg = "Das Dokument wurde aus dem Datensatz entfernt." & vbCrLf & _
                   "Soll das Dokument " & ausg & " auch auf dem Datenträger gelöscht werden?"
            ' The file on disk is deleted only on an explicit Yes. An error in the delete is
            ' shown, but the reference is not restored.
            If MessageBox.Show(ausg, "Dokument löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                Try
                    File.Delete(st)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
