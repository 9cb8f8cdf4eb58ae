Imports System.Drawing.Printing

''' <summary>
''' Der aktuelle Artikel als Karteikarte DIN A5: das Fenster zeigt die Karte in der Vorschau,
''' "Drucken" druckt sie auf dem gewählten Drucker.
''' </summary>
Public Class frmKarteikarte

    Private Sub frmKarteikarte_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' DIN A5 hochkant: 148 x 210 mm in 1/100 Zoll, Ränder 1 cm.
        docKarte.DefaultPageSettings.PaperSize = New PaperSize("A5", 583, 827)
        docKarte.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)
        ppcKarte.Document = docKarte
    End Sub

    Private Sub docKarte_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles docKarte.PrintPage
        frmDruckSeite.ZeichneArtikel(e.Graphics, e.MarginBounds, 150)
        e.HasMorePages = False
    End Sub

    Private Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click
        dlgDrucker.Document = docKarte
        If dlgDrucker.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Drucke(docKarte)
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

End Class
