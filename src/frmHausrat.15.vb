Imports C1.Win.C1FlexGrid

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

    ' Set while the user edits these fields; their LostFocus writes them back.
    Private kaufEd As Boolean = False
    Private schWertEd As Boolean = False
    Private mwstEd As Boolean = False
    Private beschrEd As Boolean = False

#Region "Liste: Zeilenwechsel und Blättern"

    ''' <summary>
    ''' Every change of List1.Row (mouse, keys or code) loads that record, unless NoRowColChange is
    ''' set. A pending edit flag is dropped, so loading the fields writes nothing back.
    ''' </summary>
    Private Sub List1_RowColChange(ByVal sender As Object, ByVal e As EventArgs) Handles List1.RowColChange
        If NoRowColChange Then Exit Sub
        feldEd = False
        FelderLaden()
    End Sub

    ''' <summary>
    ''' The grid takes the focus first, so a text box being edited writes back into the old row
    ''' before the new one is loaded.
    ''' </summary>
    Private Sub ZeileWaehlen(ByVal zeile As Integer)
        List1.Focus()
        List1.Row = zeile
        List1.RowSel = zeile
    End Sub

    ' The arrows move among the visible (not filtered out) records.
    Private Sub imgFirst_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgFirst.MouseClick
        For zeile As Integer = 1 To List1.Rows.Count - 1
            If List1.Rows(zeile).Visible Then
                ZeileWaehlen(zeile)
                Exit For
            End If
        Next
    End Sub

    Private Sub imgPrev_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgPrev.MouseClick
        For zeile As Integer = List1.Row - 1 To 1 Step -1
            If List1.Rows(zeile).Visible Then
                ZeileWaehlen(zeile)
                Exit For
            End If
        Next
    End Sub

    Private Sub imgNext_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgNext.MouseClick
        For zeile As Integer = List1.Row + 1 To List1.Rows.Count - 1
            If List1.Rows(zeile).Visible Then
                ZeileWaehlen(zeile)
                Exit For
            End If
        Next
    End Sub

    Private Sub imgLast_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgLast.MouseClick
        For zeile As Integer = List1.Rows.Count - 1 To 1 Step -1
            If List1.Rows(zeile).Visible Then
                ZeileWaehlen(zeile)
                Exit For
            End If
        Next
    End Sub

    Private Sub imgNew_MouseClick(ByVal sender As Object, ByVal e As EventArgs) Handles imgNew.MouseClick, mnuNeuAdr.Click, tlbNewDs.Click
        If db = "dvw" Then
            NewDVW()
        Else
            NewAddress()
        End If
    End Sub

#End Region

