' SKELETON (temporary)
Partial Public Class frmTabelle
    Private Sub SummenNeuBerechnen()
    End Sub
End Class
