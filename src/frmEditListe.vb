''' <summary>
''' Dialog for editing the shared string edListe. OK writes the edited text back and returns OK,
''' while Cancel discards the edits.
''' </summary>
Public Class frmEditListe

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        edListe = TextBox1.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmEditListe_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Starts from the current value, unlike frmDruckText, which starts empty.
        TextBox1.Text = edListe
    End Sub
End Class
