''' <summary>
''' Kalender für Kaufdatum und Garantie-Anfang. Das gewählte Datum steht danach in AuswGebTag,
''' bei Abbruch ist AuswGebTag leer.
''' </summary>
Public Class frmGebDatum

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        AuswGebTag = MonthCalendar1.SelectionStart.ToShortDateString
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmGebDatum_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Abbrechen, Esc und das Schließkreuz geben kein Datum zurück.
        If Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then AuswGebTag = ""
    End Sub

End Class
