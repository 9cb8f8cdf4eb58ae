''' <summary>
''' Hilfe zum Hauptfenster (Menü ? - Hilfe dieses Fenster).
''' </summary>
Public Class frmHilfe

    ''' <summary>
    ''' Handles the form's own Load event, and its only work is to fill txtHilfe. The text shown is
    ''' whatever this one assignment builds, and it is rebuilt each time the form loads; nothing
    ''' else in the class changes it.
    ''' </summary>
    Private Sub frmHilfe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The text is one string joined with & and carried over several lines with the underscore
        ' continuation. Each vbCrLf ends a line, and a doubled vbCrLf leaves a blank line, so
        ' every capitalised heading such as NEUER ARTIKEL starts a new paragraph. Square brackets
        ' mark menu and toolbar captions as the user sees them. They are plain literals, so
        ' renaming a menu item means editing the matching words here by hand. The limit of five
        ' records stated here is the same figure that btnImport_Click in the import dialog checks
        ' with Rows.Count > 5, where the header row counts as one.
        txtHilfe.Text = _
            "HAUSRATVERWALTUNG - DAS HAUPTFENSTER" & vbCrLf & vbCrLf & _
            "Links steht die Liste der Artikel (Datensätze) der geöffneten Datenbank, sortiert nach der Beschreibung. " & _
            "Ein Klick auf einen Eintrag zeigt rechts alle Felder des Artikels mit seinem Bild. " & _
            "Mit den Pfeilen blättern Sie zum ersten, vorigen, nächsten und letzten Artikel." & vbCrLf & vbCrLf & _
            "NEUER ARTIKEL" & vbCrLf & _
            "Menü [Datensatz - Neuen Datensatz hinzufügen] oder das Symbol [Neuen Artikel hinzufügen]. " & _
            "Beschreibung, Kategorie und Raum fragt ein eigenes Fenster ab; die übrigen Felder füllen Sie danach im Hauptfenster aus. " & _
            "In der DEMO - Version können höchstens 5 Datensätze angelegt werden." & vbCrLf & _
            "[Datensatz duplizieren] legt eine Kopie des Artikels ohne Bild und Dokumente an, " & _
            "[Aktuellen Datensatz löschen] entfernt ihn." & vbCrLf & vbCrLf & _
            "FELDER" & vbCrLf & _
            "Die Bezeichnungen der Felder lassen sich ändern: ein Klick auf die Bezeichnung öffnet das Umbenennen " & _
            "(höchstens 18 Zeichen). [Optionen - Alle Label auf Standard zurücksetzen] stellt die ursprünglichen Namen wieder her." & vbCrLf & _
            "Der Einkaufspreis ist Stück mal Preis je Stück; die Gesamt-Summe zählt alle Artikel zusammen. " & _
            "Aus Garantie-Anfang und Laufzeit berechnet das Programm Garantie-Ende und Restlaufzeit." & vbCrLf & vbCrLf & _
            "SUCHEN UND FILTERN" & vbCrLf & _
            "Suchtext eingeben und [Filtern]: die Liste zeigt nur die Artikel, die den Text in einem ihrer Felder enthalten. " & _
            "Die Auswahl von Kategorie oder Raum zeigt nur deren Artikel, [Alle anzeigen] wieder alle. " & _
            "[Erweiterte Suche] öffnet ein Suchfenster über alle Felder." & vbCrLf & vbCrLf & _
            "BILD UND DOKUMENTE" & vbCrLf & _
            "Zu jedem Artikel gehören ein Bild und zwei Dokumente (z. B. Rechnung, Garantieschein). " & _
            "Sie werden in die Ordner Fotos und Dokumente der Datenbank kopiert und über die Menüs [Bild] und [Dokument] " & _
            "mit dem Programm geöffnet, das auf dem Rechner dafür eingestellt ist." & vbCrLf & vbCrLf & _
            "DRUCKEN" & vbCrLf & _
            "Menü [Drucken]: der aktuelle Artikel als Seite DIN A4 oder als Karteikarte DIN A5, eine Liste mit ausgewählten " & _
            "Zeilen und Spalten, die Liste Beschreibung und Raum, Etiketten und die Garantie-Laufzeiten. " & _
            "Vor dem Druck zeigt eine Vorschau die Seiten." & vbCrLf & vbCrLf & _
            "SICHERN" & vbCrLf & _
            "Jede Änderung wird in der Datenbank gespeichert. Eine Sicherungskopie legen Sie über " & _
            "[Datei - Sicherungskopie erstellen] an oder beim Beenden ([Optionen - Beim Beenden Sicherungskopie anlegen])."
    End Sub

End Class
