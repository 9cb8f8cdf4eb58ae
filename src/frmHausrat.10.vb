' Event handlers of the household-item form, all acting on the row currently selected in the grid
' List1. A room filter shows only rows whose Raum cell matches the chosen entry. The
' warranty-start handlers write the date into the GarAnfang cell and recompute end and runtime.
' The document handlers copy, delete and open the file held in DokName1 and FullPfadDok, and the
' label handlers rename a caption together with its grid column. State passes through form fields
' rather than parameters: helpers such as frmGebDatum, DokHolenAusDatei and LabelRename are called
' first, and their result is then read from AuswGebTag, newDok or newLabel, so that order must be
' kept.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Resources

Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports System.IO

Imports C1.Win.C1FlexGrid

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows only the rows whose Raum cell equals the chosen entry. The entry "Alle anzeigen", and
    ''' a filter with no match, both fall back to AlleAnzeigen; the no-match case also shows a
    ''' message. Loops start at 1, so the header row 0 is never hidden.
    ''' </summary>
    Private Sub cboRaum_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRaum.DropDownClosed
        ' Closing the list without choosing anything leaves SelectedIndex at -1, and the grid
        ' stays as it was.
        If cboRaum.SelectedIndex = -1 Then Exit Sub

        Dim lRow As Integer = 0

        Dim sRaum As String = ""

        Dim GridF = List1
        grpAusw = False

        sRaum = cboRaum.SelectedItem.ToString
        If sRaum = "" Then Exit Sub

        If sRaum = "Alle anzeigen" Then
            AlleAnzeigen()
            Exit Sub
        End If
        Dim bFound As Boolean = False

        ' Redraw is switched off only after the early exits above, and it is switched on again at
        ' the end for both the match and the no-match branch.
        List1.Redraw = False
        ' Every data row is set either visible or hidden, so a previous room filter is replaced
        ' rather than narrowed further.
        For lRow = 1 To GridF.Rows.Count - 1
            If GridF.GetData(lRow, Raum) = sRaum Then
                GridF.Rows(lRow).Visible = True
                bFound = True
            Else
                GridF.Rows(lRow).Visible = False
            End If
        Next lRow

        ' With no match every row is hidden at this point, so AlleAnzeigen restores them before
        ' the message appears.
        If bFound = False Then
            AlleAnzeigen()
            MessageBox.Show("Keine Daten mit dem Kriterium [" & vbCrLf & sRaum & "] gefunden.", "Filtern", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            actColor = List1.Styles.Alternate.BackColor                                   ' Farbe aus C1FlexGrid holen
            mnuListShowAlle.Enabled = True

            Dim iStartRow As Integer
            ' In this branch bFound is set, so at least one visible data row exists and the loop
            ' replaces the 0 before TopRow uses it.
            iStartRow = 0
            ' erste Zeile mit Daten
            For lRow = 1 To GridF.Rows.Count - 1
                If GridF.Rows(lRow).Visible Then
                    iStartRow = lRow
                    Exit For
                End If
            Next

            ' Scrolls to the first matching row and makes it both the current row and the
            ' selection.
            List1.TopRow = iStartRow
            List1.Row = iStartRow
            List1.RowSel = iStartRow
            Dim Datenquelle = db
            ' db selects the loader for the detail fields. "dat" and "ivw" share FelderLadenAdr,
            ' and any other value loads nothing.
            Select Case Datenquelle
                Case "dvw"
                    FelderLadenDVW()
                Case "dat"
                    FelderLadenAdr()
                Case "ivw"
                    FelderLadenAdr()
            End Select
            btnAlle.Enabled = True
            btnAlle.BackColor = Color.LightGreen
            TabControl1.SelectedIndex = -1

            AlternateStyleList()
        End If
        List1.Redraw = True
        GridF = Nothing

        cboRaum.SelectionLength = 0

    End Sub

    Private Sub cboRaum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboRaum.KeyPress
        e.KeyChar = ChrW(0)         ' dass kein Buchstabe in das Feld kommt
    End Sub

    ''' <summary>
    ''' Opens the date dialog modally and reads the picked date from AuswGebTag afterwards. An empty
    ''' value leaves the field and the cell untouched.
    ''' </summary>
    Private Sub btnGarAnf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGarAnf.Click
        frmGebDatum.ShowDialog()
        ' Exceptions are caught without any message. CType throws on an empty or non-numeric
        ' txtGarDauer, and in that case the GarAnfang cell has already been written but end and
        ' runtime are not recomputed.
        Try
            If AuswGebTag = "" Then Exit Sub

            If IsDate(AuswGebTag) Then
                txtGarAnfang.Text = AuswGebTag
                ' FormatDateTime with vbShortDate drops any time part. For example, "05.03.2024
                ' 14:00" becomes "05.03.2024" under a dd.MM.yyyy culture.
                txtGarAnfang.Text = FormatDateTime(txtGarAnfang.Text, vbShortDate)

                If IsDate(txtGarAnfang.Text) Then
                    List1.SetData(List1.Row, GarAnfang, txtGarAnfang.Text)

                    ' End date and runtime are computed only for a positive duration. With 0, only
                    ' the start is stored.
                    If CType(txtGarDauer.Text, Double) > 0 Then
                        GarEndeBerechnen()        ' ******** Garantie Ende berechnen 
                        GarLaufzeitBerechnen()
                    End If
                Else
                    txtGarAnfang.Text = ""             ' Kann kein gültiges Datum sein 
                    List1.SetData(List1.Row, GarAnfang, txtGarAnfang.Text)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter moves on to the duration field, which triggers LostFocus on this box. Other keys set
    ''' GarAnfEd, and that flag is the only thing that makes LostFocus write the value back.
    ''' </summary>
    Private Sub txtGarAnfang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGarAnfang.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGarDauer.Focus()
        Else
            GarAnfEd = True
        End If
    End Sub

    ''' <summary>
    ''' Also set here because KeyPress fires for character input, so any typed character marks the
    ''' field as edited.
    ''' </summary>
    Private Sub txtGarAnfang_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGarAnfang.KeyPress
        GarAnfEd = True
    End Sub

    Private Sub txtGarAnfang_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGarAnfang.LostFocus
        Try
            ' Commas become dots only when the text is longer than 5 characters. For example,
            ' "05,03,2024" turns into "05.03.2024", while a short entry such as "5,3" keeps its
            ' comma.
            If txtGarAnfang.TextLength > 5 Then
                txtGarAnfang.Text = Replace(txtGarAnfang.Text, ",", ".")
            End If

            ' The flag is cleared before validation, so leaving the field again without typing
            ' does not rewrite the cell.
            If GarAnfEd Then
                GarAnfEd = False
                If IsDate(txtGarAnfang.Text) Then
                    List1.SetData(List1.Row, GarAnfang, txtGarAnfang.Text)

                    If CType(txtGarDauer.Text, Double) > 0 Then
                        GarEndeBerechnen()        ' ******** Garantie Ende berechnen 
                        GarLaufzeitBerechnen()
                    End If

                Else
                    ' Text that is not a date clears both the text box and the grid cell instead
                    ' of keeping the invalid entry.
                    txtGarAnfang.Text = ""             ' Kann kein gültiges Datum sein 
                    List1.SetData(List1.Row, GarAnfang, txtGarAnfang.Text)
                End If
            End If
        Catch ex As Exception
            ' Here, unlike in btnGarAnf_Click, conversion errors from txtGarDauer are shown to the
            ' user.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the file chosen in DokHolenAusDatei into PfadDokumente under a name built from the
    ''' description plus a timestamp, links it to the PfadDok1 cell of the current row, and offers
    ''' to open it. newDok is read after the helper returns, and a Nothing or empty value ends the
    ''' handler.
    ''' </summary>
    Private Sub mnuDokHolen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDokHolen.Click
        ' kopiert gesuchte Datei in das Daten-Verzeichnis - in DokumenteHausrat
        DokHolenAusDatei()

        ' Neuer Dateiname ****** hier muss die Ext exakt stehen
        '*******************************************************
        If newDok Is Nothing Or newDok = "" Then
            Exit Sub      ' keine gültige Datei
        End If
        ' Dokument in Daten-Verzeichnis kopieren Datei aus Variable newDok
        Dim beschr1 = Regex.Replace(txtBeschreibung.Text, "[\\&.,!?;:/()]", "")
        ' Removes \ & . , ! ? ; : / ( ) and double quotes from the description before it becomes
        ' part of the file name; other characters, such as * or |, are not removed.
        beschr1 = Regex.Replace(beschr1, "[""]", "")
        Dim ext As String = ""
        ' The previous name and path are kept so that the Catch block can restore them if the copy
        ' fails.
        Dim AltName1 As String = DokName1
        Dim AltPfad1 As String = FullPfadDok
        ' Timestamp parts are zero-padded: 5 March 2024, 09:07:08 gives "20240305090708", so the
        ' description "TV (Wohnzimmer)" becomes "TV Wohnzimmer_dokument20240305090708". Fetches
        ' within the same second yield the same name, and the copy below then overwrites that file.
        DokName1 = beschr1 & "_dokument" & Now.ToString("yyyyMMddHHmmss", System.Globalization.CultureInfo.InvariantCulture)
        '
        ext = My.Computer.FileSystem.GetFileInfo(newDok).Extension
        ' The extension includes its dot, e.g. ".pdf", so it is appended directly. A source file
        ' without an extension gives a name without one.
        DokName1 = DokName1 & ext
        '
        If PfadDokumente.EndsWith("\") = False Then
            ' Ensures a trailing backslash so that the folder and the file name are not run
            ' together.
            PfadDokumente = PfadDokumente & "\"
        End If
        '
        FullPfadDok = PfadDokumente & DokName1
        Try
            System.IO.File.Copy(newDok, FullPfadDok, True)        ' letzter Paramete überschreibt die Datei
            ' The name is written into the grid only if the copy is present on disk afterwards.
            If My.Computer.FileSystem.FileExists(FullPfadDok) Then
                List1.SetData(List1.Row, PfadDok1, DokName1)

                Dim re = MessageBox.Show("Soll das Dokument jetzt geöffnet werden? ", "Dokument anzeigen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If re = DialogResult.Yes Then
                    ' Reuses the open handler, which does not use sender or e, so Nothing is
                    ' passed for both.
                    mnuDokOpen_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim kopieren von Datei " & newDok & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DokName1 = AltName1
            FullPfadDok = AltPfad1
        End Try
        ' The status bar shows both names, either the new one or, after a failed copy, the
        ' restored previous one.
        stbPfadDok.Text = "  Dokument 1: " & DokName1 & "   Dokument 2: " & DokName2

        ' The open actions follow DokName1. After a failed copy, this is the restored previous
        ' name, so earlier links stay usable.
        If DokName1 <> "" Then        ' des kann man anzeigen
            mnuDokOpen.Enabled = True
            mnuDokOpenAuswahl.Enabled = True
            tlbDokZeigen.Enabled = True
        Else
            mnuDokOpen.Enabled = False
            mnuDokOpenAuswahl.Enabled = False
            tlbDokZeigen.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Deletes document 1 from disk and removes it from the current row, but only after
    ''' confirmation. Without a name, the handler ends silently.
    ''' </summary>
    Private Sub mnuDelDok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDelDok.Click
        If DokName1 = "" Then Exit Sub


        If MessageBox.Show("Sollen das zugehörige Dokument 1  " & DokName1 & " gelöscht werden ?", "Dokument löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Exit Sub
        End If
        ' This check comes after the question, so with a name but no path the user confirms and
        ' then nothing happens.
        If FullPfadDok = "" Then Exit Sub

        Try
            If My.Computer.FileSystem.FileExists(FullPfadDok) = True Then System.IO.File.Delete(FullPfadDok)

            ' Names and the grid cell are cleared after the delete, also when the file no longer
            ' exists; if deletion fails, the reference stays.
            FullPfadDok = ""
            DokName1 = ""

            stbPfadDok.Text = "  Dokument 1: " & DokName1 & "   Dokument 2: " & DokName2
            List1.SetData(List1.Row, PfadDok1, "")

            mnuDokOpen.Enabled = False
            mnuDokOpenAuswahl.Enabled = False
            mnuDelDok.Enabled = False
            tlbDokZeigen.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A right click opens document 1 and, if confirmed beforehand, also document 2. A left click
    ''' shows the photo of the current row.
    ''' </summary>
    Private Sub Image1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseDown
        Dim FotoZeigen As Boolean = False
        Dim lRow As Integer = List1.Row

        ' Does nothing when no row is selected or the header row is current.
        If lRow <= 0 Then Exit Sub

        FotoZeigen = False

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The question about document 2 is asked before document 1 opens, and only when the
            ' second file exists on disk.
            If FullPfadDok2 <> "" Then                             ' gibt es ein 2. Dokument
                If My.Computer.FileSystem.FileExists(FullPfadDok2) Then
                    '
                    Dim resu = MessageBox.Show("Soll Dokument 2 auch geöffnet werden? ", "Dokument 2 anzeigen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If resu = DialogResult.Yes Then
                        FotoZeigen = True
                    End If
                End If
            End If

            '***********************************************************************

            If FullPfadDok <> "" Then
                If My.Computer.FileSystem.FileExists(FullPfadDok) Then
                    If FullPfadDok <> "" Then         ' gibt es ein Dokument
                        If My.Computer.FileSystem.FileExists(FullPfadDok) Then
                            ' ein Programm zum Anzeigen starten
                            Try
                                ' Each document gets its own ModulBildAnzeigen and its own error
                                ' message, so a failure on document 1 does not stop document 2
                                ' from opening.
                                Dim bildAnz = New ModulBildAnzeigen
                                bildAnz.StartEx(FullPfadDok)

                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try
                        End If
                    End If
                End If
            End If

            If FotoZeigen Then
                If FullPfadDok2 <> "" Then
                    If My.Computer.FileSystem.FileExists(FullPfadDok2) Then
                        ' ein Programm zum Anzeigen starten
                        Try
                            Dim bildAnz = New ModulBildAnzeigen
                            bildAnz.StartEx(FullPfadDok2)

                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                End If
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then      ' foto zeigen
            ZeigeFoto()
        End If

    End Sub

    ''' <summary>
    ''' Opens the photo named in the PfadFoto cell of the current row, resolved against PfadFotos. A
    ''' missing file is ignored without a message.
    ''' </summary>
    Private Sub ZeigeFoto()
        Dim lRow As Integer = List1.Row

        If lRow <= 0 Then Exit Sub

        If List1.GetData(lRow, PfadFoto) = "" Then Exit Sub

        If Not IsNothing(List1.GetData(lRow, PfadFoto)) Then
            ' FotoName first holds only the file name. It is turned into the full path only after
            ' the file is found, so when the file is missing it keeps the bare name.
            FotoName = List1.GetData(lRow, PfadFoto)

            If PfadFotos.EndsWith("\") = False Then
                ' Ensures a trailing backslash before the name is appended.
                PfadFotos = PfadFotos & "\"
            End If
            If My.Computer.FileSystem.FileExists(PfadFotos & FotoName) Then         ' Datei ist vorhanden
                If FotoName <> "" Then
                    FotoName = PfadFotos & FotoName
                End If
                Try
                    Dim bildAnz = New ModulBildAnzeigen
                    bildAnz.StartEx(FotoName)

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Serves both the menu item and the toolbar button, and is also called directly after a
    ''' document has been fetched.
    ''' </summary>
    Private Sub mnuDokOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDokOpen.Click, tlbDokZeigen.Click
        If FullPfadDok <> "" Then        ' gibt es ein Dokument
            If My.Computer.FileSystem.FileExists(FullPfadDok) Then          ' vorhanden 
                If FullPfadDok <> "" Then
                    If My.Computer.FileSystem.FileExists(FullPfadDok) Then
                        Try
                            Dim bildAnz = New ModulBildAnzeigen
                            bildAnz.StartEx(FullPfadDok)

                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub mnuDokOpenAuswahl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDokOpenAuswahl.Click
        ' Lets the user choose the program through ShowFileOpenWithDlg instead of the default
        ' viewer. No existence check is made here.
        If FullPfadDok <> "" Then ShowFileOpenWithDlg(FullPfadDok)
    End Sub


    ''' <summary>
    ''' Copies the purchase-date text into the warranty start and the GarAnfang cell as it is. It
    ''' does not validate the date and does not recompute end or runtime.
    ''' </summary>
    Private Sub btnHoleDatum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHoleDatum.Click
        ' *****  Kaufdatum holen und in Garantie Anfang übertragen
        Dim kauf = txtKaufdatum.Text

        If kauf = "" Then Exit Sub

        txtGarAnfang.Text = kauf
        List1.SetData(List1.Row, GarAnfang, txtGarAnfang.Text)
    End Sub

    Private Sub mnuFotoOpenWith_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFotoOpenWith.Click
        ' Offers the program choice for the photo path held in FullPfadFoto; when it is empty,
        ' nothing happens.
        If FullPfadFoto <> "" Then
            ShowFileOpenWithDlg(FullPfadFoto)
        End If
    End Sub

    Private Sub mnuFotoOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFotoOpen.Click
        ZeigeFoto()
    End Sub

#Region "Label umbenennen"

    ''' <summary>
    ''' Every label handler in this region follows one pattern. It puts the current caption into
    ''' newLabel, calls LabelRename and reads newLabel back. An empty or unchanged result ends the
    ''' handler; otherwise the label and the List1 column caption are updated and SaveLabels stores
    ''' all labels.
    ''' </summary>
    Private Sub lblFreiX_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFreiX.MouseClick


        newLabel = lblFreiX.Text
        LabelRename()
        ' Either condition alone skips the update, so renaming to the same text writes nothing.
        If newLabel = "" Or newLabel = lblFreiX.Text Then Exit Sub

        lblFreiX.Text = newLabel
        ' Cols.Item takes the column index held in FreiX, so the label and the grid header change
        ' together.
        List1.Cols.Item(FreiX).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    Private Sub lblGarAnfang_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblGarAnfang.MouseClick
        newLabel = lblGarAnfang.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblGarAnfang.Text Then Exit Sub

        lblGarAnfang.Text = newLabel
        List1.Cols.Item(GarAnfang).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    Private Sub lblGarDauer_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblGarDauer.MouseClick
        newLabel = lblGarDauer.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblGarDauer.Text Then Exit Sub

        lblGarDauer.Text = newLabel
        List1.Cols.Item(GarDauer).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    Private Sub lblGarRest_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblGarRest.MouseClick
        newLabel = lblGarRest.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblGarRest.Text Then Exit Sub

        lblGarRest.Text = newLabel
        List1.Cols.Item(GarRest).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    Private Sub lblGarEnde_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblGarEnde.MouseClick
        newLabel = lblGarEnde.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblGarEnde.Text Then Exit Sub

        lblGarEnde.Text = newLabel
        List1.Cols.Item(GarEnde).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    ''' <summary>
    ''' Handles lblStck and renames the caption of the Stueck column.
    ''' </summary>
    Private Sub lblFrei_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblStck.MouseClick
        newLabel = lblStck.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblStck.Text Then Exit Sub

        lblStck.Text = newLabel
        List1.Cols.Item(Stueck).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    Private Sub lblEinkPreis_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEinkPreis.MouseClick
        newLabel = lblEinkPreis.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblEinkPreis.Text Then Exit Sub

        lblEinkPreis.Text = newLabel
        List1.Cols.Item(EinkPreis).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    Private Sub lblPreisJeStck_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPreisJeStck.MouseClick
        newLabel = lblPreisJeStck.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblPreisJeStck.Text Then Exit Sub

        lblPreisJeStck.Text = newLabel
        List1.Cols.Item(PreisJeStck).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    ''' <summary>
    ''' Handles lblModellTyp and renames the caption of the ModellTyp column.
    ''' </summary>
    Private Sub lblBundesland_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblModellTyp.MouseClick
        newLabel = lblModellTyp.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblModellTyp.Text Then Exit Sub

        lblModellTyp.Text = newLabel
        List1.Cols.Item(ModellTyp).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    ''' <summary>
    ''' Handles lblModellNr and updates the ModellNr column caption in the same pattern.
    ''' </summary>
    Private Sub lblModelNr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblModellNr.MouseClick
        newLabel = lblModellNr.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblModellNr.Text Then Exit Sub

        lblModellNr.Text = newLabel
        List1.Cols.Item(ModellNr).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

    Private Sub lblInventarNr_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblInventarNr.MouseClick
        newLabel = lblInventarNr.Text
        LabelRename()
        If newLabel = "" Or newLabel = lblInventarNr.Text Then Exit Sub

        lblInventarNr.Text = newLabel
        List1.Cols.Item(InventarNr).Caption = newLabel
        SaveLabels()                    ' alle Labels speichern
    End Sub

#End Region

End Class
