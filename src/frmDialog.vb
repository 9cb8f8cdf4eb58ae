''' <summary>
''' A modal dialog for adjusting the description, category, room, manufacturer and purchase place of
''' the entry currently shown on frmHausrat. On load it copies frmHausrat's captions and current
''' values, then fills each combo box with choices taken from frmHausrat's combo lists or its List1
''' grid, with duplicates removed. Opening a dropdown or typing in a box sets that field's lstEd
''' flag and enables OK. On OK, only the flagged values are written back to frmHausrat's text boxes.
''' The single newItem flag, set by any KeyPress, makes the next LostFocus add the typed text to
''' that box's list.
''' </summary>
Public Class frmDialog

    ''' <summary>
    ''' Set by every KeyPress handler and cleared by whichever LostFocus handler runs next, so one
    ''' flag serves all five combo boxes.
    ''' </summary>
    Private newItem As Boolean = False
    Private feldEd As Boolean = False

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The three required fields are checked in this order. The first empty one gets a message
        ' and the focus, and DialogResult stays unset so the dialog remains open. Hersteller and
        ' Ort may be left empty.
        If cboKategorie.Text = "" Then
            MessageBox.Show("Geben Sie im Feld " & lblKategorie.Text & " einen Wert ein!", "Felder anpassen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboKategorie.Focus()
        ElseIf cboBeschreibung.Text = "" Then
            MessageBox.Show("Geben Sie im Feld " & lblBeschreibung.Text & " einen  Wert ein!", "Felder anpassen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboBeschreibung.Focus()
        ElseIf cboRaum.Text = "" Then
            MessageBox.Show("Geben Sie im Feld " & lblRaum.Text & " einen Wert ein!", "Felder anpassen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboRaum.Focus()
        Else
            ' Only fields whose lstEd flag was raised by a dropdown or a keystroke are copied
            ' back; an untouched field leaves frmHausrat's text box as it was.
            With frmHausrat
                If lstEdK = True Then .txtKategorie.Text = cboKategorie.Text
                If lstEdR = True Then .txtRaum.Text = cboRaum.Text
                If lstEdB = True Then .txtBeschreibung.Text = cboBeschreibung.Text
                If lstEdH = True Then .txtHersteller.Text = cboHersteller.Text
                If lstEdO = True Then .txtEinkaufsort.Text = cboOrt.Text
            End With

            ' NewAdr is raised only on this successful path, together with the copy-back.
            NewAdr = True

            ' Setting DialogResult closes a dialog shown with ShowDialog and hands OK to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel copies nothing back and leaves NewAdr and the lstEd flags as they were.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        lblMeldung.Text = "Hier können Sie die Felder Beschreibung, Kategorie und Raum anpassen." _
        & vbCrLf & "Klicken Sie anschließend auf den Button [OK]"
        lblMeldung.Text = lblMeldung.Text

        'Ueberschriften uebertragen
        With frmHausrat
            ' Captions come from frmHausrat's labels so both forms show the same field names. Each
            ' combo box starts with the current entry's value, so an unedited field keeps that
            ' value.
            lblKategorie.Text = .lblKategorie.Text
            lblBeschreibung.Text = .lblBeschreibung.Text
            lblRaum.Text = .lblRaum.Text
            lblHersteller.Text = .lblHersteller.Text
            lblOrt.Text = .lblEinkOrt.Text
            cboBeschreibung.Text = .txtBeschreibung.Text
            cboKategorie.Text = .txtKategorie.Text
            cboRaum.Text = .txtRaum.Text
            cboHersteller.Text = .txtHersteller.Text
            cboOrt.Text = .txtEinkaufsort.Text
        End With

        'Liste Beschreibung einlesen
        cboBeschreibung_Read()

        'Liste Kategorie einlesen
        Dim s As String = ""
        Dim i As Integer = 0

        With frmHausrat
            Try
                cboKategorie.Items.Clear()
                ' The loop starts at index 1, so the item at index 0 of frmHausrat's list is not
                ' copied. With an empty or one-item list the loop body does not run.
                For i = 1 To .cboKategorie.Items.Count - 1
                    s = .cboKategorie.Items.Item(i)
                    cboKategorie.Items.Add(s)
                Next
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Kategorie")
            End Try

            'Liste Raum einlesen
            s = ""
            i = 0

            ' Each list is filled inside its own Try, so a failure in one list still lets the
            ' others load.
            Try
                cboRaum.Items.Clear()
                For i = 1 To .cboRaum.Items.Count - 1
                    s = .cboRaum.Items.Item(i)
                    cboRaum.Items.Add(s)
                Next
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Raum")
            End Try

            'Liste Hersteller und Ort einlesen aus Grid auf frmHausrat
            s = ""
            i = 0

            Try
                'Felder leeren
                cboHersteller.Items.Clear()
                cboOrt.Items.Clear()
                'Beginn der Aktualisierung. Das Grid wird bei Änderungen nicht neu gezeichnet 
                'bis Redraw = True wird.
                .List1.Redraw = False
                'Feld Hersteller and FeldOrt lesen
                For i = 1 To .List1.Rows.Count - 1
                    ' Each grid row from 1 upward is read twice, once per column. Empty cells are
                    ' skipped, so Hersteller and Ort fill independently and may end up with
                    ' different counts.
                    s = .List1.GetData(i, (Hersteller))
                    If s <> "" Then
                        cboHersteller.Items.Add(s)
                    End If
                    s = .List1.GetData(i, (Einkaufsort))
                    If s <> "" Then
                        cboOrt.Items.Add(s)
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Hersteller und Ort")
            Finally
                ' Finally turns drawing back on even when reading the grid throws, so frmHausrat's
                ' grid is not left without redraw.
                .List1.Redraw = True
            End Try
        End With

        'Eintraege in Arrays schreiben
        With cboHersteller.Items
            ' Duplicates are removed while first-seen order is kept: the items are copied out, the
            ' list is cleared, and each value is re-added only if not already present. For
            ' example, A, B, A becomes A, B. An empty list gives Count - 1 = -1, a zero-length
            ' array, and the loop does nothing.
            Dim myArrayH(.Count - 1) As String
            .CopyTo(myArrayH, 0)

            'Feld leeren
            .Clear()

            'ComboBox füllen
            For i = 0 To myArrayH.Length - 1
                If Not cboHersteller.Items.Contains(myArrayH(i)) Then
                    cboHersteller.Items.Add(myArrayH(i))
                End If
            Next
        End With

        'Eintraege in Arrays schreiben
        With cboOrt.Items
            ' The Ort list goes through the same copy, clear and re-add step, so repeated places
            ' from many grid rows appear once.
            Dim myArrayO(.Count - 1) As String
            .CopyTo(myArrayO, 0)

            'Feld leeren
            .Clear()

            'ComboBox füllen
            For i = 0 To myArrayO.Length - 1
                If Not cboOrt.Items.Contains(myArrayO(i)) Then
                    cboOrt.Items.Add(myArrayO(i))
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Opening the list counts as an edit: the flag makes OK copy this field back even if the user
    ''' picks nothing new.
    ''' </summary>
    Private Sub cboBeschreibung_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBeschreibung.DropDown
        lstEdB = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    ''' <summary>
    ''' Enter moves focus along the chain Beschreibung, Kategorie, Raum, Hersteller, Ort, OK without
    ''' marking the field as edited, while any other key sets the flag. OK is enabled either way.
    ''' </summary>
    Private Sub cboBeschreibung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBeschreibung.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboKategorie.Focus()
        Else
            lstEdB = True
        End If
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    ''' <summary>
    ''' KeyPress fires only for character keys, so newItem records that text was actually typed
    ''' rather than just navigated.
    ''' </summary>
    Private Sub cboBeschreibung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboBeschreibung.KeyPress
        newItem = True
        lstEdB = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    ''' <summary>
    ''' Typed text is appended to this box's own list when focus leaves. Setting SelectionLength to
    ''' 0 drops any highlighted text.
    ''' </summary>
    Private Sub cboBeschreibung_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBeschreibung.LostFocus
        If newItem = True Then
            newItem = False
            cboBeschreibung.Items.Add(cboBeschreibung.Text)
        End If
        cboBeschreibung.SelectionLength = 0
    End Sub

    Private Sub cboKategorie_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKategorie.DropDown
        lstEdK = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboKategorie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKategorie.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboRaum.Focus()
        Else
            lstEdK = True
        End If
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboKategorie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboKategorie.KeyPress
        newItem = True
        lstEdK = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboKategorie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKategorie.LostFocus
        If newItem = True Then
            newItem = False
            cboKategorie.Items.Add(cboKategorie.Text)
            ' Kategorie also pushes a typed, non-empty value to frmHausrat's own list, skipping
            ' values already present there, so that list grows with new categories.
            If cboKategorie.Text <> "" AndAlso Not frmHausrat.cboKategorie.Items.Contains(cboKategorie.Text) Then frmHausrat.cboKategorie.Items.Add(cboKategorie.Text)
        End If
        cboKategorie.SelectionLength = 0
    End Sub

    Private Sub cboRaum_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRaum.DropDown
        lstEdR = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    ''' <summary>
    ''' Entering Raum clears the selection left in Kategorie, the box that Enter moves focus from.
    ''' </summary>
    Private Sub cboRaum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRaum.GotFocus
        cboKategorie.SelectionLength = 0
    End Sub
    ''' <summary>
    ''' Enter continues the focus chain to Hersteller; other keys mark Raum as edited.
    ''' </summary>
    Private Sub cboRaum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboRaum.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboHersteller.Focus()
        Else
            lstEdR = True
        End If
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub
    Private Sub cboRaum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboRaum.KeyPress
        lstEdR = True
        newItem = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboRaum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRaum.LostFocus
        If newItem = True Then
            newItem = False
            cboRaum.Items.Add(cboRaum.Text)
            ' As with Kategorie, a new non-empty room is also added to frmHausrat's room list
            ' unless it is already there.
            If cboRaum.Text <> "" AndAlso Not frmHausrat.cboRaum.Items.Contains(cboRaum.Text) Then frmHausrat.cboRaum.Items.Add(cboRaum.Text)
        End If
        cboRaum.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Builds the Beschreibung choices from the Beschreibung column of frmHausrat's List1 grid,
    ''' rows 1 onward, skipping empty cells. It then removes duplicates the same way as for
    ''' Hersteller and Ort. Load calls it before the other lists are filled.
    ''' </summary>
    Private Sub cboBeschreibung_Read()
        'Liste Beschreibung einlesen auf Hausrat
        Dim i As Integer = 0
        Dim s As String = ""

        With frmHausrat
            Try
                cboBeschreibung.Items.Clear()
                'Beginn der Aktualisierung. Das Grid wird bei Änderungen nicht neu gezeichnet 
                'bis Redraw = True wird.
                .List1.Redraw = False
                For i = 1 To .List1.Rows.Count - 1
                    s = .List1.GetData(i, (Beschreibung))
                    If s <> "" Then
                        cboBeschreibung.Items.Add(s)
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show("Fehler beim Lesen der Liste Beschreibung")
            Finally
                ' Redraw is restored in Finally, so the grid draws again after a failed read.
                .List1.Redraw = True
            End Try
        End With

        'Eintraege in Array schreiben
        With cboBeschreibung.Items
            Dim myArray(.Count - 1) As String
            .CopyTo(myArray, 0)

            'Feld leeren
            .Clear()

            'ComboBox füllen
            For i = 0 To myArray.Length - 1
                ' Contains and Add act on the same Items collection being rebuilt, so each value
                ' is compared only against what has been re-added so far.
                If Not .Contains(myArray(i)) Then
                    .Add(myArray(i))
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Hersteller and Ort follow the same flag pattern as the required fields, but OK does not
    ''' require them. Their typed values stay only in this dialog's lists.
    ''' </summary>
    Private Sub cboHersteller_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHersteller.DropDown
        lstEdH = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboHersteller_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboHersteller.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboOrt.Focus()
        Else
            lstEdH = True
        End If
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboHersteller_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboHersteller.KeyPress
        newItem = True
        lstEdH = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboHersteller_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHersteller.LostFocus
        If newItem = True Then
            newItem = False
            cboHersteller.Items.Add(cboHersteller.Text)
        End If
        cboHersteller.SelectionLength = 0
    End Sub

    Private Sub cboOrt_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOrt.DropDown
        lstEdO = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboOrt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboOrt.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the last box moves focus to the OK button, ending the chain.
            cmdOK.Focus()
        Else
            lstEdO = True
        End If
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboOrt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboOrt.KeyPress
        newItem = True
        lstEdO = True
        If cmdOK.Enabled = False Then cmdOK.Enabled = True
    End Sub

    Private Sub cboOrt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOrt.LostFocus
        If newItem = True Then
            newItem = False
            cboOrt.Items.Add(cboOrt.Text)
        End If
        cboOrt.SelectionLength = 0
    End Sub
End Class
