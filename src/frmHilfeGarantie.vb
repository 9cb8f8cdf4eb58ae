''' <summary>
''' Hilfe zur Garantie-Laufzeit (Menü ? - Hilfe Garantie umstellen Monate / Tage).
''' </summary>
Public Class frmHilfeGarantie

    ''' <summary>
    ''' Sets the warranty help text on Load, and there is no other code in the class.
    ''' </summary>
    Private Sub frmHilfeGarantie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The worked figure 24 Monate = 730 Tage is two years of 365 days each. The text offers it
        ' as a hand conversion because it warns that switching units leaves stored durations
        ' unconverted. The warning and the example belong together, so keep both if the text is
        ' edited.
        txtHilfe.Text = _
            "GARANTIE UMSTELLEN MONATE / TAGE" & vbCrLf & vbCrLf & _
            "Zu jedem Artikel geben Sie den Garantie-Anfang (meist das Kaufdatum, [Kaufdatum übernehmen]) und die " & _
            "Laufzeit ein. Das Programm berechnet daraus das Garantie-Ende und die Restlaufzeit bis heute." & vbCrLf & vbCrLf & _
            "Die Laufzeit wird in Monaten oder in Tagen gezählt. Umschalten können Sie im Menü [Optionen] mit " & _
            "[Laufzeit Garantie in Monaten] oder [Laufzeit Garantie in Tagen]. Die Bezeichnungen der Felder " & _
            "(Laufzeit, Restlaufzeit) wechseln mit, und die Einstellung bleibt gespeichert." & vbCrLf & vbCrLf & _
            "ACHTUNG: Beim Umschalten werden schon eingegebene Laufzeiten nicht umgerechnet. Wenn Sie bereits " & _
            "Laufzeiten in Monaten eingegeben hatten und auf Tage umstellen, passen Sie diese von Hand an " & _
            "(z. B. 24 Monate = 730 Tage)." & vbCrLf & vbCrLf & _
            "Eine Übersicht aller Garantie-Laufzeiten zeigt das Symbol [Übersicht Garantie - Laufzeiten]; " & _
            "gedruckt wird sie über [Drucken - Liste Garantie-Laufzeiten drucken]."
    End Sub

End Class
