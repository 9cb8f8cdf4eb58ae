''' <summary>
''' Gemeinsames Aussehen der Hilfefenster: ein schreibgeschützter Text und "Schließen".
''' Jedes Hilfefenster erbt davon und setzt Titel und Text.
''' </summary>
Public Class frmHilfeBasis

End Class
