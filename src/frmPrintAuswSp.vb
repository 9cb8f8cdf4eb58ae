Imports C1.Win.C1FlexGrid

''' <summary>
''' Drucken mit Auswahl Zeilen + Spalten: die gewählten Spalten (Bezeichnungen aus List1) der
''' angezeigten oder der markierten Zeilen von frmHausrat.List1 werden in die unsichtbare Tabelle
''' grdDruck übernommen und mit Vorschau gedruckt.
''' </summary>
Public Class frmPrintAuswSp

    Private Sub frmPrintAuswSp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Item k of clbSpalten stands for column k + 2; btnDrucken_Click relies on this offset.
        For i As Integer = 2 To 27
            ' The second argument pre-checks only Beschreibung, Kategorie and Raum.
            clbSpalten.Items.Add(frmHausrat.List1.Cols(i).Caption, i = Beschreibung Or i = Kategorie Or i = Raum)
        Next
    End Sub

    Private Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click
        Dim quelle As C1FlexGrid = frmHausrat.List1
        Dim r, c As Integer

        If clbSpalten.CheckedItems.Count = 0 Then
            MessageBox.Show("Bitte mindestens eine Spalte auswählen.", "Drucken", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        With grdDruck
            .Redraw = False
            ' Spalte c von grdDruck ist Spalte c von List1; Zeile 0 trägt die Bezeichnungen.
            .Cols.Count = quelle.Cols.Count
            .Cols.Fixed = 0
            ' Resetting to the header row alone throws away the rows from an earlier print.
            .Rows.Count = 1
            .Rows.Fixed = 1
            For c = 0 To .Cols.Count - 1
                .Cols(c).Caption = quelle.Cols(c).Caption
                ' Columns 0 and 1 and those above 27 are always hidden; AndAlso keeps
                ' GetItemChecked from being called with an index outside the 26 items.
                .Cols(c).Visible = (c >= 2 And c <= 27) AndAlso clbSpalten.GetItemChecked(c - 2)
            Next
            For r = 1 To quelle.Rows.Count - 1
                ' "Alle" takes the rows that List1 currently shows, so an active filter applies;
                ' "Markiert" takes the selected rows, whether or not they are visible.
                If (optAlle.Checked And quelle.Rows(r).Visible) Or (optMarkiert.Checked And quelle.Rows(r).Selected) Then
                    .Rows.Count += 1
                    For c = 2 To 27
                        ' Every column from 2 to 27 is copied, even unchecked ones, which stay
                        ' hidden.
                        .SetData(.Rows.Count - 1, c, quelle.GetData(r, c))
                    Next
                End If
            Next
            ' Only columns 2 to 27 are sized to fit their content.
            .AutoSizeCols(2, 27, 0)
            .Redraw = True

            .PrintParameters.HeaderFont = New Font("Arial", 11, FontStyle.Regular)
            .PrintParameters.FooterFont = New Font("Arial", 8, FontStyle.Italic)
            .PrintParameters.PrintPreviewDialog.PrintPreviewControl.AutoZoom = True
            ' The tabs split the header and footer into parts, and {0} and {1} take the page
            ' number and the page count.
            .PrintGrid("Hausrat Auswahl", PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog, _
                       "Hausrat" & ControlChars.Tab & ControlChars.Tab & Format(DateTime.Now, "d"), _
                       ControlChars.Tab & ControlChars.Tab & "Seite {0} von {1}")
        End With
    End Sub

End Class
