''' <summary>
''' Dialog that collects one line of text. OK copies the box into the shared txtKpfZeile and returns
''' OK. Cancel returns Cancel and leaves txtKpfZeile unchanged.
''' </summary>
Public Class frmDruckText

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        txtKpfZeile = TextBox1.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmDruckText_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The box is emptied on each load, so earlier input is not shown again.
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

End Class
