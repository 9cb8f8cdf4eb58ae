' Drucken unter Mono, für die Tabelle (C1FlexGrid.vb) und das Programm: Monos PrintPreviewDialog
' druckt über seinen Druckknopf nicht, ein Dokument, das eine Vorschau gezeichnet hat, behält deren
' Controller (ein späteres Print() schickt keinen Auftrag), und auf der Grafik des Druckers setzt Mono
' Text in Punkten statt in 1/100 Zoll, also neben Linien und Bilder und aus seinem Rechteck heraus.
Imports System.Drawing.Printing
Public Module MonoDruck
  ''' <summary>Druckt doc auf seinem Drucker; jede Seite wird erst in ein Bild gezeichnet.</summary>
  Public Sub Drucke(doc As PrintDocument)
    doc.PrintController = New Seitenbilder
    doc.Print()
  End Sub

  ''' <summary>Zeigt die Vorschau; ihr Druckknopf (Knopf 0 der Werkzeugleiste, unter Mono das erste
  ''' Steuerelement) ruft drucken auf, ohne drucken druckt er das Dokument der Vorschau.</summary>
  Public Sub Vorschau(dlg As PrintPreviewDialog, Optional drucken As Action = Nothing)
    Dim leiste = If(TryCast(dlg.Controls(0), ToolBar), New ToolBar)
    Dim knopf As ToolBarButtonClickEventHandler = Sub(s, e)
                                                    If leiste.Buttons.IndexOf(e.Button) <> 0 Then Return
                                                    If drucken Is Nothing Then Drucke(dlg.Document) Else drucken()
                                                  End Sub
    AddHandler leiste.ButtonClick, knopf
    dlg.ShowDialog()
    RemoveHandler leiste.ButtonClick, knopf
  End Sub

  ' Gibt dem Dokument je Seite ein Bild (300 Punkte je Zoll, Einheit 1/100 Zoll) und zeichnet es am
  ' Seitenende auf den Drucker. Das Bild ist quadratisch: im Querformat meldet Mono PageBounds hochkant.
  Private Class Seitenbilder
    Inherits StandardPrintController
    Private drucker As Graphics, bild As Bitmap

    Public Overrides Function OnStartPage(doc As PrintDocument, e As PrintPageEventArgs) As Graphics
      drucker = MyBase.OnStartPage(doc, e)
      Dim seite = Math.Max(e.PageBounds.Width, e.PageBounds.Height)
      bild = New Bitmap(seite * 3, seite * 3)
      bild.SetResolution(100, 100)
      Dim g = Graphics.FromImage(bild)
      g.ScaleTransform(3, 3)
      Return g
    End Function

    Public Overrides Sub OnEndPage(doc As PrintDocument, e As PrintPageEventArgs)
      e.Graphics.Dispose()
      drucker.DrawImage(bild, 0, 0, bild.Width \ 3, bild.Height \ 3)
      bild.Dispose()
      MyBase.OnEndPage(doc, e)
    End Sub
  End Class
End Module
