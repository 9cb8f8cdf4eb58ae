''' <summary>
''' "Räume neu zuordnen": ein Raum aus der Liste von cboRaum bekommt in allen Datensätzen, die ihn
''' haben, einen neuen Namen. List1, cboRaum und die Datei werden angepasst.
''' </summary>
Public Class frmRaeume

    Private Sub frmRaeume_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer
        lblAlt.Text = frmHausrat.lblRaum.Text & " (bisher):"
        lblNeu.Text = frmHausrat.lblRaum.Text & " (neu):"
        ' Eintrag 0 von cboRaum ist "Alle anzeigen".
        For i = 1 To frmHausrat.cboRaum.Items.Count - 1
            cboAlt.Items.Add(frmHausrat.cboRaum.Items.Item(i))
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim i As Integer, anz As Integer = 0
        Dim alt As String = cboAlt.Text
        Dim neu As String = txtNeu.Text.Trim

        If alt = "" Or neu = "" Then
            MessageBox.Show("Wählen Sie den bisherigen " & frmHausrat.lblRaum.Text & " aus und geben Sie den neuen Namen ein!", "Räume neu zuordnen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        With frmHausrat
            For i = 1 To .List1.Rows.Count - 1
                If .List1.GetData(i, Raum) = alt Then
                    .List1.SetData(i, Raum, neu)
                    anz = anz + 1
                End If
            Next
            If .txtRaum.Text = alt Then .txtRaum.Text = neu
            .cboGruppen_Read()
            .Savelist1()
        End With

        MessageBox.Show(anz & " Datensätze wurden von " & alt & " nach " & neu & " geändert.", "Räume neu zuordnen", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
