Imports System.IO
Imports System.Text
Imports C1.Win.C1FlexGrid

' Briefbox: Laden und Schließen, die beiden Absender, das Adressbuch und der Brief für die Textverarbeitung.
' Opt() eines Absenders: 51 = Zeilenabstand Briefkopf ("1" bis "3"), 52 = Schrift Briefkopf,
' 53 = Schrift Brieftext, 58 = Logodatei.
Partial Public Class frmBrief

    ' True, solange eine gewählte Adresse die Empfängerfelder füllt: die Felder schreiben dann nicht zurück.
    Private AdrLaden As Boolean

    ''' <summary>
    ''' AdressDatei and BenutzerDatei build on pOptionen, which frmBrief_Load sets first. They are
    ''' only valid after that.
    ''' </summary>
    Private Function AdressDatei() As String
        Return pOptionen & "\Briefadressen.adr"
    End Function

    Private Function BenutzerDatei(ByVal Nr As String) As String
        Return pOptionen & "\Benutzer" & Nr & ".dat"
    End Function

    Private Sub frmBrief_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' pOptionen must be set and the folder created before the sender and address files are
        ' read or written.
        pOptionen = PfadADR & "Optionen"
        Directory.CreateDirectory(pOptionen)
        PfadAdrVers = PfadADR & "DatenVersicherung.dat"
        PosTABLesen()
        ' The form always opens with sender 1. FormClosed saves whichever sender is active at that
        ' point.
        xBenutzer = "1"
        mnuBenutzer1.Checked = True
        mnuBenutzer2.Checked = False
        LadeBenutzer1()

        ' Spalten wie bei den Feldern (txtVorname_TextChanged ...); Spalte 1 bleibt leer.
        Dim Titel() As String = {"", "", "Nachname", "Vorname", "Straße", "PLZ", "Ort", "Land", "LKZ", "Anrede", "z. Hd.", "Name z. Hd.", "Titel", "Briefanrede", "Mitglieds-Nr."}
        ' Resetting to the header row means a missing address file leaves an empty list instead of
        ' old rows.
        List1.Rows.Count = 1
        If File.Exists(AdressDatei) Then
            List1.LoadGrid(AdressDatei, FileFormatEnum.TextTab, FileFlags.None, Encoding.Unicode)
        End If
        ' The column count and captions are set after loading, so a file with fewer columns still
        ' gets all 15 columns and their titles.
        List1.Cols.Count = 15
        For Spalte As Integer = 1 To 14
            List1.Cols(Spalte).Caption = Titel(Spalte)
        Next
        List1.Cols(1).Visible = False
        ' One empty row is guaranteed so that AdresseAnzeigen and the recipient fields always have
        ' a row 1 to work on.
        If List1.Rows.Count < 2 Then List1.Rows.Count = 2
        List1.Row = 1
        List1.RowSel = 1
        AdresseAnzeigen()

        If VersToBrief Then
            ' AdrLaden keeps the field handlers from writing the values from goBrief back into the
            ' selected address row.
            AdrLaden = True
            ' The values in goBrief fill a company address: the surname field takes the name, and
            ' the other person fields are cleared.
            cboAnrede.Text = "Firma"
            cboTitel.Text = ""
            txtVorname.Text = ""
            txtNachname.Text = goBrief(1)
            txtPlZ.Text = goBrief(2)
            txtOrt.Text = goBrief(3)
            txtStrasse.Text = goBrief(4)
            txtLKZ.Text = ""
            txtLand.Text = ""
            txtZuHd.Text = ""
            txtNameZhd.Text = ""
            txtMtglnr.Text = ""
            txtBetreff.Text = "Versicherungs-Nr.: " & goBrief(5)
            AdrLaden = False
        End If
    End Sub

    Private Sub frmBrief_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The active sender is saved before the positions and the address list. Each save reports
        ' its own error, so one failure does not stop the others.
        If xBenutzer = "2" Then
            SaveBenutzer2()
        Else
            SaveBenutzer1()
        End If
        PosTABSchreiben()
        Try
            List1.SaveGrid(AdressDatei, FileFormatEnum.TextTab, FileFlags.None, Encoding.Unicode)
        Catch ex As Exception
            MessageBox.Show("Fehler beim Speichern der Adressen " & vbCrLf & ex.Message)
        End Try
        ' The flag is reset so that the next opening does not prefill the recipient from goBrief
        ' again.
        VersToBrief = False
    End Sub

    Private Sub List1_RowColChange(sender As Object, e As EventArgs) Handles List1.RowColChange
        AdresseAnzeigen()
    End Sub

    ' Füllt die Empfängerfelder aus der Zeile List1.Row.
    Private Sub AdresseAnzeigen()
        ' Row 0 is the header, and a negative row means no selection, so both leave the fields
        ' unchanged.
        Dim Zeile As Integer = List1.Row
        If Zeile < 1 Then Exit Sub
        ' While AdrLaden is True the recipient field handlers do not write back, so filling the
        ' fields from row Zeile does not change row Zeile.
        AdrLaden = True
        ' Appending "" turns an empty cell (Nothing) into "", so every field gets a string.
        txtNachname.Text = List1.GetData(Zeile, 2) & ""
        txtVorname.Text = List1.GetData(Zeile, 3) & ""
        txtStrasse.Text = List1.GetData(Zeile, 4) & ""
        txtPlZ.Text = List1.GetData(Zeile, 5) & ""
        txtOrt.Text = List1.GetData(Zeile, 6) & ""
        txtLand.Text = List1.GetData(Zeile, 7) & ""
        txtLKZ.Text = List1.GetData(Zeile, 8) & ""
        cboAnrede.Text = List1.GetData(Zeile, 9) & ""
        txtZuHd.Text = List1.GetData(Zeile, 10) & ""
        txtNameZhd.Text = List1.GetData(Zeile, 11) & ""
        cboTitel.Text = List1.GetData(Zeile, 12) & ""
        cboBriefanrede.Text = List1.GetData(Zeile, 13) & ""
        txtMtglnr.Text = List1.GetData(Zeile, 14) & ""
        AdrLaden = False
    End Sub

