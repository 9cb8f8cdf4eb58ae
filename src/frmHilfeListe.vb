''' <summary>
''' Hilfe zur Liste und zur Gruppenansicht (Menü ? - Hilfe Listen- u. Gruppenansicht).
''' </summary>
Public Class frmHilfeListe

    ''' <summary>
    ''' Fills txtHilfe with the help on the list and group view when the form loads; this assignment
    ''' is all the form does.
    ''' </summary>
    Private Sub frmHilfeListe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Capitalised headings split the text into four parts: list, groups, display and table
        ' view. Each part is opened by a doubled vbCrLf. The group tabs are described as A to Z
        ' plus [Alle], and [Alle anzeigen] as clearing every selection. Bracketed names are plain
        ' text, so they must be kept in step with the actual captions by hand.
        txtHilfe.Text = _
            "LISTEN- UND GRUPPENANSICHT" & vbCrLf & vbCrLf & _
            "LISTE IM HAUPTFENSTER" & vbCrLf & _
            "Die Liste zeigt die Beschreibung aller Artikel, alphabetisch sortiert, auf Wunsch mit einem kleinen Bild " & _
            "([Liste - Fotos in Liste anzeigen]). Ein Klick auf einen Artikel zeigt seine Felder rechts daneben." & vbCrLf & vbCrLf & _
            "GRUPPEN" & vbCrLf & _
            "Die Reiter A bis Z zeigen nur die Artikel, deren Beschreibung mit diesem Buchstaben beginnt; [Alle] zeigt wieder alle. " & _
            "Über die Auswahl Kategorie oder Raum sehen Sie nur die Artikel einer Kategorie oder eines Raums. " & _
            "Die Auswahl [Filter Jahr] zeigt die Artikel, die in einem Jahr gekauft wurden. " & _
            "[Alle anzeigen] oder [Liste - Alle anzeigen] hebt jede Auswahl wieder auf." & vbCrLf & vbCrLf & _
            "DARSTELLUNG" & vbCrLf & _
            "Schriftgröße und Fettschrift der Liste stellen Sie im Menü [Liste] ein. Die farbigen Symbole der Werkzeugleiste " & _
            "wählen die Farbe jeder zweiten Zeile." & vbCrLf & vbCrLf & _
            "TABELLENANSICHT" & vbCrLf & _
            "[Ansicht - Tabellenansicht] zeigt alle Artikel mit allen Feldern als Tabelle. Dort lassen sich Spalten ein- und " & _
            "ausblenden, nach Spalten sortieren und filtern, die Tabelle drucken und nach Excel exportieren. " & _
            "Ein Doppelklick auf eine Zeile wählt den Artikel im Hauptfenster."
    End Sub

End Class
