' SKELETON (temporary)
Partial Public Class frmBrief
    Private Sub SaveBenutzer1()
    End Sub
    Private Sub SaveBenutzer2()
    End Sub
    Private Sub LadeBenutzer1()
    End Sub
    Private Sub LadeBenutzer2()
    End Sub
End Class
