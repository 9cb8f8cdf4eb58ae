' SKELETON (temporary)
Partial Public Class frmExtras
    Private Sub TabListeEinrichten()
    End Sub
    Private Sub HoleTextbausteine()
    End Sub
End Class