#Region "Filter"

    ''' <summary>
    ''' Shows only the rows for which passt is True, as cboRaum_DropDownClosed does for a room: the
    ''' first hit becomes the current record, btnAlle turns green and the stripes follow the visible
    ''' rows. Without a hit every row is shown again and a message names the criterion.
    ''' </summary>
    Private Function ZeilenFiltern(ByVal kriterium As String, ByVal passt As Func(Of Integer, Boolean)) As Boolean
        Dim erste As Integer = 0

        List1.Redraw = False
        For zeile As Integer = 1 To List1.Rows.Count - 1
            List1.Rows(zeile).Visible = passt(zeile)
            If erste = 0 And List1.Rows(zeile).Visible Then erste = zeile
        Next

        If erste = 0 Then
            AlleAnzeigen()
            List1.Redraw = True
            MessageBox.Show("Keine Daten mit dem Kriterium [" & vbCrLf & kriterium & "] gefunden.", "Filtern", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        actColor = List1.Styles.Alternate.BackColor
        mnuListShowAlle.Enabled = True
        List1.TopRow = erste
        List1.Row = erste
        List1.RowSel = erste
        btnAlle.Enabled = True
        btnAlle.BackColor = Color.LightGreen
        AlternateStyleList()
        List1.Redraw = True
        Return True
    End Function

    ''' <summary>
    ''' Tabs A to Z show the records whose Beschreibung starts with that letter, the last tab
    ''' ("Alle") shows all.
    ''' </summary>
    Private Sub TabControl1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TabControl1.MouseClick
        Dim zeichen As String
        If TabControl1.SelectedIndex < 0 Then Exit Sub
        If TabControl1.SelectedTab Is NoAusw Then
            AlleAnzeigen()
            Exit Sub
        End If
        zeichen = TabControl1.SelectedTab.Text
        ZeilenFiltern(zeichen, Function(zeile) UCase(Links(List1.GetData(zeile, Beschreibung) & "", 1)) = zeichen)
    End Sub

    Private Sub cboKategorie_DropDownClosed(ByVal sender As Object, ByVal e As EventArgs) Handles cboKategorie.DropDownClosed
        Dim sKat As String
        If cboKategorie.SelectedIndex = -1 Then Exit Sub
        sKat = cboKategorie.SelectedItem.ToString
        If sKat = "" Then Exit Sub
        If sKat = "Alle anzeigen" Then
            AlleAnzeigen()
            Exit Sub
        End If
        If ZeilenFiltern(sKat, Function(zeile) List1.GetData(zeile, Kategorie) & "" = sKat) Then
            TabControl1.SelectedIndex = -1
        End If
        cboKategorie.SelectionLength = 0
    End Sub

    Private Sub cboKategorie_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cboKategorie.KeyPress
        e.KeyChar = ChrW(0)         ' dass kein Buchstabe in das Feld kommt
    End Sub

    Private Sub cboKategorie_FocusWechsel(ByVal sender As Object, ByVal e As EventArgs) Handles cboKategorie.GotFocus, cboKategorie.LostFocus
        cboRaum.SelectionLength = 0
        cboFilterList1.SelectionLength = 0
        cboKategorie.SelectionLength = 0
    End Sub

    ' Records bought in the chosen year.
    Private Sub cboYear_DropDownClosed(ByVal sender As Object, ByVal e As EventArgs) Handles cboYear.DropDownClosed
        Dim jahr As String
        If cboYear.SelectedIndex = -1 Then Exit Sub
        jahr = cboYear.SelectedItem.ToString
        If ZeilenFiltern(jahr, Function(zeile) IsDate(List1.GetData(zeile, Kaufdatum)) AndAlso CDate(List1.GetData(zeile, Kaufdatum)).Year.ToString = jahr) Then
            TabControl1.SelectedIndex = -1
        End If
    End Sub

#End Region

#Region "Suchen in einer Spalte"

    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFind.GotFocus, txtFind.MouseClick
        txtFind.SelectionStart = 0
        txtFind.SelectionLength = txtFind.TextLength
    End Sub

    ''' <summary>
    ''' Enter searches: with "Silbensuche" from the top (TeilSuche), otherwise the next hit below
    ''' the current record (btnFind).
    ''' </summary>
    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtFind.KeyDown
        If e.KeyCode = Keys.Enter Then
            If chkSilb.Checked Then
                TeilSuche()
            Else
                btnFind_Click(Nothing, Nothing)
            End If
        Else
            btnFind.Enabled = True
            btnFind.BackColor = Color.LightGreen
        End If
    End Sub

    ' With "Silbensuche" the record is searched while typing.
    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFind.TextChanged
        If chkSilb.Checked And txtFind.Text <> "" Then TeilSuche()
    End Sub

    Private Sub chkSilb_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSilb.CheckedChanged
        If chkSilb.Checked Then txtFind.Focus()
    End Sub

    Private Sub lblSumGesamt_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblSumGesamt.MouseClick
        SummenErmitteln()
    End Sub

#End Region

#Region "Felder in die Liste zurückschreiben"

    ' Column of each field that writes back while it is edited.
    Private Function Feldspalte(ByVal feld As TextBox) As Integer
        Select Case feld.Name
            Case "txtAnm" : Return Anmerkung
            Case "txtBeschreibung" : Return Beschreibung
            Case "txtEinkaufsort" : Return Einkaufsort
            Case "txtEmail" : Return ServiceEmail
            Case "txtHersteller" : Return Hersteller
            Case "txtInternet" : Return Internet
            Case "txtInventarNr" : Return InventarNr
            Case "txtKategorie" : Return Kategorie
            Case "txtModNr" : Return ModellNr
            Case "txtModTyp" : Return ModellTyp
            Case "txtRaum" : Return Raum
            Case "txtSerienNr" : Return SerienNr
            Case Else : Return ServiceTel
        End Select
    End Function

    Private Sub FeldSchreiben(ByVal feld As TextBox)
        If List1.Row <= 0 Then Exit Sub
        If feld Is txtAnm Then
            ' The loads add a line break after every line of the notes, so it is taken off again.
            List1.SetData(List1.Row, Anmerkung, txtAnm.Text.TrimEnd(ControlChars.Cr, ControlChars.Lf))
        Else
            List1.SetData(List1.Row, Feldspalte(feld), feld.Text)
        End If
        If feld Is txtBeschreibung Then beschrEd = True
    End Sub

    Private Sub Feld_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtAnm.KeyDown, txtBeschreibung.KeyDown, _
            txtEinkaufsort.KeyDown, txtEmail.KeyDown, txtHersteller.KeyDown, txtInternet.KeyDown, txtInventarNr.KeyDown, _
            txtKategorie.KeyDown, txtModNr.KeyDown, txtModTyp.KeyDown, txtRaum.KeyDown, txtSerienNr.KeyDown, txtServiceTel.KeyDown
        ' Enter goes on to the next field, except in the notes, where it starts a new line.
        If e.KeyCode = Keys.Enter And sender IsNot txtAnm Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
        Else
            feldEd = True
        End If
    End Sub

    Private Sub Feld_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtAnm.KeyPress, txtBeschreibung.KeyPress, _
            txtEinkaufsort.KeyPress, txtEmail.KeyPress, txtHersteller.KeyPress, txtInternet.KeyPress, txtInventarNr.KeyPress, _
            txtKategorie.KeyPress, txtModNr.KeyPress, txtModTyp.KeyPress, txtRaum.KeyPress, txtSerienNr.KeyPress, txtServiceTel.KeyPress
        feldEd = True
    End Sub

    ''' <summary>
    ''' TextChanged also fires when code sets the text; only an edit flagged by a key writes back.
    ''' </summary>
    Private Sub Feld_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtAnm.TextChanged, txtBeschreibung.TextChanged, _
            txtEinkaufsort.TextChanged, txtEmail.TextChanged, txtHersteller.TextChanged, txtInternet.TextChanged, txtInventarNr.TextChanged, _
            txtKategorie.TextChanged, txtModNr.TextChanged, txtModTyp.TextChanged, txtRaum.TextChanged, txtSerienNr.TextChanged, txtServiceTel.TextChanged
        If feldEd = True Then
            feldEd = False
            FeldSchreiben(CType(sender, TextBox))
        End If
    End Sub

    ''' <summary>
    ''' An edit through the right-click menu (paste, delete) raises no key event. The text is kept
    ''' here and compared when the menu has closed (MouseUp), as txtPreisJeStck does.
    ''' </summary>
    Private Sub Feld_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txtAnm.MouseDown, txtBeschreibung.MouseDown, _
            txtEinkaufsort.MouseDown, txtEmail.MouseDown, txtHersteller.MouseDown, txtInternet.MouseDown, txtInventarNr.MouseDown, _
            txtKategorie.MouseDown, txtModNr.MouseDown, txtModTyp.MouseDown, txtRaum.MouseDown, txtSerienNr.MouseDown, txtServiceTel.MouseDown
        If e.Button = MouseButtons.Right Then CType(sender, TextBox).Tag = CType(sender, TextBox).Text
    End Sub

    Private Sub Feld_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txtAnm.MouseUp, txtBeschreibung.MouseUp, _
            txtEinkaufsort.MouseUp, txtEmail.MouseUp, txtHersteller.MouseUp, txtInternet.MouseUp, txtInventarNr.MouseUp, _
            txtKategorie.MouseUp, txtModNr.MouseUp, txtModTyp.MouseUp, txtRaum.MouseUp, txtSerienNr.MouseUp, txtServiceTel.MouseUp
        Dim feld As TextBox = CType(sender, TextBox)
        If e.Button = MouseButtons.Right Then
            If feld.Text <> feld.Tag Then FeldSchreiben(feld)
        End If
    End Sub

    ' Entering the notes puts the cursor at the end instead of selecting the whole text.
    Private Sub txtAnm_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtAnm.GotFocus
        txtAnm.SelectionStart = txtAnm.TextLength
        txtAnm.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' The list is sorted by Beschreibung, so a changed Beschreibung moves its record; it stays the
    ''' current one.
    ''' </summary>
    Private Sub txtBeschreibung_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtBeschreibung.LostFocus
        Dim zeile As Integer
        If beschrEd = False Then Exit Sub
        beschrEd = False
        NoRowColChange = True
        List1.Sort(SortFlags.Ascending, Beschreibung)
        zeile = List1.FindRow(txtKennung.Text, 1, Kennung, True, True, False)
        If zeile > 0 Then
            List1.Row = zeile
            List1.RowSel = zeile
        End If
        NoRowColChange = False
    End Sub

    Private Sub txtGarDauer_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtGarDauer.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(txtGarDauer, True, True, True, True)
        Else
            GarDauerEd = True
        End If
    End Sub

    Private Sub txtGarDauer_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtGarDauer.KeyPress
        GarDauerEd = True
    End Sub

    ''' <summary>
    ''' A new duration gives a new guarantee end and rest; 0 means no guarantee, as in the loads.
    ''' </summary>
    Private Sub txtGarDauer_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtGarDauer.LostFocus
        If GarDauerEd = False Then Exit Sub
        GarDauerEd = False
        If IsNumeric(txtGarDauer.Text) = False Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtGarDauer.Text = 0
        End If
        List1.SetData(List1.Row, GarDauer, txtGarDauer.Text)
        If txtGarDauer.Text = 0 Then
            txtGarRest.Text = 0
            txtGarEnde.Text = ""
            List1.SetData(List1.Row, GarEnde, "")
        Else
            GarEndeBerechnen()
            GarLaufzeitBerechnen()
        End If
    End Sub

    Private Sub txtKaufdatum_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtKaufdatum.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(txtKaufdatum, True, True, True, True)
        Else
            kaufEd = True
        End If
    End Sub

    Private Sub txtKaufdatum_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtKaufdatum.KeyPress
        kaufEd = True
    End Sub

    ''' <summary>
    ''' Same rule as txtGarAnfang: commas become dots in longer entries, a valid date is stored as a
    ''' short date, anything else empties the field and the cell.
    ''' </summary>
    Private Sub txtKaufdatum_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtKaufdatum.LostFocus
        If kaufEd = False Then Exit Sub
        kaufEd = False
        If txtKaufdatum.TextLength > 5 Then txtKaufdatum.Text = Replace(txtKaufdatum.Text, ",", ".")
        If IsDate(txtKaufdatum.Text) Then
            txtKaufdatum.Text = FormatDateTime(CDate(txtKaufdatum.Text), DateFormat.ShortDate)
        Else
            txtKaufdatum.Text = ""
        End If
        List1.SetData(List1.Row, Kaufdatum, txtKaufdatum.Text)
        ListeJahr()
    End Sub

    Private Sub txtMwSt_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtMwSt.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(txtMwSt, True, True, True, True)
        Else
            mwstEd = True
        End If
    End Sub

    ' The rate is a whole number of percent: only digits and backspace.
    Private Sub txtMwSt_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtMwSt.KeyPress
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(8) Then
            mwstEd = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A new rate is kept for the next start and the current record's net and VAT are computed
    ''' again.
    ''' </summary>
    Private Sub txtMwSt_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtMwSt.LostFocus
        If mwstEd = False Then Exit Sub
        mwstEd = False
        If IsNumeric(txtMwSt.Text) = False Then txtMwSt.Text = mwst
        mwst = CInt(txtMwSt.Text)
        SaveMwst()
        btnNettoMwSt_Click(Nothing, Nothing)
    End Sub

    Private Sub txtMwSt_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles txtMwSt.MouseClick
        txtMwSt.SelectionStart = 0
        txtMwSt.SelectionLength = txtMwSt.TextLength
    End Sub

    Private Sub txtSchWert_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtSchWert.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFrei.Focus()
        Else
            schWertEd = True
        End If
    End Sub

    ''' <summary>
    ''' Same input rule as the prices: digits, backspace, minus and one decimal comma (a dot is taken
    ''' as the comma).
    ''' </summary>
    Private Sub txtSchWert_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtSchWert.KeyPress
        Select Case True
            Case e.KeyChar = Chr(44), e.KeyChar = Chr(46)
                If txtSchWert.Text.Contains(",") And txtSchWert.SelectionLength < txtSchWert.TextLength Then
                    e.Handled = True
                Else
                    e.KeyChar = Chr(44)
                    schWertEd = True
                End If
            Case Char.IsDigit(e.KeyChar), e.KeyChar = Chr(8), e.KeyChar = Chr(45)
                schWertEd = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Stores the value, the difference EinkPreis - Schätzwert (shown without sign, as the loads
    ''' show it) and recomputes the sums.
    ''' </summary>
    Private Sub txtSchWert_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSchWert.LostFocus
        If schWertEd = False Then Exit Sub
        schWertEd = False
        If IsNumeric(txtSchWert.Text) = False Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtSchWert.Text = 0
        End If
        If IsNumeric(txtEinkPreis.Text) = False Then txtEinkPreis.Text = "0"
        txtSchWert.Text = Format(CDbl(txtSchWert.Text), "Standard")
        txtDiff.Text = Format(CDbl(txtEinkPreis.Text) - CDbl(txtSchWert.Text), "Standard")
        List1.SetData(List1.Row, Schaetzwert, txtSchWert.Text)
        List1.SetData(List1.Row, Differenz, txtDiff.Text)
        txtDiff.Text = Replace(txtDiff.Text, "-", "")
        SummenErmitteln()
    End Sub

#End Region

End Class
