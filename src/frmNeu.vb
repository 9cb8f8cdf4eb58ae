''' <summary>
''' Fragt die Hauptfelder eines neuen Datensatzes ab (NewDVW). Bei OK stehen die Werte in den
''' Feldern von frmHausrat und NewAdr ist gesetzt; den Rest (Preis, Speichern) erledigt der Aufrufer.
''' </summary>
Public Class frmNeu

    Private Sub frmNeu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer
        With frmHausrat
            lblBeschreibung.Text = .lblBeschreibung.Text
            lblKategorie.Text = .lblKategorie.Text
            lblRaum.Text = .lblRaum.Text
            lblHersteller.Text = .lblHersteller.Text
            lblOrt.Text = .lblEinkOrt.Text
            lblStck.Text = .lblStck.Text
            lblPreisJeStck.Text = .lblPreisJeStck.Text
            ' Eintrag 0 der Listen auf frmHausrat ist "Alle anzeigen" und wird übersprungen.
            For i = 1 To .cboKategorie.Items.Count - 1
                cboKategorie.Items.Add(.cboKategorie.Items.Item(i))
            Next
            For i = 1 To .cboRaum.Items.Count - 1
                cboRaum.Items.Add(.cboRaum.Items.Item(i))
            Next
        End With
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Wie in frmDialog: nur das erste leere Pflichtfeld wird gemeldet, der Dialog bleibt offen.
        If txtBeschreibung.Text = "" Then
            MessageBox.Show("Geben Sie im Feld " & lblBeschreibung.Text & " einen Wert ein!", "Neuer Datensatz", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtBeschreibung.Focus()
        ElseIf cboKategorie.Text = "" Then
            MessageBox.Show("Geben Sie im Feld " & lblKategorie.Text & " einen Wert ein!", "Neuer Datensatz", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboKategorie.Focus()
        ElseIf cboRaum.Text = "" Then
            MessageBox.Show("Geben Sie im Feld " & lblRaum.Text & " einen Wert ein!", "Neuer Datensatz", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboRaum.Focus()
        Else
            With frmHausrat
                .txtBeschreibung.Text = txtBeschreibung.Text
                .txtKategorie.Text = cboKategorie.Text
                .txtRaum.Text = cboRaum.Text
                .txtHersteller.Text = txtHersteller.Text
                .txtEinkaufsort.Text = txtOrt.Text
                .txtStck.Text = nudStck.Value.ToString
                .txtPreisJeStck.Text = Format(nudPreisJeStck.Value, "Standard")
            End With
            NewAdr = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
