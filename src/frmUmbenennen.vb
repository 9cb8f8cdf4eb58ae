''' <summary>
''' Eingabe eines Namens. Die Aufrufer setzen txtBenutzer vorher und lesen es nach OK; die
''' Schalter NameLabel (Bezeichnungsfeld) und Filter (Suchbegriff) wählen die Aufforderung,
''' sonst wird eine Datenbank umbenannt (frmSplash).
''' </summary>
Public Class frmUmbenennen

    ' Die Standardinstanz wird nach Abbruch in frmSplash nicht geschlossen; deshalb wird die
    ' Aufforderung bei jedem Anzeigen neu gesetzt und nicht nur in Load.
    Private Sub frmUmbenennen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        If NameLabel = True Then
            Me.Text = "Bezeichnungsfeld umbenennen"
            lblText.Text = "Neuer Name für das Bezeichnungsfeld (maximal 18 Zeichen):"
            txtBenutzer.MaxLength = 18
        ElseIf Globale_Variablen.Filter = True Then
            Me.Text = "Filter"
            lblText.Text = "Geben Sie den Suchbegriff für den Filter ein:"
            txtBenutzer.MaxLength = 32767
        Else
            Me.Text = "Datenbank umbenennen"
            lblText.Text = "Neuer Name der Datenbank:"
            txtBenutzer.MaxLength = 32767
        End If
        txtBenutzer.SelectAll()
        txtBenutzer.Focus()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
