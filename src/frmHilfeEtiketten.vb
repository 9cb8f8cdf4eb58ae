''' <summary>
''' Hilfe zum Etikettendruck (frmEtiketten; Menü ? - Hilfe Etiketten drucken).
''' </summary>
Public Class frmHilfeEtiketten

    ''' <summary>
    ''' Sets the label-printing help text when the form loads, and the assignment below is its only
    ''' statement.
    ''' </summary>
    Private Sub frmHilfeEtiketten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The sheet figures in the text depend on each other: 3 columns times 8 rows gives the 24
        ' labels per sheet, each given as 36 x 70 mm. Changing one of these numbers means checking
        ' the others in the same sentence. The colour words green, grey and yellow name the states
        ' of a sheet position as the text explains them. The bracketed captions have to be kept in
        ' step by hand with the buttons they refer to.
        txtHilfe.Text = _
            "ETIKETTEN DRUCKEN" & vbCrLf & vbCrLf & _
            "Gedruckt wird auf Etikettenbögen mit 3 Spalten und 8 Zeilen, 24 Etiketten je 36 x 70 mm " & _
            "(z. B. Zweckform 3490 u. 3475, Herma 4615 und 4671)." & vbCrLf & vbCrLf & _
            "ETIKETTEN FÜLLEN" & vbCrLf & _
            "Ein Klick auf einen Artikel in der Liste legt sein Etikett auf die nächste freie Position des Bogens (grün). " & _
            "Mit [Mehrfachauswahl] markieren Sie mehrere Artikel und erstellen mit [Von Auswahl je 1 Etikett erstellen] " & _
            "für jeden ein Etikett. Suchen Sie über die Beschreibung oder filtern Sie nach Kategorie." & vbCrLf & vbCrLf & _
            "Ein Etikett enthält Beschreibung, Raum, Hersteller und Modell Typ; die sechste Zeile wählen Sie aus der Liste " & _
            "(z. B. Modell Nr., Kaufdatum, Einkaufspreis). Auf Wunsch kommen die Inventar Nr. und ein eigener Text " & _
            "(Name, Firma usw.) dazu." & vbCrLf & vbCrLf & _
            "ANGEBROCHENE BÖGEN" & vbCrLf & _
            "Ein Klick auf eine Position des Bogens schaltet sie aus (grau), z. B. wenn das Etikett schon benutzt ist; " & _
            "ein weiterer Klick schaltet sie wieder ein. Ein Klick auf ein belegtes Etikett (gelb) macht es frei. " & _
            "[Alle Etiketten ein] und [Alle Etiketten aus] schalten alle Positionen um." & vbCrLf & vbCrLf & _
            "DRUCKEN" & vbCrLf & _
            "[Drucken] fragt den Drucker und zeigt eine Vorschau. Drucken Sie am besten zuerst eine Probeseite auf " & _
            "normales Papier und legen Sie sie auf den Etikettenbogen. Schrift, Schriftgröße und Linien stellen Sie im Fenster ein."
    End Sub

End Class
