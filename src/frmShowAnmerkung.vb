''' <summary>
''' Zeigt die Anmerkung des aktuellen Datensatzes in einem großen Feld. Bei OK geht der Text
''' zurück in txtAnm und in die Spalte Anmerkung der gewählten Zeile, und die Liste wird gespeichert.
''' </summary>
Public Class frmShowAnmerkung

    Private Sub frmShowAnmerkung_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = frmHausrat.lblAnmerkung.Text & " - " & frmHausrat.txtBeschreibung.Text
        txtAnmerkung.Text = frmHausrat.txtAnm.Text
        txtAnmerkung.SelectionStart = txtAnmerkung.TextLength
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        With frmHausrat
            ' Ohne gewählte Zeile (Row < 1) gibt es keinen Datensatz, der den Text aufnimmt.
            If txtAnmerkung.Text <> .txtAnm.Text And .List1.Row > 0 Then
                .txtAnm.Text = txtAnmerkung.Text
                .List1.SetData(.List1.Row, Anmerkung, txtAnmerkung.Text)
                .Savelist1()
            End If
        End With
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