#Region "Absender"
    Private Sub LadeBenutzer1()
        LadeBenutzer("1")
    End Sub

    Private Sub LadeBenutzer2()
        LadeBenutzer("2")
    End Sub

    Private Sub SaveBenutzer1()
        SaveBenutzer("1")
    End Sub

    Private Sub SaveBenutzer2()
        SaveBenutzer("2")
    End Sub

    ''' <summary>
    ''' Die Datei hält die sieben Absenderfelder und danach alle Werte von Opt(), je einen mit
    ''' WriteLine. Ohne Datei bleiben Felder und Opt() leer.
    ''' </summary>
    Private Sub LadeBenutzer(ByVal Nr As String)
        ' Seven empty fields and a cleared Opt() are the result when the file is missing or a read
        ' fails part way.
        Dim Felder() As String = {"", "", "", "", "", "", ""}
        Dim NrDat As Integer
        ' Opt is the module-wide array, so loading a sender replaces the values of the previously
        ' loaded sender.
        For i As Integer = 0 To Opt.Length - 1
            Opt(i) = ""
        Next
        If File.Exists(BenutzerDatei(Nr)) Then
            Try
                ' Input reads the comma-separated, quoted values that WriteLine in SaveBenutzer
                ' wrote: first the seven fields, then one value per Opt entry in the same order.
                NrDat = FreeFile()
                FileOpen(NrDat, BenutzerDatei(Nr), OpenMode.Input)
                For i As Integer = 0 To Felder.Length - 1
                    Input(NrDat, Felder(i))
                Next
                For i As Integer = 0 To Opt.Length - 1
                    Input(NrDat, Opt(i))
                Next
                FileClose(NrDat)
            Catch ex As Exception
                ' The file number is closed in the error case too. Fields already read keep their
                ' values, and the rest stay "".
                FileClose(NrDat)
                MessageBox.Show("Fehler beim Lesen des Absenders " & Nr & vbCrLf & ex.Message)
            End Try
        End If
        txtAbsVorname.Text = Felder(0)
        txtAbsNachname.Text = Felder(1)
        txtAbsStrasse.Text = Felder(2)
        txtAbsPLZ.Text = Felder(3)
        txtAbsOrt.Text = Felder(4)
        txtAbsTelefon.Text = Felder(5)
        txtAbsMobil.Text = Felder(6)
        AsenderFenster()

        ' Defaults apply only to empty entries. "Arial;14;1" gives a 14-point bold letterhead, and
        ' "Arial;11;0" a regular 11-point body.
        If Opt(51) = "" Then Opt(51) = "1"
        If Opt(52) = "" Then Opt(52) = "Arial;14;1"
        If Opt(53) = "" Then Opt(53) = "Arial;11;0"
        AbstandAnzeigen()

        PictureBox1.Image = Nothing
        ' The logo is loaded only if its file still exists. Otherwise the logo menu item and check
        ' box are disabled and cleared.
        If Opt(58) <> "" And File.Exists(Opt(58)) Then
            ' The stored path uses "\"; converting it to "/" lets the file load under Unix.
            PictureBox1.Image = Image.FromFile(Opt(58).Replace("\", "/"))
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            PictureBox1.SetBounds(10, 10, grpBoxLogo.Width - 20, grpBoxLogo.Height - 20)
        End If
        mnuLogoAnz.Enabled = PictureBox1.Image IsNot Nothing
        mnuLogoAnz.Checked = mnuLogoAnz.Enabled
        chkLogo.Enabled = mnuLogoAnz.Enabled
        chkLogo.Checked = mnuLogoAnz.Enabled
    End Sub

    Private Sub SaveBenutzer(ByVal Nr As String)
        Dim NrDat As Integer
        Try
            NrDat = FreeFile()
            FileOpen(NrDat, BenutzerDatei(Nr), OpenMode.Output)
            ' The seven sender fields share one line. Each Opt entry then gets its own line, and
            ' appending "" writes a Nothing entry as "".
            WriteLine(NrDat, txtAbsVorname.Text, txtAbsNachname.Text, txtAbsStrasse.Text, txtAbsPLZ.Text, txtAbsOrt.Text, txtAbsTelefon.Text, txtAbsMobil.Text)
            For i As Integer = 0 To Opt.Length - 1
                WriteLine(NrDat, Opt(i) & "")
            Next
            FileClose(NrDat)
        Catch ex As Exception
            FileClose(NrDat)
            MessageBox.Show("Fehler beim Speichern des Absenders " & Nr & vbCrLf & ex.Message)
        End Try
    End Sub

    ' Hakt den Zeilenabstand aus Opt(51) an; die Menüpunkte tragen ihn im Tag.
    Private Sub AbstandAnzeigen()
        For Each Punkt As ToolStripMenuItem In {mnuAbstand1, mnuAbstand15, mnuAbstand2, mnuAbstand25, mnuAbstand3}
            ' Each menu item holds its spacing value in Tag. The comparison is by text, so Opt(51)
            ' must match a Tag exactly, e.g. "2".
            Punkt.Checked = (Punkt.Tag = Opt(51))
        Next
    End Sub

    ' Schrift in Opt(): "Name;Größe;Stil" (Größe mit Punkt, Stil als Zahl von FontStyle).
    Private Function OptSchrift(ByVal Nr As Integer) As Font
        Dim Teile() As String = Split(Opt(Nr), ";")
        ' Val reads the size with a decimal point regardless of the system locale. The style
        ' number is cast to FontStyle, so "Arial;14;1" becomes Arial 14 pt Bold.
        Return New Font(Teile(0), CSng(Val(Teile(1))), CType(CInt(Teile(2)), FontStyle))
    End Function

    Private Function OptText(ByVal Schrift As Font) As String
        ' Str writes a decimal point and a leading space for positive numbers. Trim removes the
        ' space, so the text can be read back by OptSchrift.
        Return Schrift.Name & ";" & Trim(Str(Schrift.SizeInPoints)) & ";" & CInt(Schrift.Style)
    End Function
#End Region

#Region "Brief"
    ''' <summary>
    ''' Gibt den Briefkopf als RTF an die Textverarbeitung, wo der Brief geschrieben, gedruckt und
    ''' gespeichert wird.
    ''' </summary>
    Private Sub mnuBriefSchreiben_Click(sender As Object, e As EventArgs) Handles mnuBriefSchreiben.Click
        ' The letterhead is built before the text window opens. RunOnlyTxt = False is set before
        ' the window is shown.
        frmTextverarbeitung.Brief = BriefRtf()
        RunOnlyTxt = False
        frmTextverarbeitung.ShowDialog()
    End Sub

    ''' <summary>
    ''' Logo (rechts), Briefkopf in seiner Schrift und seinem Zeilenabstand, Absenderzeile, Anschrift,
    ''' Datum nach PosTAB (rechtsbündig oder am Tabulator bei 10 cm), Zeichen, Betreff, Anrede, Platz
    ''' für den Text, Grußformel, Absender und Anlage.
    ''' </summary>
    Private Function BriefRtf() As String
        Dim KopfSchrift As Font = OptSchrift(52)
        Dim TextSchrift As Font = OptSchrift(53)
        ' The font table holds the letterhead font as f0 and the body font as f1. RtfSchrift
        ' refers to them by these numbers.
        Dim sb As New StringBuilder("{\rtf1\ansi\deff1{\fonttbl{\f0 " & KopfSchrift.Name & ";}{\f1 " & TextSchrift.Name & ";}}" & vbCrLf)

        If chkLogo.Checked And PictureBox1.Image IsNot Nothing Then
            Dim Bild As Image = PictureBox1.Image
            Using ms As New MemoryStream
                Bild.Save(ms, Imaging.ImageFormat.Png)
                sb.Append("\pard\qr{\pict\pngblip\picw" & Bild.Width & "\pich" & Bild.Height)
                ' 1134 twips are 2 cm. The logo is shown 2 cm high, and its width keeps the aspect
                ' ratio: a 300 × 150 pixel image becomes 2268 twips wide.
                sb.Append("\picwgoal" & CInt(1134 * Bild.Width / Bild.Height) & "\pichgoal1134 ")
                ' The PNG bytes are written as continuous hexadecimal text, which is the form
                ' \pngblip expects inside \pict.
                sb.Append(BitConverter.ToString(ms.ToArray()).Replace("-", "") & "}\par" & vbCrLf)
            End Using
        End If

        If mnuAbsAnz.Checked Then
            ' 240 twips are one 12-point line. Opt(51) = "2" gives \sl480, and with \slmult1 this
            ' is read as a multiple of single spacing.
            sb.Append("\pard\qr\sl" & CInt(240 * Val(Opt(51))) & "\slmult1" & RtfSchrift(0, KopfSchrift))
            Absatz(sb, Trim(txtAbsVorname.Text & " " & txtAbsNachname.Text))
            Absatz(sb, txtAbsStrasse.Text)
            Absatz(sb, Trim(txtAbsPLZ.Text & " " & txtAbsOrt.Text))
            If txtAbsTelefon.Text <> "" Then Absatz(sb, "Telefon: " & txtAbsTelefon.Text)
            If txtAbsMobil.Text <> "" Then Absatz(sb, "Mobil: " & txtAbsMobil.Text)
        End If

        ' \pard resets the right alignment and line spacing of the letterhead, and the body font
        ' f1 applies from here on.
        sb.Append("\pard" & RtfSchrift(1, TextSchrift))
        Absatz(sb, "")
        If mnuAbsFenster.Checked Then
            ' The return address for the window envelope is printed small (\fs16, i.e. 8 pt) and
            ' underlined.
            sb.Append("{\fs16\ul " & RtfText(txtAbsFenster.Text) & "}\par" & vbCrLf)
        End If
        If cboAnrede.Text <> "" Then Absatz(sb, cboAnrede.Text)
        Absatz(sb, Trim(Trim(cboTitel.Text & " " & txtVorname.Text) & " " & txtNachname.Text))
        If txtZuHd.Text <> "" Or txtNameZhd.Text <> "" Then Absatz(sb, "z. Hd. " & Trim(txtZuHd.Text & " " & txtNameZhd.Text))
        Absatz(sb, txtStrasse.Text)
        ' A country code becomes a prefix with a hyphen, e.g. "D-" before the postcode. Without
        ' one, the line starts with the postcode.
        Absatz(sb, Trim(IIf(txtLKZ.Text <> "", txtLKZ.Text & "-", "") & txtPlZ.Text & " " & txtOrt.Text))
        If txtLand.Text <> "" Then Absatz(sb, txtLand.Text)
        Absatz(sb, "")
        Absatz(sb, "")

        If PosTAB = "MitteRechts" Then
            ' 5670 twips are 10 cm. The date line starts at this tab stop; otherwise it is aligned
            ' right.
            sb.Append("\pard\tx5670\tab ")
        Else
            sb.Append("\pard\qr ")
        End If
        Absatz(sb, txtAbsOrt.Text & ", den " & Format(Now, "dd.MM.yyyy"))
        sb.Append("\pard ")
        Absatz(sb, "")
        If txtIhrZ.Text <> "" Then Absatz(sb, "Ihr Zeichen: " & txtIhrZ.Text)
        If txtUnsZ.Text <> "" Then Absatz(sb, "Unser Zeichen: " & txtUnsZ.Text)
        If chkMitglnr.Checked And txtMtglnr.Text <> "" Then Absatz(sb, "Mitglieds-Nr.: " & txtMtglnr.Text)
        If txtBetreff.Text <> "" Then sb.Append("{\b " & RtfText(txtBetreff.Text) & "}\par" & vbCrLf)
        Absatz(sb, "")

        Dim Anrede As String = cboBriefanrede.Text
        ' A salutation that does not already end with a comma gets the title and surname plus a
        ' comma. One that already ends with a comma is used unchanged.
        If Anrede <> "" And Not Anrede.EndsWith(",") Then Anrede = Anrede & " " & Trim(cboTitel.Text & " " & txtNachname.Text) & ","
        Absatz(sb, Anrede)
        Absatz(sb, "")
        Absatz(sb, "")
        Absatz(sb, "")
        Absatz(sb, cboGrußformel.Text)
        Absatz(sb, "")
        Absatz(sb, "")
        Absatz(sb, Trim(txtAbsVorname.Text & " " & txtAbsNachname.Text))
        If txtAnlage.Text <> "" Then
            Absatz(sb, "")
            Absatz(sb, "Anlage: " & txtAnlage.Text)
        End If
        ' The closing brace ends the group opened with {\rtf1. Without it the document would not
        ' be complete RTF.
        sb.Append("}")
        Return sb.ToString()
    End Function

    Private Sub Absatz(ByVal sb As StringBuilder, ByVal Zeile As String)
        ' Every line goes through RtfText, so braces and backslashes in user input cannot break
        ' the RTF structure.
        sb.Append(RtfText(Zeile) & "\par" & vbCrLf)
    End Sub

    ' Schrift f<Nr> mit Größe (halbe Punkte), fett und kursiv.
    Private Function RtfSchrift(ByVal Nr As Integer, ByVal Schrift As Font) As String
        ' RTF counts font size in half points, so an 11-point font gives \fs22.
        Return "\plain\f" & Nr & "\fs" & CInt(Schrift.SizeInPoints * 2) & IIf(Schrift.Bold, "\b", "") & IIf(Schrift.Italic, "\i", "") & " "
    End Function

    ' Maskiert \ { } und schreibt Zeichen über 127 als \uN?.
    Private Function RtfText(ByVal s As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In s
            Dim n As Integer = AscW(c)
            If c = "\" Or c = "{" Or c = "}" Then
                sb.Append("\" & c)
            ElseIf n > 127 Then
                sb.Append("\u" & IIf(n > 32767, n - 65536, n) & "?")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function
#End Region

End Class
