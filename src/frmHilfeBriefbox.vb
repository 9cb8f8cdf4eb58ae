''' <summary>
''' Hilfe zur Briefbox (frmBrief; Menü ? - Hilfe Briefbox).
''' </summary>
Public Class frmHilfeBriefbox

    ''' <summary>
    ''' Fills txtHilfe once on Load and has no other logic, so everything this form does is show the
    ''' text below.
    ''' </summary>
    Private Sub frmHilfeBriefbox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The string is built only from literals and vbCrLf breaks, in the order sender,
        ' recipient, logo and settings. Each heading stands on its own line after a blank line.
        ' Bracketed names such as [Benutzer 1] and [Logo] are plain text, so they must be edited
        ' by hand to match the letter window's captions word for word.
        txtHilfe.Text = _
            "BRIEFBOX" & vbCrLf & vbCrLf & _
            "Mit der Briefbox schreiben Sie Briefe, z. B. an Ihre Versicherung oder an den Kundendienst eines Herstellers. " & _
            "Sie öffnen sie über [Extras - Brief Schreiben] oder das Symbol [BriefBox öffnen]." & vbCrLf & vbCrLf & _
            "ABSENDER" & vbCrLf & _
            "Geben Sie Vorname, Nachname, Straße, PLZ und Ort des Absenders ein. Daraus entsteht die Absenderzeile " & _
            "für das Adressfenster des Umschlags. Zwei Absender lassen sich unter [Benutzer 1] und [Benutzer 2] speichern " & _
            "und wieder laden." & vbCrLf & vbCrLf & _
            "EMPFÄNGER" & vbCrLf & _
            "Anrede, Titel, Name, zu Händen, Straße, PLZ, Ort und Land des Empfängers bilden die Anschrift. " & _
            "Briefanrede und Grußformel wählen Sie aus den Listen; Betreff, Ihr Zeichen, Unser Zeichen, " & _
            "Mitgliedsnummer und Anlagen kommen in den Briefkopf." & vbCrLf & vbCrLf & _
            "LOGO" & vbCrLf & _
            "[Logo] fügt ein Bild (jpg, bmp, gif) in den Briefkopf ein, [Logo löschen] entfernt es. " & _
            "Mit dem Häkchen [Logo anzeigen] blenden Sie es ein oder aus." & vbCrLf & vbCrLf & _
            "EINSTELLUNGEN" & vbCrLf & _
            "Im Menü stellen Sie die Schrift für Text und Briefkopf, den Abstand des Briefkopfs und die Position des " & _
            "Tabulators (rechts oder Mitte rechts) ein. Die Einstellungen bleiben für den nächsten Brief gespeichert."
    End Sub

End Class
