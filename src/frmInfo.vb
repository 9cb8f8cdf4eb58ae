''' <summary>
''' Info zum Programm: Name, Version und der Hinweis auf die Vollversion (wie im Startfenster).
''' Wird auch gezeigt, wenn die Grenze der DEMO - Version erreicht ist.
''' </summary>
Public Class frmInfo

    Private Sub frmInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblProgramm.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version:  " & My.Application.Info.Version.ToString
    End Sub

End Class
