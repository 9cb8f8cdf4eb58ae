''' <summary>
''' Help on the extra fields of the main window (Schätzwert, Netto/MwSt, second currency).
''' Opened by btnHilfeSchW, mnuHelpSchW and mnuHilfeSchaetzWert.
''' </summary>
Public Class frmHilfeSchaetzwert

    ''' <summary>
    ''' Loads the help on the extra fields below the purchase price into txtHilfe when the form
    ''' opens. The string below is the handler's only work.
    ''' </summary>
    Private Sub frmHilfeSchaetzwert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The net formula and the worked example in the text agree: at 19 percent, 119,00 / (1 +
        ' 19 / 100) = 119,00 / 1,19 = 100,00 net, and 119,00 - 100,00 = 19,00 tax. The undo hint
        ' for a currency conversion works the same way: 100,00 times the sample factor 1,0685
        ' gives 106,85, and multiplying that by 1 / 1,0685 returns 100,00, apart from rounding.
        ' Amounts use a decimal comma, as the German text expects. If the formulas or the default
        ' of 19 are edited here, the example lines must change with them.
        txtHilfe.Text = _
            "ZUSATZ-FELDER" & vbCrLf & vbCrLf & _
            "Unter dem Einkaufspreis stehen Zusatz-Felder: ein Wert je Datensatz, die Differenz zum Einkaufspreis " & _
            "und die Summe über alle Datensätze. Wofür sie verwendet werden, wählen Sie im Menü " & _
            "[Optionen] [Verwendung der Felder [Schätzwerte, Netto,MwSt, Währung]]. " & _
            "Die Einstellung wird für jede Datenbank gespeichert." & vbCrLf & _
            "Mit [Optionen] [Alle Zusatz-Felder ausblenden] verschwinden die Felder; [einblenden] zeigt sie " & _
            "wieder so wie vorher. Alle drei Verwendungen benutzen dieselbe Spalte: beim Wechsel bleiben die " & _
            "Zahlen stehen, bis sie neu eingegeben oder berechnet werden." & vbCrLf & vbCrLf & _
            "1. SCHÄTZWERTE" & vbCrLf & _
            "Im Feld Schätzwert tragen Sie den heutigen Wert eines Gegenstands ein, z.B. für die Versicherung. " & _
            "Die Differenz ist Einkaufspreis minus Schätzwert. Darunter steht die Summe der Schätzwerte " & _
            "aller Datensätze." & vbCrLf & vbCrLf & _
            "2. NETTO UND MWST" & vbCrLf & _
            "Aus dem Einkaufspreis (brutto) werden Netto-Betrag und Mehrwertsteuer berechnet. Der Steuersatz " & _
            "in Prozent steht im Feld MwSt (Vorgabe 19)." & vbCrLf & _
            "Netto = Einkaufspreis / (1 + MwSt / 100), MwSt-Betrag = Einkaufspreis - Netto." & vbCrLf & _
            "Beispiel: 119,00 bei 19 % ergibt 100,00 netto und 19,00 MwSt." & vbCrLf & _
            "Die Schaltfläche neben dem Feld rechnet den aktuellen Datensatz, das Menü " & _
            "[Optionen] [Für alle Felder Netto-Betrag und MwSt berechnen] alle Datensätze." & vbCrLf & vbCrLf & _
            "3. ZWEITE WÄHRUNG" & vbCrLf & _
            "Das Feld zeigt Beträge in einer zweiten Währung. Währungskürzel (z.B. USD) und Umrechnungsfaktor " & _
            "legen Sie unter [Optionen] [Währungsfelder bearbeiten] [Umrechnungsfaktor anpassen] fest; für " & _
            "einige Währungen wird ein Faktor vorgeschlagen. Dezimalstellen mit Komma oder Punkt eingeben " & _
            "(1,0685)." & vbCrLf & _
            "- [Alle Einkaufspreise in Felder 2. Währung übernehmen]: Einkaufspreis x Faktor für alle Datensätze." & vbCrLf & _
            "- [Alle Felder 2. Währung in andere Währung umrechnen]: fragt einen neuen Faktor und multipliziert " & _
            "alle Werte damit. Rückgängig machen Sie das mit dem Faktor 1 / alter Faktor." & vbCrLf & _
            "- [Alle Felder Schätzwerte auf 0,00 zurücksetzen]: setzt alle Werte auf 0,00." & vbCrLf & _
            "- Die Schaltfläche [Währung umrechnen] neben dem Feld rechnet den Einkaufspreis des aktuellen " & _
            "Datensatzes um." & vbCrLf & vbCrLf & _
            "Nach jeder dieser Berechnungen werden die Summen neu ermittelt. Das Menü " & _
            "[Datensatz] [Summen für jeden Datensatz neu berechnen] rechnet für alle Datensätze " & _
            "Einkaufspreis = Stück x Preis je Stück und die Differenz neu."
    End Sub

End Class
