' Drives a letter form. The five sender fields are joined into one sender line for the envelope
' window. A chosen logo is copied into the pOptionen folder and scaled into grpBoxLogo. Recipient
' fields write through to the matching column of the current List1 row unless AdrLaden or
' VersToBrief is set. Letter-tab filtering, spacing, fonts and the tab position come from menus,
' and the tab position is kept in PosTAB.dat. pOptionen must hold the options folder before
' PosTABLesen, PosTABSchreiben or btnLogo_Click run, because all three build file paths from it.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.OleDb
Imports TXTextControl
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient


Partial Public Class frmBrief
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtAbsVorname As System.Windows.Forms.TextBox
    Friend WithEvents txtAbsNachname As System.Windows.Forms.TextBox
    Friend WithEvents txtAbsStrasse As System.Windows.Forms.TextBox
    Friend WithEvents txtAbsPLZ As System.Windows.Forms.TextBox
    Friend WithEvents txtAbsOrt As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuBenutzer1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBenutzer2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtAbsFenster As System.Windows.Forms.TextBox
    Friend WithEvents mnuLogoAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboTitel As System.Windows.Forms.ComboBox
    Friend WithEvents chkLogo As System.Windows.Forms.CheckBox
    Friend WithEvents grpBoxLogo As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Folder for PosTAB.dat and copied logo files; btnLogo_Click adds a trailing backslash if one
    ''' is missing, and it keeps that for later calls.
    ''' </summary>
    Private pOptionen As String
    ''' <summary>
    ''' Active user profile, "1" or "2". Any other value, such as before the first switch, makes
    ''' both user menu handlers skip the save step.
    ''' </summary>
    Private xBenutzer As String

    ''' <summary>
    ''' Joins the five fields with fixed separators, so empty fields still leave them. For example
    ''' V, N, S 1, 12345, O gives "V N - S 1 - 12345 O", and all fields empty gives "  -  -  ".
    ''' </summary>
    Private Sub AsenderFenster()
        txtAbsFenster.Text = txtAbsVorname.Text & " " & txtAbsNachname.Text & " - " & txtAbsStrasse.Text & " - " & txtAbsPLZ.Text & " " & txtAbsOrt.Text
    End Sub

    ''' <summary>
    ''' Only KeyUp rebuilds the sender line, so code that sets one of the five sender fields must
    ''' call AsenderFenster itself to keep txtAbsFenster current.
    ''' </summary>
    Private Sub txtAbsVorname_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAbsVorname.KeyUp
        AsenderFenster()
    End Sub

    Private Sub txtAbsNachname_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAbsNachname.KeyUp
        AsenderFenster()
    End Sub

    Private Sub txtAbsStrasse_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAbsStrasse.KeyUp
        AsenderFenster()
    End Sub

    Private Sub txtAbsPLZ_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAbsPLZ.KeyUp
        AsenderFenster()
    End Sub

    Private Sub txtAbsOrt_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAbsOrt.KeyUp
        AsenderFenster()
    End Sub

    ''' <summary>
    ''' WriteLine stores PosTAB as a quoted string, which is the form Input in PosTABLesen reads
    ''' back. On any error the file number is closed and the message is shown.
    ''' </summary>
    Private Sub PosTABSchreiben()
        Dim NrDat As Integer
        Dim PfadDat As String
        PfadDat = pOptionen & "\PosTAB.dat"

        Try
            NrDat = FreeFile()
            FileOpen(NrDat, PfadDat, OpenMode.Output)
            WriteLine(NrDat, PosTAB)
            FileClose(NrDat)
        Catch ex As Exception
            FileClose(NrDat)
            MessageBox.Show("Fehler, " & vbCrLf & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' If PosTAB.dat is missing, PosTAB keeps its current value, and the menu checks below are
    ''' still set from it.
    ''' </summary>
    Private Sub PosTABLesen()
        Dim NrDat As Integer
        Dim PfadDat As String
        PfadDat = pOptionen & "\PosTAB.dat"
        Try
            If My.Computer.FileSystem.FileExists(PfadDat) Then
                NrDat = FreeFile()
                FileOpen(NrDat, PfadDat, OpenMode.Input)
                Input(NrDat, PosTAB)
                FileClose(NrDat)
            End If
        Catch ex As Exception
            FileClose(NrDat)
            MessageBox.Show("Fehler, " & vbCrLf & ex.Message)
        End Try

        ' Only the exact text "MitteRechts" checks that menu item. Any other value, including an
        ' empty one, checks mnuTabRechts, so exactly one of the two is checked.
        If PosTAB = "MitteRechts" Then
            mnuTabRechts.Checked = False
            mnuTabMitteRechts.Checked = True
        Else
            mnuTabMitteRechts.Checked = False
            mnuTabRechts.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Picks an image, copies it into pOptionen under a timestamped name, and stores the path in
    ''' Opt(58). It then turns the logo display on, loads the image into PictureBox1, and sizes and
    ''' centres it in grpBoxLogo.
    ''' </summary>
    Private Sub btnLogo_Click(sender As Object, e As EventArgs) Handles btnLogo.Click
        Dim f As Single
        Dim Hoehe As Long
        Dim Breite As Long

        Dim Dateiname As String = ""
        Dim Dateinamen As String
        Dim LogoNeu As String

        Try

            OpenFileDialog1.Filter = "Bilder|*.jpg; *.bmp; *.gif"
            ' Starts in LastPfad when that folder exists, otherwise at the root of drive C.
            If System.IO.Directory.Exists(LastPfad) Then
                OpenFileDialog1.InitialDirectory = LastPfad
            Else : OpenFileDialog1.InitialDirectory = "C:\"
            End If

            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim Textdatei As New System.IO.StreamReader(OpenFileDialog1.FileName)

                Dateiname = OpenFileDialog1.FileName

                If Not pOptionen.EndsWith("\") Then
                    pOptionen = pOptionen & "\"
                End If
                ' Year, month, day, hour, minute and second are joined without zero padding or
                ' separators. The selected file's extension is added after them.
                LogoNeu = "Logo-" & Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second
                Dateinamen = pOptionen & LogoNeu & My.Computer.FileSystem.GetFileInfo(Dateiname).Extension
                Try
                    ' Overwrites an existing file of the same name. If the copy succeeds,
                    ' Dateiname points to the copy. If it fails, Dateiname keeps the original
                    ' path, and Opt(58) and the picture use that path.
                    System.IO.File.Copy(Dateiname, Dateinamen, True)
                    Dateiname = Dateinamen
                Catch ex As System.Exception
                    MessageBox.Show("Fehler beim kopieren von Datei " & Dateiname & ex.Message, "Fehler",
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
                Opt(58) = Dateiname
                mnuLogoAnz.Enabled = True
                chkLogo.Enabled = True

                ' Turns the check box and the menu item on together, so the two never disagree.
                If mnuLogoAnz.Checked = False Then
                    chkLogo.Checked = True
                    mnuLogoAnz.Checked = True
                End If
                Textdatei.Close()
            Else
                ' Cancelling leaves the current picture, Opt(58) and the layout as they are.
                Exit Sub
            End If

            If Dateiname = "" Then
            Else
                PictureBox1.Image = System.Drawing.Image.FromFile(Dateiname.Replace("\", "/"))
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler " & ex.Message)
        End Try
        ' The target height is 20 pixels less than the panel height, and the width follows the
        ' image's aspect ratio. Assigning the Single product to a Long rounds it.
        Hoehe = grpBoxLogo.Height - 20
        Breite = grpBoxLogo.Width - 20

        If PictureBox1.Image Is Nothing Then

        Else
            f = PictureBox1.Image.Width / PictureBox1.Image.Height

            ' Both branches compute Hoehe × f. Example: panel height 220 gives Hoehe 200; a
            ' 300×150 image gives f 2 and Breite 400.
            If f > 1 Then
                Breite = Hoehe * f
            Else
                Breite = f * Hoehe
            End If

            ' Continuing the example: 300 < 400 and 150 < 200, so the image is shown at its own
            ' size. An 800×400 image fails the test and is stretched to 400×200.
            If PictureBox1.Image.Width < Breite And PictureBox1.Image.Height < Hoehe Then
                PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
            Else
                PictureBox1.Width = Breite
                PictureBox1.Height = Hoehe
                PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            ' Centres the picture in the panel. For a 440×240 panel and a 400×200 picture, this
            ' gives Left 20 and Top 20.
            PictureBox1.Left = (grpBoxLogo.Width - PictureBox1.Width) / 2
            PictureBox1.Top = (grpBoxLogo.Height - PictureBox1.Height) / 2

            ' Every loaded image switches display on, whatever the earlier setting was.
            mnuLogoAnz.Checked = True
            chkLogo.Checked = True

        End If

    End Sub

    ''' <summary>
    ''' Saves profile 2 only if it was active, then loads profile 1. Clicking the profile that is
    ''' already active skips the save and reloads it.
    ''' </summary>
    Private Sub mnuBenutzer1_Click(sender As Object, e As EventArgs) Handles mnuBenutzer1.Click

        If xBenutzer = "2" Then
            SaveBenutzer2()
        End If
        xBenutzer = "1"
        mnuBenutzer2.Checked = False
        LadeBenutzer1()

    End Sub

    ''' <summary>
    ''' Mirror of mnuBenutzer1_Click with the two profiles swapped.
    ''' </summary>
    Private Sub mnuBenutzer2_Click(sender As Object, e As EventArgs) Handles mnuBenutzer2.Click

        If xBenutzer = "1" Then
            SaveBenutzer1()
        End If

        xBenutzer = "2"
        mnuBenutzer1.Checked = False
        LadeBenutzer2()

    End Sub

    ''' <summary>
    ''' btnLogo_Click ignores its arguments, so passing Nothing is enough.
    ''' </summary>
    Private Sub mnuLogo_Click(sender As Object, e As EventArgs) Handles mnuLogo.Click
        btnLogo_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Clears the picture and the stored path, and disables both display controls. The copied file
    ''' in pOptionen stays on disk.
    ''' </summary>
    Private Sub mnuDelLogo_Click(sender As Object, e As EventArgs) Handles mnuDelLogo.Click
        If MessageBox.Show("Soll das Logo / Foto wirklich gelöscht werden?", "Logo löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            PictureBox1.Image = Nothing
            PictureBox1.Refresh()
            Opt(58) = ""
            mnuLogoAnz.Enabled = False
            chkLogo.Enabled = False
            If mnuLogoAnz.Checked = True Then
                chkLogo.Checked = False
                mnuLogoAnz.Checked = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the menu item's current Checked state to chkLogo.
    ''' </summary>
    Private Sub mnuLogoAnz_Click(sender As Object, e As EventArgs) Handles mnuLogoAnz.Click
        If mnuLogoAnz.Checked = True Then
            chkLogo.Checked = True
        Else
            chkLogo.Checked = False
        End If
    End Sub
    Private Sub mnuHilfe_Click(sender As Object, e As EventArgs) Handles mnuHilfe.Click
        frmHilfeBriefbox.ShowDialog()
    End Sub
    Private Sub btnLogoDel_Click(sender As Object, e As EventArgs) Handles btnLogoDel.Click
        mnuDelLogo_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Uses MouseClick rather than CheckedChanged, so setting chkLogo.Checked from code does not
    ''' reach back into the menu. Only mouse clicks do.
    ''' </summary>
    Private Sub chkLogo_MouseClick(sender As Object, e As MouseEventArgs) Handles chkLogo.MouseClick
        If chkLogo.Checked = True Then
            mnuLogoAnz.Checked = True
        Else
            mnuLogoAnz.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The recipient fields map to List1 columns: 2 Nachname, 3 Vorname, 4 Strasse, 5 PLZ, 6 Ort, 7
    ''' Land, 8 LKZ, 9 Anrede, 10 ZuHd, 11 NameZhd, 12 Titel, 13 Briefanrede, 14 Mtglnr. AdrLaden
    ''' stops grid values from being written back while the fields are filled from the grid.
    ''' </summary>
    Private Sub txtVorname_TextChanged(sender As Object, e As EventArgs) Handles txtVorname.TextChanged
        If AdrLaden Then Exit Sub
        ' LoadAdrVers sets VersToBrief to True before filling these fields. This keeps the
        ' insurer's address out of the selected grid row.
        If VersToBrief = False Then
            List1.SetData(List1.Row, 3, txtVorname.Text)
        End If
    End Sub
    Private Sub txtNachname_TextChanged(sender As Object, e As EventArgs) Handles txtNachname.TextChanged
        If AdrLaden Then Exit Sub
        If VersToBrief = False Then
            List1.SetData(List1.Row, 2, txtNachname.Text)
        End If
    End Sub
    Private Sub txtNameZhd_TextChanged(sender As Object, e As EventArgs) Handles txtNameZhd.TextChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 11, txtNameZhd.Text)
        End If

    End Sub
    Private Sub txtZuHd_TextChanged(sender As Object, e As EventArgs) Handles txtZuHd.TextChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 10, txtZuHd.Text)
        End If

    End Sub
    Private Sub txtStrasse_TextChanged(sender As Object, e As EventArgs) Handles txtStrasse.TextChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 4, txtStrasse.Text)
        End If

    End Sub
    Private Sub txtPlZ_TextChanged(sender As Object, e As EventArgs) Handles txtPlZ.TextChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 5, txtPlZ.Text)
        End If

    End Sub
    Private Sub txtOrt_TextChanged(sender As Object, e As EventArgs) Handles txtOrt.TextChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 6, txtOrt.Text)
        End If

    End Sub
    Private Sub txtLKZ_TextChanged(sender As Object, e As EventArgs) Handles txtLKZ.TextChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 8, txtLKZ.Text)
        End If

    End Sub

    Private Sub txtLand_TextChanged(sender As Object, e As EventArgs) Handles txtLand.TextChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 7, txtLand.Text)
        End If
    End Sub
    ''' <summary>
    ''' Like the text boxes, the combo boxes write to the grid only while VersToBrief is False.
    ''' </summary>
    Private Sub cboAnrede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAnrede.SelectedIndexChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 9, cboAnrede.Text)
        End If

    End Sub

    Private Sub cboBriefanrede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBriefanrede.SelectedIndexChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 13, cboBriefanrede.Text)
        End If

    End Sub

    Private Sub cboTitel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTitel.SelectedIndexChanged
        If AdrLaden Then Exit Sub

        If VersToBrief = False Then
            List1.SetData(List1.Row, 12, cboTitel.Text)
        End If

    End Sub
    ''' <summary>
    ''' txtMtglnr is cleared twice in btnNeueAdr_Click; the second clear writes "" again to column
    ''' 14.
    ''' </summary>
    Private Sub txtMtglnr_TextChanged(sender As Object, e As EventArgs) Handles txtMtglnr.TextChanged
        If AdrLaden Then Exit Sub
        If VersToBrief = False Then
            List1.SetData(List1.Row, 14, txtMtglnr.Text)
        End If
    End Sub

    ''' <summary>
    ''' Removes the current row with drawing paused, then steps back one row when that index is
    ''' above 1 and still exists. Deleting row 5 selects row 4; deleting row 2 leaves Row where
    ''' RemoveItem put it. Row 1 is then marked Selected in either case.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim AktZeile As Integer
        If MessageBox.Show("Die aktuelle Adresse " & List1.GetData(List1.Row, 2) & " " & List1.GetData(List1.Row, 3) & " wird gelöscht !!!", "Datensatz löschen",
                           MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
            AktZeile = List1.Row
            List1.Redraw = False
            List1.RemoveItem(List1.Row)
            List1.Redraw = True
            AktZeile = AktZeile - 1
            If AktZeile > 1 Then
                If List1.Rows.Count > AktZeile Then
                    List1.Row = AktZeile
                End If
            End If
            List1.RowSel = List1.Row
            List1.Rows.Item(1).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Reuses the last row when its Nachname cell is empty or unset, otherwise appends a row.
    ''' Clearing the fields afterwards writes empty values into that row through the TextChanged
    ''' handlers, unless AdrLaden or VersToBrief is set. Anrede defaults to "Herrn".
    ''' </summary>
    Private Sub btnNeueAdr_Click(sender As Object, e As EventArgs) Handles btnNeueAdr.Click
        Dim AktZeile As Integer
        AktZeile = List1.Rows.Count - 1
        If List1.GetData(AktZeile, 2) = "" Then
            List1.Row = List1.Rows.Count - 1
            List1.RowSel = List1.Row
            List1.Rows.Item(List1.Row).Selected = True
        Else
            List1.Rows.Count = List1.Rows.Count + 1
            List1.Row = List1.Rows.Count - 1
            List1.RowSel = List1.Row
            List1.Rows.Item(List1.Row).Selected = True
        End If
        txtNachname.Text = ""
        txtVorname.Text = ""
        txtStrasse.Text = ""
        txtPlZ.Text = ""
        txtOrt.Text = ""
        txtLand.Text = ""
        txtLKZ.Text = ""
        cboAnrede.Text = "Herrn"
        txtZuHd.Text = ""
        txtNameZhd.Text = ""
        txtMtglnr.Text = ""
        cboTitel.Text = ""
        cboBriefanrede.Text = ""
        txtMtglnr.Text = ""
    End Sub

    ''' <summary>
    ''' Reads 13 comma-separated values into indices 1 to 13; indices 0 and 14 stay unused. Only
    ''' fields 1, 2, 9, 12 and 13 are used, and the recipient is filled as a company.
    ''' </summary>
    Private Sub LoadAdrVers()
        Dim Satznummer As Short
        Dim intfile As Integer
        intfile = FreeFile()
        Dim ArrayAdrVers(14) As String

        ' Set before the file check, so VersToBrief becomes True even when the file is missing.
        ' Later field edits then stop writing to the grid.
        VersToBrief = True
        If My.Computer.FileSystem.FileExists(PfadAdrVers) = True Then
            Try
                Satznummer = 0
                intfile = FreeFile()
                FileSystem.FileOpen(intfile, PfadAdrVers, OpenMode.Input)
                ' If the file holds fewer than 13 values, Input fails at end of file. The Catch
                ' then closes the file and reports the error before any field has been changed.
                For Satznummer = 1 To 13
                    Input(intfile, ArrayAdrVers(Satznummer))
                Next
                FileClose(intfile)

                cboAnrede.Text = "Firma"
                cboTitel.Text = ""
                txtLKZ.Text = ""
                txtLand.Text = ""
                txtNachname.Text = ArrayAdrVers(1)
                txtVorname.Text = ""
                txtPlZ.Text = ArrayAdrVers(9)
                txtOrt.Text = ArrayAdrVers(12)
                txtStrasse.Text = ArrayAdrVers(13)
                ' The subject line becomes the fixed prefix followed by field 2.
                txtBetreff.Text = "Versicherungs-Nr.: " & ArrayAdrVers(2)
            Catch ex As Exception
                FileClose(intfile)
                MessageBox.Show("Fehler beim lesen in DatenVersicherung.dat " & ex.Message)
                Exit Sub
            End Try
        End If

    End Sub

    Private Sub btnLoadAdrVers_Click(sender As Object, e As EventArgs) Handles btnLoadAdrVers.Click
        LoadAdrVers()
    End Sub

    ''' <summary>
    ''' Path that LoadAdrVers reads only when the file exists there.
    ''' </summary>
    Private PfadAdrVers As String

    ''' <summary>
    ''' Shows only the addresses whose Nachname starts with the letter of the clicked register tab;
    ''' the last tab "U-Z" takes U to Z. The first address shown becomes the recipient.
    ''' </summary>
    Private Sub TabControl1_MouseClick(sender As Object, e As MouseEventArgs) Handles TabControl1.MouseClick
        ' The tab's Name, not its caption, is the letter that is compared.
        Dim Buchstabe As String = UCase(TabControl1.SelectedTab.Name)
        Dim Erste As Integer = 0
        For Zeile As Integer = 1 To List1.Rows.Count - 1
            ' Appending "" turns an empty cell (Nothing) into "", so a blank Nachname yields "",
            ' matches no tab, and the row is hidden.
            Dim Anfang As String = UCase(Links(List1.GetData(Zeile, 2) & "", 1))
            ' Under tab U, a name starting with "z" becomes "Z", fits Like "[U-Z]", and is shown.
            List1.Rows(Zeile).Visible = (Anfang = Buchstabe) Or (Buchstabe = "U" And Anfang Like "[U-Z]")
            If List1.Rows(Zeile).Visible And Erste = 0 Then Erste = Zeile
        Next
        ' If no row matches, the current selection stays unchanged.
        If Erste > 0 Then
            List1.Row = Erste
            List1.RowSel = Erste
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all five spacing items; each item's Tag supplies the value stored in
    ''' Opt(51). sender is Object, so Tag is read late-bound.
    ''' </summary>
    Private Sub mnuAbstand_Click(sender As Object, e As EventArgs) Handles mnuAbstand1.Click, mnuAbstand15.Click, mnuAbstand2.Click, mnuAbstand25.Click, mnuAbstand3.Click
        Opt(51) = sender.Tag
        AbstandAnzeigen()
    End Sub

    Private Sub mnuSchriftBriefkopf_Click(sender As Object, e As EventArgs) Handles mnuSchriftBriefkopf.Click
        ' The dialog opens with the font from OptSchrift(52). Only OK writes the new choice back
        ' into Opt(52); Cancel keeps the old value.
        FontDialog1.Font = OptSchrift(52)
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            Opt(52) = OptText(FontDialog1.Font)
        End If
    End Sub

    Private Sub mnuSchriftText_Click(sender As Object, e As EventArgs) Handles mnuSchriftText.Click
        FontDialog1.Font = OptSchrift(53)
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            Opt(53) = OptText(FontDialog1.Font)
        End If
    End Sub

    ''' <summary>
    ''' The choice is written to PosTAB.dat at once, so PosTABLesen restores it the next time.
    ''' </summary>
    Private Sub mnuTabRechts_Click(sender As Object, e As EventArgs) Handles mnuTabRechts.Click
        PosTAB = "Rechts"
        mnuTabMitteRechts.Checked = False
        mnuTabRechts.Checked = True
        PosTABSchreiben()
    End Sub

    Private Sub mnuTabMitteRechts_Click(sender As Object, e As EventArgs) Handles mnuTabMitteRechts.Click
        PosTAB = "MitteRechts"
        mnuTabRechts.Checked = False
        mnuTabMitteRechts.Checked = True
        PosTABSchreiben()
    End Sub

End Class
