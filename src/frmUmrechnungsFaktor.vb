''' <summary>
''' Lets the user edit the conversion factor held in optUmrFaktor. Load copies the current value
''' into the text box, KeyPress filters keystrokes, and LostFocus warns about non-numeric text. OK
''' writes back only numeric text and closes with DialogResult.OK, while Cancel leaves optUmrFaktor
''' untouched.
''' </summary>
Public Class frmUmrechnungsFaktor


   Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

      If Not IsNumeric(TextBox1.Text) Then
         TextBox1.Focus()
         ' The dialog stays open, so invalid text never reaches optUmrFaktor.
         Return
      End If
      ' Round-tripping through Double normalizes the text in the current culture, e.g. "0,50" is
      ' stored as "0,5" under a comma-decimal culture.
      optUmrFaktor = CDbl(TextBox1.Text).ToString()
      Me.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.Close()

   End Sub

   Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
      Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub

   Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1.KeyPress
      Select Case Asc(e.KeyChar)
         ' ASCII 44 is a comma and 46 a period; both are treated as the decimal separator.
         Case 44, 46
            With TextBox1
               ' In an empty or fully selected box, a comma or period becomes "0,"; after digits
               ' it becomes ","; a comma already past the start blocks another.
               If .Text.IndexOf(",") < 1 Then
                  If .TextLength = 0 Or .SelectionLength = .TextLength Then
                     If .SelectionLength > 0 Then .Text = ""
                     .AppendText("0,")
                     e.Handled = True
                  Else
                     e.KeyChar = ","c
                  End If
               Else
                  e.Handled = True
               End If
            End With
         ' Keys.D0 to Keys.D9 equal the character codes of "0" to "9", Keys.Back is Backspace and
         ' 45 is a minus sign, so these keys pass through unchanged.
         Case Keys.D0 To Keys.D9, Keys.Back, 45
         Case Else
            e.Handled = True
      End Select
   End Sub

   Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.LostFocus
      ' This only warns; it neither clears the box nor keeps the focus.
      If Not IsNumeric(TextBox1.Text) Then
         MessageBox.Show("Bitte nur Zahlen eingeben.")
      Else
      End If
   End Sub

   Private Sub frmUmrechnungsFaktor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      TextBox1.Text = optUmrFaktor
   End Sub
End Class
