' SKELETON (temporary)
Partial Public Class frmDiagramme
    Private Sub SchreibeEinstellungen()
    End Sub
End Class
