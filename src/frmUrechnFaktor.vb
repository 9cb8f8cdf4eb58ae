''' <summary>
''' Collects a currency conversion factor and a currency code in a dialog, and passes them on
''' through optUmrFaktor and optWaehrung once OK succeeds. Choosing a code from the list fills in a
''' preset factor and a currency name. Typed keys are filtered so the factor box takes digits,
''' minus, backspace and a limited number of decimal separators. OK checks the inputs in order:
''' factor not empty, code not empty, factor parses with CDbl. Any failed check shows a warning and
''' keeps the dialog open, and the caller reads DialogResult to tell OK from Cancel.
''' </summary>
Public Class frmUrechnFaktor


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim Vwert As Double

        ' Both empty checks run before parsing, so an empty box gets its own message instead of
        ' reaching the cast error.
        If TextBox1.Text = "" Then
            MessageBox.Show("Sie müssen zuerst einen Umrechnungsfaktor eingegeben!", "Eingabe Umrechnungsfaktor", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If ComboBox1.Text = "" Then
            MessageBox.Show("Sie müssen zuerst ein Währungskürzel eingeben oder aus der Liste auswählen!", "Eingabe Währungskürzel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        Try
            ' CDbl parses with the current culture, so "1,0685" reads as 1.0685 under a
            ' comma-decimal culture. A non-numeric string throws InvalidCastException, which is
            ' caught below.
            Vwert = CDbl(TextBox1.Text)
        Catch ex As InvalidCastException
            MessageBox.Show("Bitte nur Zahlen eingeben.", "Eingabe Umrechnungsfaktor", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try
        ' The factor is stored as the parsed value formatted again, so "0,50" becomes "0,5". Both
        ' shared values are written only on this successful path.
        optUmrFaktor = Vwert.ToString
        optWaehrung = ComboBox1.Text

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves optUmrFaktor and optWaehrung as they were.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        With TextBox1
            Select Case Asc(e.KeyChar)
                Case 44, 46  'Fall "," "." für Dezimaltrennzeichen
                    ' Ist bereits ein Dezimaltrennzeichen vorhanden?
                    If .Text.IndexOf(",") < 1 Then
                        ' Nein, d.h., es ist noch keines vorhanden.
                        ' Wenn Feld leer ist oder alles markiert ist,
                        ' dann "0," einsetzen.
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            ' When all text is selected, it is cleared first so that AppendText
                            ' yields exactly "0,". For example, typing "." into an empty box gives
                            ' "0,".
                            If .SelectionLength > 0 Then .Text = ""
                            .AppendText("0,")
                            ' Zeichen bearbeitet, nicht weiterverarbeiten.
                            e.Handled = True
                        Else
                            ' Nach Ziffern wird auch "." als "," eingesetzt, sonst liest CDbl
                            ' "1.0685" als 10685.
                            e.KeyChar = ","c
                        End If
                    Else
                        ' Ja, es ist bereits ein Trennzeichen vorhanden.
                        ' Keine weiteren Trennzeichen eingeben.
                        e.Handled = True
                    End If
                ' Keys not handled here pass through unchanged. A minus sign is accepted at any
                ' position, and only CDbl on OK decides whether the result is a number.
                Case 48 To 57, 8, 45  'Fall Ziffern, Backspace, Minuszeichen (für negative Zahlen)
                    ' Eingegebenen Text übernehmen.
                Case Else
                    ' Verbietet alle Zeichen außer den in Case 48 To 57, Case 8 und Case 45 genannten Zeichen.
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ' This only warns. Focus still moves on and the text is kept, so the parse in OK is what
        ' blocks a bad value.
        If Not IsNumeric(TextBox1.Text) Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            Exit Sub
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' A code typed by hand never raises this event.
        Select Case ComboBox1.Text

            Case "EUR"
                ' Assigning a Double to Text converts it with the current culture, so under a
                ' comma-decimal culture 1.0685 shows as "1,0685", which CDbl reads back the same
                ' way. A code not listed here leaves the factor and lblLand unchanged.
                TextBox1.Text = 1
                lblLand.Text = "Euro"
            Case "USD"
                TextBox1.Text = 1.0685
                lblLand.Text = "US Dollar"
            Case "CHF"
                TextBox1.Text = 1.0561
                lblLand.Text = "Schweizer Franken"
            Case "GBP"
                TextBox1.Text = 0.724
                lblLand.Text = "Britisches Pfund"
            Case "NOK"
                TextBox1.Text = 8.6256
                lblLand.Text = "Norwegische Krone"
            Case "SEK"
                TextBox1.Text = 9.2518
                lblLand.Text = "Schwedische Krone"
            Case "RUB"
                TextBox1.Text = 64.0758
                lblLand.Text = "Russischer Rubel"

        End Select

    End Sub

    Private Sub frmUrechnFaktor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Geben Sie ein 3 - stelliges Währungskürzel  (Beispiel: USD) ein" & vbCrLf & _
            "oder wählen Sie ein Kürzel aus der Liste aus."
        Label4.Text = "HINWEIS: " & vbCrLf & _
                      "Wollen Sie die letzte Umrechnung wieder umkehren," & vbCrLf & _
                      "teilen sie  die Zahl 1 durch den zuletzt benutzten Umrechnungsfaktor" & vbCrLf

        ' The example reverse factor is 1 / 1.0685 ≈ 0.9359. Entering it as a new factor undoes
        ' the previous conversion.
        Label4.Text = Label4.Text & vbCrLf & "Beispiel:  " & vbCrLf & _
                      "Faktor für USD = 1,0685 " & vbCrLf & _
                      "Dann wäre der Umkehrfaktor  1 / 1,0685  =  0,935891436593355"

        Label4.Text = Label4.Text & vbCrLf & _
                      "Benutzen Sie den so ermittelten Wert um den die alten Werte wiederherzustellen."


    End Sub
End Class
