''' <summary>
''' Einfaches Meldungsfenster mit OK (nur von frmHausrat.Button1_Click geöffnet, das nirgends angebunden ist).
''' </summary>
Public Class frmMeldung

End Class
