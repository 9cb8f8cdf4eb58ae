''' <summary>
''' Dialog that, on OK, stores the rows and columns spinner values in xReihen and xSpalten and
''' returns OK; Cancel returns Cancel and leaves both unchanged.
''' </summary>
Public Class frmTable
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        xReihen = updownRows.Value
        xSpalten = updownColumns.Value
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
