' Event handlers that let the user rename field labels, attach and manage a second document for
' the current row of grid List1, renumber rows, print a note, choose the search column and switch
' warranty units between months and days. The label handlers share one pattern: the current
' caption goes into the shared newLabel, LabelRename lets the user edit it, and a confirmed change
' is copied to the label and the matching List1 column caption before SaveLabels runs. The
' document-2 handlers share state in Globale_Variablen (DokName2, FullPfadDok2, PfadDokumente,
' LastPfad), which drives the grid cell, the status bar and which menu items are enabled.
' DokHolenAusDatei must run before its result newDok is read, and it leaves newDok empty when
' nothing usable was chosen.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization.CultureInfo
Imports System.Windows.Forms
Imports System.IO
Imports System.Text.RegularExpressions
Imports TXTextControl

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

    'Eigenes Label rename
    Private Sub lblInternet_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblInternet.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblInternet.Text
        ' newLabel is both input and output of LabelRename: it holds the current caption before
        ' the call and the edited text afterwards, or stays unchanged if the dialog was not
        ' confirmed with OK.
        LabelRename()
        ' Empty or unchanged text leaves the label, the column caption and the saved labels
        ' untouched.
        If newLabel = "" Or newLabel = lblInternet.Text Then Exit Sub
        lblInternet.Text = newLabel

        ' The grid column caption is kept in step with the label, and SaveLabels is called only
        ' after both hold the new text.
        Me.List1.Cols(Internet).Caption = newLabel
        SaveLabels()

    End Sub
    Private Sub lblServiceTel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblServiceTel.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblServiceTel.Text
        ' Same rename sequence as the Internet label, applied to the ServiceTel column.
        LabelRename()
        If newLabel = "" Or newLabel = lblServiceTel.Text Then Exit Sub
        lblServiceTel.Text = newLabel
        Me.List1.Cols(ServiceTel).Caption = newLabel
        SaveLabels()

    End Sub
    Private Sub lblAnmerkung_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAnmerkung.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblAnmerkung.Text
        ' Same rename sequence, applied to the Anmerkung column.
        LabelRename()
        If newLabel = "" Or newLabel = lblAnmerkung.Text Then Exit Sub
        lblAnmerkung.Text = newLabel

        Me.List1.Cols(Anmerkung).Caption = newLabel
        SaveLabels()

    End Sub
    Private Sub lblServiceEmail_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblServiceEmail.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblServiceEmail.Text
        ' Same rename sequence, applied to the ServiceEmail column.
        LabelRename()
        If newLabel = "" Or newLabel = lblServiceEmail.Text Then Exit Sub
        lblServiceEmail.Text = newLabel

        Me.List1.Cols(ServiceEmail).Caption = newLabel
        SaveLabels()

    End Sub
    Private Sub lblSerienNr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSerienNr.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblSerienNr.Text
        ' Same rename sequence, applied to the SerienNr column.
        LabelRename()
        If newLabel = "" Or newLabel = lblSerienNr.Text Then Exit Sub
        lblSerienNr.Text = newLabel

        Me.List1.Cols(SerienNr).Caption = newLabel
        SaveLabels()

    End Sub
    Private Sub lblBeschreibung_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblBeschreibung.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblBeschreibung.Text
        ' Same rename sequence, applied to the Beschreibung column.
        LabelRename()
        If newLabel = "" Or newLabel = lblBeschreibung.Text Then Exit Sub
        lblBeschreibung.Text = newLabel

        Me.List1.Cols(Beschreibung).Caption = newLabel
        SaveLabels()

    End Sub
    Private Sub lblKategorie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblKategorie.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblKategorie.Text
        ' Same rename sequence, applied to the Kategorie column, with one extra step at the end.
        LabelRename()
        If newLabel = "" Or newLabel = lblKategorie.Text Then Exit Sub
        lblKategorie.Text = newLabel

        Me.List1.Cols(Kategorie).Caption = newLabel
        SaveLabels()
        ' The filter caption is built from the new text, so renaming to "Gruppe" gives "Filter
        ' Gruppe".
        lblFilterKat.Text = "Filter " & lblKategorie.Text
    End Sub
    ''' <summary>
    ''' Shows a hint that names the current caption, then opens frmUmbenennen prefilled with
    ''' newLabel and writes the edited text back only on OK.
    ''' </summary>
    Private Sub LabelRename()
        Dim msg As String = ""
        msg = "Im folgenden Eingabefeld  können Sie den Namen für das Label" & ControlChars.CrLf & _
            "[" & newLabel & "] ändern!" & ControlChars.CrLf & _
            " Es sind maximal 18 Zeichen möglich"
        MessageBox.Show(msg, "Bezeichnungsfelder anpassen", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' NameLabel is true only while the rename dialog is open and is reset right after, so
        ' other code that reads it sees true only during this rename.
        NameLabel = True
        frmUmbenennen.txtBenutzer.Text = newLabel
        If frmUmbenennen.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            newLabel = frmUmbenennen.txtBenutzer.Text
        End If
        NameLabel = False
        frmUmbenennen.Close()
    End Sub
    ''' <summary>
    ''' Serves both the toolbar button and btnListeGar. Show is non-modal and returns at once, so
    ''' NoRowColChange stays set after this handler ends.
    ''' </summary>
    Private Sub tlbGebTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbGebTag.Click, btnListeGar.Click
        NoRowColChange = True
        frmGarantieMon.Show()
    End Sub
    Private Sub mnuPrintGarLz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPrintGarLz.Click
        ''╔════════════════════════════════╗
        ''║       Garantie/Lebenszeit      ║
        ''╚════════════════════════════════╝
        NoRowColChange = True
        frmGarantieMon.Show()

    End Sub
    Private Sub mnuDok2Holen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDok2Holen.Click
        ' Fills newDok with the chosen path, or leaves it empty when the dialog was cancelled or
        ' the file could not be opened.
        DokHolenAusDatei()
        Dim DokDurchsucht As String
        ' Comparing Nothing with "" is True in Visual Basic, so the second test alone covers both
        ' cases without an exception.
        If newDok Is Nothing Or newDok = "" Then Exit Sub
        ' Removes backslash, ampersand, period, comma, !, ?, ;, :, / and parentheses so the
        ' description can be part of a file name, e.g. "TV (alt)" becomes "TV alt".
        DokDurchsucht = Regex.Replace(txtBeschreibung.Text, "[\\&.,!?;:/()]", "") ' Zeichen ausschließen
        DokDurchsucht = Regex.Replace(DokDurchsucht, "[""]", "") 'Zeichen ausschließen
        ' The name gets the item description, a fixed "_dokument-2-" marker and the current time.
        ' The time fields are zero-padded, so 5 March 2024, 09:07:08 gives "20240305090708".
        Dim AltName2 As String = Globale_Variablen.DokName2
        ' The previous name and path are kept so the catch block can restore them if the copy
        ' fails.
        Dim AltPfad2 As String = Globale_Variablen.FullPfadDok2
        Globale_Variablen.DokName2 = DokDurchsucht & "_dokument-2-" & Now.ToString("yyyyMMddHHmmss", System.Globalization.CultureInfo.InvariantCulture)
        ' Extension includes the leading dot, e.g. ".pdf", and comes from the source file.
        Dim Endung As String = My.Computer.FileSystem.GetFileInfo(newDok).Extension
        Globale_Variablen.DokName2 += Endung
        ' Ensures exactly one separator between the folder and the file name.
        If Not Globale_Variablen.PfadDokumente.EndsWith("\") Then Globale_Variablen.PfadDokumente += "\"
        Globale_Variablen.FullPfadDok2 = Globale_Variablen.PfadDokumente & Globale_Variablen.DokName2

        ' File.Copy is called with overwrite set to True, so a target with the same description,
        ' second and extension is replaced.
        Try

            ' Dateikopie
            File.Copy(newDok, Globale_Variablen.FullPfadDok2, True)

            ' The grid is updated only when the copy exists on disk; the PfadDok2 cell of the
            ' current row receives the file name alone, not the full path.
            If My.Computer.FileSystem.FileExists(Globale_Variablen.FullPfadDok2) Then
                ' Kopie in Datenbank für Liste1.
                Me.List1.SetData(Me.List1.Row, Globale_Variablen.PfadDok2, Globale_Variablen.DokName2)

                If MessageBox.Show("Soll das Dokument jetzt geöffnet werden? ", "Dokument anzeigen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Try
                        Dim mod1 As New ModulBildAnzeigen
                        mod1.StartEx(Globale_Variablen.FullPfadDok2)
                    Catch Ex As Exception
                        MessageBox.Show(Ex.Message)
                    End Try
                End If
                ' The status bar always shows both document names, so it is rebuilt from both
                ' globals.
                stbPfadDok.Text = "  Dokument 1: " & Globale_Variablen.DokName1 & "   Dokument 2: " & Globale_Variablen.DokName2
            End If
        Catch Ex As Exception
            MessageBox.Show("Fehler beim kopieren von Datei " & newDok & Ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Globale_Variablen.DokName2 = AltName2
            Globale_Variablen.FullPfadDok2 = AltPfad2
        End Try

        ' Menu and toolbar state follows DokName2, which holds the new name after a successful
        ' copy and the previous name otherwise.
        If Not Globale_Variablen.DokName2 = "" Then
            mnuDelDok2.Enabled = True
            mnuDok2Open.Enabled = True
            mnuDok2OpenAusw.Enabled = True
            tlbDokZeigen.Enabled = True
        Else
            mnuDelDok2.Enabled = False
            mnuDok2Open.Enabled = False
            mnuDok2OpenAusw.Enabled = False
            tlbDokZeigen.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The filter offers all files, RTF or PDF. The last used folder is the start folder when it
    ''' still exists; otherwise the dialog starts at C:\.
    ''' </summary>
    Private Sub DokHolenAusDatei()
        Me.OpenFileDialog1.Filter = "Dokument (*.*)|*.*|Ritch Text(*.rtf)|*.rtf|Alle Dateien(*.PDF)|*.pdf"
        If Directory.Exists(LastPfad) Then
            Me.OpenFileDialog1.InitialDirectory = LastPfad
        Else
            Me.OpenFileDialog1.InitialDirectory = "C:\"
        End If
        ' Reset before the dialog so a cancel leaves newDok empty for the caller's check.
        newDok = ""
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Opening a reader throws if the chosen file cannot be opened for reading. In that case
        ' newDok stays empty and the last folder is not updated.
        Dim sr As New System.IO.StreamReader(OpenFileDialog1.FileName)
        newDok = OpenFileDialog1.FileName
        ' GetDirectoryInfo on a file path gives that path as a directory, so Parent is the file's
        ' folder, e.g. "D:\Belege\rechnung.pdf" gives "D:\Belege".
        Globale_Variablen.LastPfad = My.Computer.FileSystem.GetDirectoryInfo(newDok).Parent.FullName
        sr.Close()

    End Sub
    Private Sub mnuDok2Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDok2Open.Click

        ' Nothing happens when no path is stored or the file no longer exists; only errors from
        ' the viewer are reported.
        If Not Globale_Variablen.FullPfadDok2 = "" Then
            If My.Computer.FileSystem.FileExists(Globale_Variablen.FullPfadDok2) Then
                If Not Globale_Variablen.FullPfadDok2 = "" Then
                    If My.Computer.FileSystem.FileExists(Globale_Variablen.FullPfadDok2) Then
                        Try
                            Dim mod1 As New ModulBildAnzeigen
                            mod1.StartEx(Globale_Variablen.FullPfadDok2)
                        Catch Ex As Exception
                            MessageBox.Show(Ex.Message)

                        End Try

                    End If
                End If
            End If
        End If
    End Sub
    Private Sub mnuDok2OpenAusw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDok2OpenAusw.Click
        ' Passes the stored path to ShowFileOpenWithDlg without first checking that the file still
        ' exists.
        If Not Globale_Variablen.FullPfadDok2 = "" Then
            Globale_Variablen.ShowFileOpenWithDlg(Globale_Variablen.FullPfadDok2)
        End If

    End Sub
    Private Sub mnuDelDok2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelDok2.Click

        If Not Globale_Variablen.DokName2 = "" Then
            ' Deletion needs a stored name and a Yes answer. An error during delete leaves
            ' globals, grid cell and menus as they were.
            If MessageBox.Show("Soll das Dokument 2   " & Globale_Variablen.DokName2 & " gelöscht werden ?", "Dokument löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' If the file is already gone, only the globals and the grid cell are cleared.
                Try
                    If My.Computer.FileSystem.FileExists(Globale_Variablen.FullPfadDok2) Then File.Delete(Globale_Variablen.FullPfadDok2)
                    Globale_Variablen.FullPfadDok2 = ""
                    Globale_Variablen.DokName2 = ""

                    stbPfadDok.Text = "  Dokument 1: " & Globale_Variablen.DokName1 & "   Dokument 2: " & Globale_Variablen.DokName2
                    ' Clears the PfadDok2 cell of the current row so the grid no longer refers to
                    ' the deleted file.
                    Me.List1.SetData(Me.List1.Row, Globale_Variablen.PfadDok2, "")
                    mnuDok2Open.Enabled = False
                    mnuDok2OpenAusw.Enabled = False
                    mnuDelDok2.Enabled = False
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If

    End Sub

    Private Sub btnDokHolen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDokHolen.Click
        ' Passes Nothing for sender and event args, so the called handler must not use them.
        mnuDokHolen_Click(Nothing, Nothing)
    End Sub

    Private Sub mnuAlleDoks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlleDoks.Click
        ' The grid is saved before the dialog opens. If the dialog sets xDel, the flag is reset
        ' and List1 is reloaded from datBank as tab-separated Unicode text, so changes made in the
        ' dialog appear in the grid.
        Savelist1()
        Dim nfrm As New Hausratverwaltung.frmAlleDokumente()
        nfrm.ShowDialog()
        nfrm.Close()
        If Globale_Variablen.xDel Then
            Globale_Variablen.xDel = False
            Me.List1.LoadGrid(Globale_Variablen.datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        End If
    End Sub
    Private Sub mnuInvNrNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInvNrNew.Click
        ''╔════════════════════════════════╗
        ''║      Inventarnummern neu       ║
        ''╚════════════════════════════════╝
        Dim i As Integer = 0

        ' Redraw is off during the loop so the grid is not repainted for every cell.
        With Me.List1
            .Redraw = False
            ' Row 0 is the header, so data rows 1 to Count-1 get numbers 1 to n in their current
            ' display order, overwriting old values; with 5 rows in total the numbers are 1 to 4.
            For i = 1 To .Rows.Count - 1
                Me.List1.SetData(i, Globale_Variablen.InventarNr, i)
            Next
            .Redraw = True
            MessageBox.Show(" Es wurden Inventarnummern von 1 bis " & (.Rows.Count - 1) & " angelegt.")

        End With
    End Sub
    Private Sub cmdInternetx_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInternet.Click
        If txtInternet.Text = "" Then Exit Sub
        Try
            ' The text box content is passed to Process.Start as is; any error from the call is
            ' shown instead of thrown.
            Process.Start(Me.txtInternet.Text)
        Catch ex As Exception
            MessageBox.Show("Fehler beim Aufruf der URL!" & vbCrLf & ex.Message, "Aufruf Internetseite", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    Private Sub cmdEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmail.Click
        ''╔════════════════════════════════╗
        ''║          send EMail            ║
        ''╚════════════════════════════════╝
        Me.Opacity = 0.9
        ' rEmail and EmailAdr are shared values read by frmExtras, which is told by its Tag
        ' "Email" which task to perform.
        rEmail = Me.List1.GetData(Me.List1.Row, 2).ToString
        EmailAdr = txtEmail.Text

        Dim nfrm As New Hausratverwaltung.frmExtras()
        nfrm.Tag = "Email"
        nfrm.ShowDialog()
        nfrm.Close()
        Me.Opacity = 1
    End Sub

    Private Sub List1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.GotFocus
        ' Clears the text selection in the three combo boxes when the grid receives focus.
        Me.cboRaum.SelectionLength = 0
        Me.cboFilterList1.SelectionLength = 0
        Me.cboKategorie.SelectionLength = 0
    End Sub

    Private Sub cboSuchen_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSuchen.DropDownClosed
        ' SelectedIndex is -1 when nothing is selected; SuSp then keeps its previous column.
        If cboSuchen.SelectedIndex = -1 Then Exit Sub
        ' The case order must match the item order in cboSuchen; an index above 10 falls back to
        ' Beschreibung.
        Select Case CShort(cboSuchen.SelectedIndex)
            Case 0
                SuSp = Beschreibung
            Case 1
                SuSp = Anmerkung
            Case 2
                SuSp = Kategorie
            Case 3
                SuSp = Raum
            Case 4
                SuSp = Hersteller
            Case 5
                SuSp = Einkaufsort
            Case 6
                SuSp = ModellTyp
            Case 7
                SuSp = ModellNr
            Case 8
                SuSp = SerienNr
            Case 9
                SuSp = InventarNr
            Case 10
                SuSp = FreiX
            Case Else
                SuSp = Beschreibung
        End Select
        ' Focus moves to the search box so the term can be typed right after choosing the column.
        Me.txtFind.Focus()
    End Sub

    Private Sub cboSuchen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSuchen.KeyDown
        ' Together with the KeyPress handler this blocks typing into cboSuchen, so the column can
        ' be changed only by picking from the drop-down list.
        e.Handled = True
    End Sub

    Private Sub cboSuchen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboSuchen.KeyPress
        e.KeyChar = ChrW(0)
    End Sub
    Private Sub mnuRaumNewDB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRaumNewDB.Click
        ' Shows guidance only and performs no export itself.
        MessageBox.Show("Benutzen Sie das Menü [Ansicht - Tabellenansicht]." & vbCrLf & _
                        "In der Tabellenansicht wählen Sie über den [Filter Raum] einen Raum aus." & vbCrLf & _
                        "Benutzen Sie dann in der Tabellenansicht das Menü [Export - Export Auswahl Filter Raum in neue Datenbank]")
    End Sub

    Private Sub mnuSumNewRechn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSumNewRechn.Click
        SummenErmitteln()
    End Sub
    Private Sub cmdPrintAnm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintAnm.Click
        ''╔════════════════════════════════╗
        ''║            Anmerkung           ║
        ''╚════════════════════════════════╝
        Dim Titel As String

        ' grdPrint is cleared and reused as a one-column grid whose row 1 holds the whole note,
        ' with word wrap on and no scroll bars or border.
        With Me.grdPrint
            .Clear()
            .Cols.Count = 1
            .Rows.Count = 2
            .Cols(0).Width = 800
            .Styles("Normal").WordWrap = True
            .ScrollBars = System.Windows.Forms.ScrollBars.None
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            ' Row height is scaled by the number of note lines plus two, so a three-line note gets
            ' five times the row height.
            Dim zeilenanzahl As Integer = txtAnm.Lines.Length + 2
            .Rows(1).HeightDisplay = zeilenanzahl * .Rows(1).HeightDisplay
            .Rows(1).TextAlign = TextAlignEnum.LeftTop
            Me.grdPrint.SetData(1, 0, txtAnm.Text)
        End With
        Me.grdPrint.PrintParameters.HeaderFont = New Font("Arial", 10, FontStyle.Regular)
        Dim doc As PrintDocument = Me.grdPrint.PrintParameters.PrintDocument
        ' Cancelling the printer choice stops here, after grdPrint has already been filled.
        If Me.PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        doc.PrinterSettings = Me.PrintDialog1.PrinterSettings
        ' Portrait with left and top margins of 250 and 150 in the page settings' units, which are
        ' hundredths of an inch.
        With doc.DefaultPageSettings
            .Landscape = False
            .Margins.Left = 250
            .Margins.Top = 150
        End With
        Me.grdPrint.PrintParameters.PrintPreviewDialog.Width = 800
        Me.grdPrint.PrintParameters.PrintPreviewDialog.Height = 800
        Titel = "Bemerkungen zu: " & txtBeschreibung.Text & " " & txtKategorie.Text & ", " & txtHersteller.Text
        Me.grdPrint.PrintParameters.PrintPreviewDialog.PrintPreviewControl.AutoZoom = True

        ' Prints with the page setup dialog and fits the grid to the page width, with Titel as the
        ' header.
        Me.grdPrint.PrintGrid("Anmerkung", PrintGridFlags.ExtendLastCol Or PrintGridFlags.FitToPage Or PrintGridFlags.ShowPageSetupDialog, Titel, "")

    End Sub

    Private Sub btnAnmBig2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnmBig2.Click
        ''╔════════════════════════════════╗
        ''║            Anmerkung           ║
        ''╚════════════════════════════════╝
        Dim nfrm As New Hausratverwaltung.frmShowAnmerkung()
        ' Shows frmShowAnmerkung modally and closes it after it returns.
        nfrm.ShowDialog()
        nfrm.Close()
    End Sub

    Private Sub mnuDsNrNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDsNrNew.Click
        ''╔════════════════════════════════╗
        ''║     Datensatznnummer neu       ║
        ''╚════════════════════════════════╝
        Dim i As Integer = 0

        With Me.List1
            .Redraw = False
            ' Same renumbering as for inventory numbers, applied to the Nr column in current row
            ' order.
            For i = 1 To .Rows.Count - 1
                Me.List1.SetData(i, Globale_Variablen.Nr, i)
            Next
            .Redraw = True
            MessageBox.Show(" Es wurden Datensatznummern von 1 bis " & (.Rows.Count - 1) & " neu angelegt.")
            ' The status bar is refreshed from the current row, whose number may have changed.
            stbDsNr.Text = CStr(Me.List1.GetData(Me.List1.Row, Globale_Variablen.Nr))

        End With
    End Sub

    Private Sub mnuMonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonate.Click
        ' Reads mnuMonate.Checked as it stands when the handler runs and sets mnuTage to the
        ' opposite state, so after this handler exactly one unit is checked.
        If mnuMonate.Checked = True Then
            mnuTage.Checked = False
            lblGarDauer.Text = "Laufzeit Monate"
            lblGarRest.Text = "Restlaufzeit Monate"

        Else
            mnuTage.Checked = True
            lblGarDauer.Text = "Laufzeit Tage"
            lblGarRest.Text = "Restlaufzeit Tage"
        End If

        ' GarTage is True when warranty periods are counted in days; SaveOptionen is called after
        ' it is set.
        GarTage = mnuTage.Checked
        SaveOptionen()
    End Sub

    Private Sub mnuTage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTage.Click
        If mnuTage.Checked = True Then
            mnuMonate.Checked = False
            lblGarDauer.Text = "Laufzeit Tage"
            lblGarRest.Text = "Restlaufzeit Tage"
            ' Switching to days does not convert values already entered, so the user is warned to
            ' adjust them by hand.
            MessageBox.Show("Wenn Sie bereits Garantielaufzeiten in Monaten eingegeben hatten, müssen Sie diese von Hand anpassen!", "Umstellung Garantie auf Tage", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            mnuMonate.Checked = True
            lblGarDauer.Text = "Laufzeit Monate"
            lblGarRest.Text = "Restlaufzeit Monate"
        End If

        ' Both unit handlers end the same way, so GarTage always follows mnuTage.
        GarTage = mnuTage.Checked

        SaveOptionen()
    End Sub
    Private Sub mnuHilfeGar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHilfeGar.Click
        ''╔════════════════════════════════╗
        ''║        Hilfe Garantie          ║
        ''╚════════════════════════════════╝
        Me.Opacity = 0.75
        frmHilfeGarantie.ShowDialog()
        Me.Opacity = 1
    End Sub

    Private Sub mnuDruckKartei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDruckKartei.Click
        ' Shows frmKarteikarte modally and closes it after it returns.
        Dim nfrm As New Hausratverwaltung.frmKarteikarte()
        nfrm.ShowDialog()
        nfrm.Close()
    End Sub

    Private Sub lblRaum_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblRaum.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblRaum.Text
        ' Same rename sequence, applied to the Raum column, with one extra step at the end.
        LabelRename()
        If newLabel = "" Or newLabel = lblRaum.Text Then Exit Sub
        lblRaum.Text = newLabel

        Me.List1.Cols(Raum).Caption = newLabel
        SaveLabels()
        ' The room filter caption follows the new label, as the category filter does.
        lblFilterRaum.Text = "Filter " & lblRaum.Text
    End Sub

    Private Sub lblHersteller_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHersteller.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblHersteller.Text
        ' Same rename sequence, applied to the Hersteller column.
        LabelRename()
        If newLabel = "" Or newLabel = lblHersteller.Text Then Exit Sub
        lblHersteller.Text = newLabel

        Me.List1.Cols(Hersteller).Caption = newLabel
        SaveLabels()
    End Sub

    Private Sub lblEinkOrt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEinkOrt.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblEinkOrt.Text
        ' Same rename sequence; the label lblEinkOrt maps to the Einkaufsort column.
        LabelRename()
        If newLabel = "" Or newLabel = lblEinkOrt.Text Then Exit Sub
        lblEinkOrt.Text = newLabel

        Me.List1.Cols(Einkaufsort).Caption = newLabel
        SaveLabels()
    End Sub

    Private Sub lblKaufdatum_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblKaufdatum.MouseClick
        ''╔════════════════════════════════╗
        ''║              Ändern            ║
        ''╚════════════════════════════════╝
        newLabel = lblKaufdatum.Text
        ' Same rename sequence, applied to the Kaufdatum column.
        LabelRename()
        If newLabel = "" Or newLabel = lblKaufdatum.Text Then Exit Sub
        lblKaufdatum.Text = newLabel

        Me.List1.Cols(Kaufdatum).Caption = newLabel
        SaveLabels()
    End Sub

End Class
