Imports C1.Win.C1FlexGrid
''' <summary>
''' Übersicht Garantie - Laufzeiten: alle Datensätze mit Garantie, nach Garantie-Ende sortiert,
''' mit der Restlaufzeit, wie frmHausrat sie berechnet. frmHausrat setzt vor Show
''' NoRowColChange = True; beim Schließen wird es zurückgesetzt.
''' </summary>
Public Class frmGarantieMon

    Private Sub frmGarantieMon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer, r As Integer
        Dim Ende As Date
        ' liste is the main window's grid itself. zeilen keeps its row numbers rather than copies
        ' of the rows.
        Dim liste As C1FlexGrid = frmHausrat.List1
        Dim zeilen As New List(Of Integer)

        ' Wie GarLaufzeitBerechnen: Anfang und Ende sind Daten und die Dauer ist größer als 0.
        For i = 1 To liste.Rows.Count - 1
            ' And evaluates all three tests, but CDbl only runs in the inner If, after IsNumeric
            ' has passed. Rows lacking a date, with a non-numeric duration, or with a duration of
            ' 0 or less are left out.
            If IsDate(liste.GetData(i, GarAnfang)) And IsDate(liste.GetData(i, GarEnde)) And IsNumeric(liste.GetData(i, GarDauer)) Then
                If CDbl(liste.GetData(i, GarDauer)) > 0 Then zeilen.Add(i)
            End If
        Next
        ' Every kept row passed IsDate, so CDate cannot fail here. The earliest guarantee end
        ' comes first.
        zeilen.Sort(Function(a, b) CDate(liste.GetData(a, GarEnde)).CompareTo(CDate(liste.GetData(b, GarEnde))))

        With grdGarantie
            .Cols.Count = 6
            .Cols.Fixed = 0
            .Rows.Fixed = 1
            ' One header row plus one row per record. With no matches, only the header is shown.
            .Rows.Count = zeilen.Count + 1
            .SetData(0, 0, frmHausrat.lblBeschreibung.Text)
            .SetData(0, 1, frmHausrat.lblRaum.Text)
            .SetData(0, 2, frmHausrat.lblGarAnfang.Text)
            .SetData(0, 3, frmHausrat.lblGarDauer.Text)
            .SetData(0, 4, frmHausrat.lblGarEnde.Text)
            .SetData(0, 5, frmHausrat.lblGarRest.Text)
            .Cols(0).Width = 230
            .Cols(1).Width = 130
            For i = 2 To 5
                .Cols(i).Width = 110
                .Cols(i).TextAlign = TextAlignEnum.CenterCenter
            Next
            .Redraw = False
            For r = 1 To zeilen.Count
                i = zeilen(r - 1)
                Ende = CDate(liste.GetData(i, GarEnde))
                .SetData(r, 0, liste.GetData(i, Beschreibung))
                .SetData(r, 1, liste.GetData(i, Raum))
                .SetData(r, 2, FormatDateTime(CDate(liste.GetData(i, GarAnfang)), DateFormat.ShortDate))
                .SetData(r, 3, liste.GetData(i, GarDauer))
                .SetData(r, 4, FormatDateTime(Ende, DateFormat.ShortDate))
                ' Restlaufzeit in Tagen oder Monaten wie im Hauptfenster; abgelaufen = 0.
                If Ende > Date.Now Then
                    If frmHausrat.mnuTage.Checked = True Then
                        .SetData(r, 5, ExactDays(Ende).ToString)
                    Else
                        .SetData(r, 5, ExactMonate(Ende).ToString)
                    End If
                Else
                    .SetData(r, 5, "0")
                End If
            Next
            .Redraw = True
        End With
        lblAnzahl.Text = "Datensätze mit Garantie: " & zeilen.Count
    End Sub

    Private Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click
        ' In the page header and footer, tabs separate the left, centre and right parts, so the
        ' title goes left and the date right. {0} and {1} become the page number and the page
        ' count.
        grdGarantie.PrintGrid("Garantie-Laufzeiten", PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog, _
                              Me.Text & vbTab & vbTab & FormatDateTime(Date.Today, DateFormat.ShortDate), vbTab & "Seite {0} von {1}")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmGarantieMon_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs however the window is closed, so the flag set by frmHausrat is always cleared.
        NoRowColChange = False
    End Sub

End Class
