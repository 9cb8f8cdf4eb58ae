' Event handlers for the household inventory form, working on the grid List1 and its detail
' fields. Key handlers set the flags stckEd, preisEd and feldEd, and the LostFocus or TextChanged
' handlers check and clear them, so values are written back to List1 only after a user edit. Any
' change to quantity or unit price recalculates that row's line total and then the grand total,
' which is kept in row 1. Column filtering depends on the combo list that FilterLaden builds,
' because the item order maps back to grid column numbers.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.IO.File
Imports System.Net.Mail
Imports TXTextControl

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads PW and then a flag from hsrt.psw in PfadUser, using the VB sequential Input functions.
    ''' Only a flag value of 1 opens the password dialog.
    ''' </summary>
    Private Sub PasswordLesen()
        Dim Sicherung As Short
        Dim FileNr As Integer

        Try
            ' FreeFile returns an unused file number. The Catch block also calls FileClose, so a
            ' failed Input does not leave the file open.
            FileNr = FreeFile()
            FileOpen(FileNr, PfadUser & "hsrt.psw", OpenMode.Input)
            Input(FileNr, PW)
            Input(FileNr, Sicherung)
            FileClose(FileNr)
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul PasswordLesen")
            FileClose(FileNr)
        End Try
        ' This runs after the Try block. If reading failed before the flag was read, Sicherung
        ' keeps its default of 0 and no password prompt appears.
        If Sicherung = 1 Then frmPasswort.ShowDialog()
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        ' The form is set to 0.75 opacity while the modal dialog is open and restored to 1 when
        ' ShowDialog returns. The other help and info handlers use the same pattern.
        Me.Opacity = 0.75
        frmHilfe.ShowDialog()
        Me.Opacity = 1
    End Sub

    Private Sub mnuHilfeBrief_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeBrief.Click
        Me.Opacity = 0.75
        frmHilfeBriefbox.ShowDialog()
        Me.Opacity = 1
    End Sub

    Private Sub mnuHilfeListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeListe.Click
        Me.Opacity = 0.75
        frmHilfeListe.ShowDialog()
        Me.Opacity = 1
    End Sub

    Private Sub mnuHilfeFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeFoto.Click
        Me.Opacity = 0.75
        frmHilfeFotos.ShowDialog()
        Me.Opacity = 1
    End Sub

    Private Sub _Toolbar1_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbDuplizieren.Click
        ' Reuses the copy menu handler and passes Nothing for sender and e.
        mnuDatCopy_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A single handler serves three menu items.
    ''' </summary>
    Private Sub mnuInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInfo.Click, mnuInfox.Click, mnuHsrInfo.Click
        Me.Opacity = 0.75
        frmInfo.ShowDialog()
        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Handles tlbBildAnzeigen.Click and only shows the current photo.
    ''' </summary>
    Private Sub tlbDelFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbBildAnzeigen.Click
        ZeigeFoto()
    End Sub

    Private Sub mnuFotoLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFotoLoeschen.Click
        ' With no photo path nothing happens. If the path is set but the file is missing, the grid
        ' cell is left unchanged as well.
        If FullPfadFoto = "" Then Exit Sub
        If My.Computer.FileSystem.FileExists(FullPfadFoto) Then
            Try
                Dim msg As String
                Dim antwort As Boolean

                ' The photo reference is cleared from the current row before the user is asked, so
                ' the record loses the photo even if the file is kept on disk.
                List1.SetData(List1.Row, PfadFoto, "")
                Image1.Image = Nothing
                Picture1.Image = Nothing
                mnuFotoOpen.Enabled = False
                mnuFotoLoeschen.Enabled = False
                mnuDrehen90.Enabled = False
                tlbDrehen90.Enabled = True
                mnuFotoOpenWith.Enabled = False
                tlbBildAnzeigen.Enabled = False

                stbPfadFoto.Text = "Foto: "
                msg = "Das Bild/Foto wurde aus dem Datensatz entfernt." & vbCrLf & _
                "Soll das Bild auch auf dem Datenträger gelöscht werden?"
                antwort = MessageBox.Show(msg, "Bild / Foto löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes

                If antwort = True Then
                    Image1.Image = Nothing
                    ' img is released before File.Delete. If img is already Nothing, an exception
                    ' is raised here, and the delete and the reset of FullPfadFoto are skipped.
                    img.Dispose()
                    img = Nothing
                    File.Delete(FullPfadFoto)
                End If
                ' Clearing the path makes a repeated click exit at the first check.
                FullPfadFoto = ""
            Catch ex As Exception
                ' VB error 91 (object reference not set) is not shown. All other errors are
                ' displayed with their number.
                If Err.Number <> 91 Then
                    MessageBox.Show(ex.Message & "   " & CStr(Err.Number))
                End If
            End Try
        End If
    End Sub

    Private Sub HilfeHtmlToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHilfeHtml.Click

    End Sub

    Private Sub _Toolbar1_Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Toolbar1_Button4.Click, mnuAdrDelete.Click
        Loeschen()
    End Sub

    Private Sub txtStck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStck.KeyDown
        ' KeyCode 13 is Enter, which moves focus to the unit price. Any other key marks the
        ' quantity as edited for the LostFocus handler.
        If e.KeyCode = 13 Then
            txtPreisJeStck.Focus()
        Else
            stckEd = True
        End If
    End Sub

    Private Sub txtStck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStck.KeyPress
        ' Comma (44) and period (46) both act as the decimal key. If the field is empty or fully
        ' selected and has no comma after position 0, the text becomes "0," and the key is
        ' swallowed. Example: pressing "." in an empty field gives "0,". If a comma already sits
        ' at index 1 or later, the key is dropped. In other cases, such as "12" with nothing
        ' selected, the key is inserted as typed.
        Select Case True
            Case e.KeyChar = Chr(44), e.KeyChar = Chr(46)
                With txtStck
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            Call .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If
                End With
            ' Digits (48 to 57), backspace (8) and minus (45) pass through and mark the field as
            ' edited. All other characters are swallowed.
            Case Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57, e.KeyChar = Chr(8), e.KeyChar = Chr(45)
                stckEd = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' An empty field exits without writing anything. Non-numeric text is reset to 1, formatted
    ''' with the Standard format, and focus is returned to the field.
    ''' </summary>
    Private Sub txtStck_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStck.LostFocus
        If txtStck.Text = "" Then
            Exit Sub
        ElseIf IsNumeric(txtStck.Text) = False Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtStck.Text = "1"
            txtStck.Text = Format(txtStck.Text, "Standard")
            txtStck.Focus()
            Exit Sub
        End If
        ' Ensures the line total holds a number before it is written to the grid.
        If IsNumeric(txtEinkPreis.Text) = False Then txtEinkPreis.Text = "0"


        If stckEd = True Then
            stckEd = False

            ' The line total is recalculated only for a non-zero unit price. The quantity is still
            ' written to the grid, and the grand total is summed after the new line total is in it.
            If txtPreisJeStck.Text <> 0 Then
                ' Option Strict Off lets the text comparison above and this multiplication convert
                ' implicitly. Example: price 12,50 and quantity 3 give 37,50.
                txtEinkPreis.Text = CDbl(txtPreisJeStck.Text) * CDbl(txtStck.Text)
                txtEinkPreis.Text = Format(txtEinkPreis.Text, "Standard")
            End If
            List1.SetData(List1.Row, Stueck, txtStck.Text)
            List1.SetData(List1.Row, EinkPreis, txtEinkPreis.Text)
            ' Sums the EinkPreis column over rows 1 to the last row. Example: line totals 20,
            ' 37,50 and 5 give 62,50.
            lblSumGes.Text = List1.Aggregate(AggregateEnum.Sum, 1, EinkPreis, List1.Rows.Count - 1, EinkPreis)
            lblSumGes.Text = Format(lblSumGes.Text, "Standard")
            ' The grand total is stored in row 1 of the SumGes column, not in the current row.
            List1.SetData(1, SumGes, lblSumGes.Text)
        End If

    End Sub

    Private Sub txtPreisJeStck_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPreisJeStck.GotFocus
        ' Selecting all text on focus means the first typed character replaces the old price. The
        ' MouseClick handler does the same.
        txtPreisJeStck.SelectionStart = 0
        txtPreisJeStck.SelectionLength = txtPreisJeStck.TextLength
    End Sub

    Private Sub txtPreisJeStck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPreisJeStck.KeyDown
        ' Enter moves to txtSchWert when it is visible, otherwise to txtFrei. Any other key marks
        ' the price as edited.
        If e.KeyCode = 13 Then
            If txtSchWert.Visible = True Then
                txtSchWert.Focus()
            Else
                txtFrei.Focus()
            End If
        Else
            preisEd = True
        End If
    End Sub

    Private Sub txtPreisJeStck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPreisJeStck.KeyPress
        Select Case True
            Case e.KeyChar = Chr(44), e.KeyChar = Chr(46)
                With txtPreisJeStck
                    If .Text.IndexOf(",") < 1 Then
                        If .TextLength = 0 Or .SelectionLength = .TextLength Then
                            If .SelectionLength > 0 Then .Text = ""
                            Call .AppendText("0,")
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If
                End With
            Case Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57, e.KeyChar = Chr(8), e.KeyChar = Chr(45)
                preisEd = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Non-numeric text is reset to formatted 0, and the handler exits without recalculating. A
    ''' recalculation happens only when preisEd was set by a key or by a right-click change.
    ''' </summary>
    Private Sub txtPreisJeStck_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPreisJeStck.LostFocus
        If txtPreisJeStck.Text = "" Then
            Exit Sub
        ElseIf IsNumeric(txtPreisJeStck.Text) = False Then
            MessageBox.Show("Bitte nur Zahlen eingeben.")
            txtPreisJeStck.Text = Format(0, "Standard")
            Exit Sub
        ElseIf preisEd = True Then
            preisEd = False
            If txtPreisJeStck.Text = "" Or txtPreisJeStck.Text = Nothing Then
                txtPreisJeStck.Text = "0"
            End If
            If IsNumeric(txtPreisJeStck.Text) = False Then txtPreisJeStck.Text = "0"
            ' An empty or non-numeric quantity defaults to 1, so the line total equals the unit
            ' price.
            If txtStck.Text = "" Or txtStck.Text = Nothing Then txtStck.Text = "1"
            If IsNumeric(txtStck.Text) = False Then txtStck.Text = "1"
            ' A non-zero price gives line total = price × quantity. A zero price sets the line
            ' total to 0. Both branches write the price and line total to the current row and
            ' refresh the grand total in row 1.
            If txtPreisJeStck.Text <> 0 Then
                txtEinkPreis.Text = CDbl(txtPreisJeStck.Text) * CDbl(txtStck.Text)
                txtEinkPreis.Text = Format(txtEinkPreis.Text, "Standard")
                ' The price is written to the grid before it is formatted below, so the grid gets
                ' the text as entered.
                List1.SetData(List1.Row, PreisJeStck, txtPreisJeStck.Text)
                List1.SetData(List1.Row, EinkPreis, txtEinkPreis.Text)
                lblSumGes.Text = List1.Aggregate(AggregateEnum.Sum, 1, EinkPreis, List1.Rows.Count - 1, EinkPreis)
                lblSumGes.Text = Format(lblSumGes.Text, "Standard")
                txtPreisJeStck.Text = Format(txtPreisJeStck.Text, "Standard")
                List1.SetData(1, SumGes, lblSumGes.Text)
                ' When optFelderSchW is "MwStOn", the net/VAT button handler runs after the new
                ' totals are stored.
                If optFelderSchW = "MwStOn" Then btnNettoMwSt_Click(Nothing, Nothing)
            Else
                ' Zero price: the line total becomes 0, and the price field shows formatted 0.
                txtEinkPreis.Text = 0
                txtEinkPreis.Text = Format(txtEinkPreis.Text, "Standard")
                List1.SetData(List1.Row, PreisJeStck, txtPreisJeStck.Text)
                List1.SetData(List1.Row, EinkPreis, txtEinkPreis.Text)
                lblSumGes.Text = List1.Aggregate(AggregateEnum.Sum, 1, EinkPreis, List1.Rows.Count - 1, EinkPreis)
                lblSumGes.Text = Format(lblSumGes.Text, "Standard")
                txtPreisJeStck.Text = Format(0, "Standard")
                List1.SetData(1, SumGes, lblSumGes.Text)
            End If
        End If
    End Sub

    Private Sub txtPreisJeStck_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPreisJeStck.MouseClick
        txtPreisJeStck.SelectionStart = 0
        txtPreisJeStck.SelectionLength = txtPreisJeStck.TextLength
    End Sub

    Private Sub txtPreisJeStck_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPreisJeStck.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Remembers the text when the right button goes down, so MouseUp can detect a change.
            txtPreisJeStck.Tag = txtPreisJeStck.Text
        End If
    End Sub

    Private Sub txtPreisJeStck_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPreisJeStck.MouseUp
        If e.Button = MouseButtons.Right Then
            ' If the text differs between right-button down and up, the price counts as edited and
            ' LostFocus recalculates.
            If txtPreisJeStck.Text <> txtPreisJeStck.Tag Then preisEd = True
        End If
    End Sub

    Private Sub mnuProgramme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProgramme.Click
        Me.Opacity = 0.75
        ' A new frmExtras instance is created for each call. Tag is set to a keyword before
        ' ShowDialog, and the instance is closed afterwards.
        Dim frm As New frmExtras
        frm.Tag = "Programme"
        frm.ShowDialog()
        frm.Close()
        Me.Opacity = 1
    End Sub

    Private Sub mnuEmailSenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmailSenden.Click
        Me.Opacity = 0.75
        ' rEmail is taken from column 2 of the current row and EmailAdr from the e-mail field.
        ' Both are set before the dialog opens.
        rEmail = List1.GetData(List1.Row, 2).ToString
        EmailAdr = txtEmail.Text
        Dim frm As New frmExtras
        frm.Tag = "Email"
        frm.ShowDialog()
        frm.Close()
        Me.Opacity = 1
    End Sub

    Private Sub FilterLaden()
        cboFilterList1.Items.Clear()
        Dim i As Short
        Dim zeile As String
        Try

            ' Adds the captions of columns 2 to 11 in order, then "Alle anzeigen". Combo index n
            ' therefore stands for column n + 2, which the DropDownClosed handler relies on.
            For i = 2 To 11
                zeile = List1.Cols.Item(i).Caption
                Me.cboFilterList1.Items.Add(zeile)
            Next
            Me.cboFilterList1.Items.Add("Alle anzeigen")
        Catch aex As Exception
            MessageBox.Show("Fehler beim Laden der Filter" & vbCrLf & aex.Message)
        End Try
    End Sub

    Private Sub FilterSuchenLaden()
        With cboSuchen
            .Items.Clear()
            Try

                ' The eleven label captions become the search field choices, in this fixed order.
                .Items.Add(lblBeschreibung.Text)
                .Items.Add(lblAnmerkung.Text)
                .Items.Add(lblKategorie.Text)
                .Items.Add(lblRaum.Text)
                .Items.Add(lblHersteller.Text)
                .Items.Add(lblEinkOrt.Text)
                .Items.Add(lblModellTyp.Text)
                .Items.Add(lblModellNr.Text)
                .Items.Add(lblSerienNr.Text)
                .Items.Add(lblInventarNr.Text)
                .Items.Add(lblFreiX.Text)

            Catch aex As Exception
                MessageBox.Show("Fehler beim Laden der Such-Filter" & vbCrLf & aex.Message)
            End Try
        End With
    End Sub

    Private Sub _Toolbar1_Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbSeite.Click
        mnuDruckKartei_Click(Nothing, Nothing)
    End Sub

    Private Sub _Toolbar1_Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbListeDrucken.Click, mnuSeiteDrucken.Click
        ' The list is saved before the print page form is shown.
        Savelist1()
        frmDruckSeite.Show()
    End Sub

    Private Sub HyperlinksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HyperlinksToolStripMenuItem.Click
        Me.Opacity = 0.75
        Dim frm As New frmExtras
        frm.Tag = "Links"
        frm.ShowDialog()
        frm.Close()
        Me.Opacity = 1
    End Sub

    Private Sub txtFreiX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFrei.KeyDown
        If e.KeyCode = 13 Then
            ' Enter moves to the service phone field. Any other key marks the free field as
            ' edited.
            txtServiceTel.Focus()
        Else
            feldEd = True
        End If
    End Sub

    Private Sub txtFreiX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFrei.KeyPress
        feldEd = True
    End Sub

    Private Sub txtFrei_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrei.TextChanged
        ' Text is written to the FreiX column only after a key set feldEd, so programmatic text
        ' changes are not written back. The flag is cleared after each write, so each new
        ' keystroke sets it again.
        If feldEd = True Then
            feldEd = False
            List1.SetData(List1.Row, FreiX, txtFrei.Text)
        End If
    End Sub

    Private Sub TextverarbeitungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextverarbeitungToolStripMenuItem.Click
        ' RunOnlyTxt is true while the word-processing dialog runs and is reset afterwards if it
        ' is still set.
        RunOnlyTxt = True
        frmTextverarbeitung.ShowDialog()
        If RunOnlyTxt = True Then RunOnlyTxt = False
    End Sub

    Private Sub cboFilterList1_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFilterList1.DropDownClosed
        If cboFilterList1.SelectedIndex = -1 Then Exit Sub
        Dim i As Integer = 0
        FilterName = cboFilterList1.SelectedItem.ToString

        With List1
            ' "Alle anzeigen" removes the filter. Any other item is a column caption, and the user
            ' is asked for a value to match.
            If FilterName = "Filter" Or FilterName = "" Then
                Exit Sub
            ElseIf FilterName = "Alle anzeigen" Then
                AlleAnzeigen()
            Else
                Filter = True
                'umbenennen
                If frmUmbenennen.ShowDialog = DialogResult.OK Then
                    FilterName = frmUmbenennen.txtBenutzer.Text
                End If
                Filter = False
                frmUmbenennen.Close()
                If FilterName = "" Then Exit Sub
                ' Maps the combo index back to the grid column, following the order that
                ' FilterLaden builds.
                Dim Col_i As Integer = cboFilterList1.SelectedIndex + 2
                Dim st As String = ""
                Dim gef As Boolean = False
                ' Redraw is off while row visibility changes, and it is turned back on after the
                ' loop.
                List1.Redraw = False

                For i = 1 To .Rows.Count - 1
                    st = .GetData(i, Col_i)
                    If st Is Nothing Then st = ""
                    ' Matching is a case-insensitive prefix test. Example: filter "kü" matches
                    ' "Küche" because the first two characters, uppercased, are "KÜ". A cell
                    ' shorter than the filter is compared whole, so it matches only if it equals
                    ' the filter.
                    If st.Length >= FilterName.Length Then st = st.Substring(0, FilterName.Length)
                    st = UCase(st)
                    If st = UCase(FilterName) Then
                        .Rows(i).Visible = True
                        gef = True
                    Else
                        .Rows(i).Visible = False
                    End If
                Next i
                ' If no row matches, all rows are shown again before the message appears.
                If Not gef Then
                    AlleAnzeigen()
                    MessageBox.Show("Keine Daten mit dem Kriterium [" & vbCrLf & FilterName & "] gefunden.", "Filtern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    'Nach oben scrollen
                    For i = 1 To .Rows.Count - 1
                        ' The first visible row becomes the top and current row. Its fields are
                        ' loaded according to db: "dvw" uses FelderLadenDVW, and "dat" and "ivw"
                        ' use FelderLadenAdr.
                        If .Rows(i).Visible = True Then
                            .TopRow = i
                            .Row = i
                            .RowSel = i
                            mnuListShowAlle.Enabled = True
                            Select Case db
                                Case Is = "dvw"
                                    FelderLadenDVW()
                                Case Is = "dat"
                                    FelderLadenAdr()
                                Case Is = "ivw"
                                    FelderLadenAdr()
                            End Select
                            Exit For
                        End If
                    Next
                    actColor = .Styles.Alternate.BackColor
                    ' The green btnAlle shows that a filter is active, and clicking it shows all
                    ' rows again.
                    btnAlle.Enabled = True
                    btnAlle.BackColor = Color.LightGreen

                    ' The combo text is reset to "Auswahl" so the next selection starts fresh.
                    cboFilterList1.SelectedText = ""
                    cboFilterList1.ResetText()
                    cboFilterList1.Text = "Auswahl"
                    AlternateStyleList()
                End If
                List1.Redraw = True
                .Focus()
            End If
        End With
    End Sub

    Private Sub cboFilterList1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFilterList1.LostFocus
        ' Clears the selection highlight in the three combos whenever the filter combo gains or
        ' loses focus.
        cboRaum.SelectionLength = 0
        cboFilterList1.SelectionLength = 0
        cboKategorie.SelectionLength = 0
    End Sub

    Private Sub cboFilterList1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFilterList1.GotFocus
        cboRaum.SelectionLength = 0
        cboFilterList1.SelectionLength = 0
        cboKategorie.SelectionLength = 0
    End Sub

    Private Sub cboFilterList1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboFilterList1.KeyDown
        ' Swallowing every key and character means the filter combo can be changed only through
        ' its drop-down.
        e.Handled = True
    End Sub

    Private Sub cboFilterList1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboFilterList1.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub mnuFontListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFontListe.Click

    End Sub

    Private Sub btnKalender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKalender.Click
        ' The date dialog leaves its result in AuswGebTag. An empty value means no date was
        ' chosen.
        frmGebDatum.ShowDialog()
        If AuswGebTag = "" Then Exit Sub
        If IsDate(AuswGebTag) Then
            ' Only a valid date is accepted. It is shown as a short date, stored in the Kaufdatum
            ' column of the current row, and then ListeJahr runs.
            txtKaufdatum.Text = AuswGebTag
            txtKaufdatum.Text = FormatDateTime(txtKaufdatum.Text, DateFormat.ShortDate)
            List1.SetData(List1.Row, Kaufdatum, txtKaufdatum.Text)
            ListeJahr()
        End If
    End Sub

    Private Sub mnuListShowAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListShowAlle.Click
        AlleAnzeigen()
    End Sub

    Private Sub btnAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlle.Click
        AlleAnzeigen()
    End Sub

    Private Sub mnuSicherungBeiEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSicherungBeiEnde.Click
        ' The menu check state maps to sichern as 1 or 0, and both settings sets are saved at
        ' once.
        If mnuSicherungBeiEnde.Checked = True Then
            sichern = 1
        Else
            sichern = 0
        End If
        SaveOptionen()
        SaveEinstZusatzfelder()
    End Sub
End Class
