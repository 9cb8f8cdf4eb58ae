''' <summary>
''' Hilfe zum Bild eines Artikels (Menü ? - Hilfe Foto hinzufügen per Drag and Drop).
''' </summary>
Public Class frmHilfeFotos

    ''' <summary>
    ''' Fills txtHilfe with the drag-and-drop help when the form loads and does nothing else.
    ''' </summary>
    Private Sub frmHilfeFotos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Steps 1 to 3 are separated by single vbCrLf breaks, so they stay together as a numbered
        ' list. The paragraphs after them are separated by doubled breaks. The menu path [Bild -
        ' Bild einfügen aus Datei] and the symbol name are literal captions to keep in step with
        ' the main window.
        txtHilfe.Text = _
            "FOTO HINZUFÜGEN PER DRAG AND DROP" & vbCrLf & vbCrLf & _
            "1. Wählen Sie in der Liste den Artikel, zu dem das Bild gehört." & vbCrLf & _
            "2. Öffnen Sie den Ordner mit dem Bild im Explorer (Dateimanager)." & vbCrLf & _
            "3. Ziehen Sie die Bilddatei mit gedrückter linker Maustaste auf das Bildfeld des Hauptfensters und lassen Sie " & _
            "die Maustaste dort los." & vbCrLf & vbCrLf & _
            "Das Bild wird in den Ordner Fotos der Datenbank kopiert und beim Artikel gespeichert; die Originaldatei bleibt " & _
            "unverändert. Ein vorhandenes Bild des Artikels wird ersetzt." & vbCrLf & vbCrLf & _
            "Ohne Drag and Drop geht es über [Bild - Bild einfügen aus Datei] oder das Symbol [Bild einfügen aus Datei]." & vbCrLf & vbCrLf & _
            "Ein Klick auf das Bildfeld zeigt das Bild mit dem Bildbetrachter des Rechners. Im Menü [Bild] können Sie das " & _
            "Bild mit einem anderen Programm öffnen, um 90° nach rechts drehen oder löschen. " & _
            "[Bild - Liste aller verwendeten Bilder anzeigen] zeigt die Bilder aller Artikel."
    End Sub

End Class
