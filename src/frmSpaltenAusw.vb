''' <summary>
''' Spaltenauswahl des Suchfensters (frmSuchen, Button3): ein Häkchen je Spalte 2 bis 27 von
''' SuchForm.grdTabelle; OK blendet die Spalten danach ein oder aus.
''' </summary>
Public Class frmSpaltenAusw

    ' Die Standardinstanz bleibt nach ShowDialog bestehen, das Suchfenster wird aber jedes Mal
    ' neu angelegt: darum bei jedem Anzeigen neu füllen, nicht nur in Load.
    Private Sub frmSpaltenAusw_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        clbSpalten.Items.Clear()
        For i As Integer = 2 To 27
            clbSpalten.Items.Add(SuchForm.grdTabelle.Cols(i).Caption, SuchForm.grdTabelle.Cols(i).Visible)
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        SuchForm.grdTabelle.Redraw = False
        For i As Integer = 2 To 27
            SuchForm.grdTabelle.Cols(i).Visible = clbSpalten.GetItemChecked(i - 2)
        Next
        SuchForm.grdTabelle.Redraw = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
