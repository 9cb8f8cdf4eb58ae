' SKELETON (temporary)
Public Class ModulBildAnzeigen
    Public Sub StartEx(ByVal pfad As String)
    End Sub
End Class
