Imports System.IO
Imports C1.Win.C1FlexGrid

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

#Region "Datenbank speichern"

    ''' <summary>
    ''' Writes List1 to datBank in the format the loads read: tab-separated UTF-16 text, one line
    ''' per record, without the header row.
    ''' </summary>
    Friend Sub Savelist1()
        Try
            List1.SaveGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        Catch ex As Exception
            MessageBox.Show("Fehler beim Speichern der Datenbank " & datBank & vbCrLf & ex.Message, "Speichern", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The reverse of FelderLadenAdr: the fields of the form go into the current row. GarRest is
    ''' computed on every load and is not stored.
    ''' </summary>
    Friend Sub FelderSpeichern()
        Dim zeile As Integer = List1.Row
        If zeile <= 0 Then Exit Sub
        With List1
            .SetData(zeile, Beschreibung, txtBeschreibung.Text)
            .SetData(zeile, Kategorie, txtKategorie.Text)
            .SetData(zeile, Raum, txtRaum.Text)
            .SetData(zeile, Hersteller, txtHersteller.Text)
            .SetData(zeile, Einkaufsort, txtEinkaufsort.Text)
            .SetData(zeile, Kaufdatum, txtKaufdatum.Text)
            .SetData(zeile, ModellTyp, txtModTyp.Text)
            .SetData(zeile, ModellNr, txtModNr.Text)
            .SetData(zeile, SerienNr, txtSerienNr.Text)
            .SetData(zeile, InventarNr, txtInventarNr.Text)
            .SetData(zeile, Internet, txtInternet.Text)
            .SetData(zeile, ServiceEmail, txtEmail.Text)
            .SetData(zeile, FreiX, txtFrei.Text)
            .SetData(zeile, ServiceTel, txtServiceTel.Text)
            .SetData(zeile, Stueck, txtStck.Text)
            .SetData(zeile, PreisJeStck, txtPreisJeStck.Text)
            .SetData(zeile, EinkPreis, txtEinkPreis.Text)
            .SetData(zeile, Schaetzwert, txtSchWert.Text)
            .SetData(zeile, Differenz, txtDiff.Text)
            .SetData(zeile, SumGes, lblSumGes.Text)
            .SetData(zeile, SumSchaetzw, lblSumSchWert.Text)
            .SetData(zeile, GarAnfang, txtGarAnfang.Text)
            .SetData(zeile, GarDauer, txtGarDauer.Text)
            .SetData(zeile, GarEnde, txtGarEnde.Text)
            ' The loads add a line break after every line of the notes, so it is taken off again.
            .SetData(zeile, Anmerkung, txtAnm.Text.TrimEnd(ControlChars.Cr, ControlChars.Lf))
            .SetData(zeile, Kennung, txtKennung.Text)
        End With
    End Sub

#End Region

#Region "Labels und Optionen speichern"

    ''' <summary>
    ''' Writes Label\Label-&lt;db&gt;.dat with 28 values, value n being the caption of column n, as
    ''' Ladelabels reads them. Columns without a label of their own get an empty value.
    ''' </summary>
    Friend Sub SaveLabels()
        Dim fnr As Integer
        Dim lab(28) As String
        Dim i As Integer
        Dim dbn As String = Path.GetFileNameWithoutExtension(datBank)
        Dim datei As String

        If Not PfadADR.EndsWith("\") Then PfadADR = PfadADR & "\"
        datei = PfadADR & "Label\"
        If Not My.Computer.FileSystem.DirectoryExists(datei) Then
            My.Computer.FileSystem.CreateDirectory(datei)
        End If
        datei = datei & "Label-" & dbn & ".dat"

        For i = 1 To 28
            lab(i) = ""
        Next
        lab(Beschreibung) = lblBeschreibung.Text
        lab(Kategorie) = lblKategorie.Text
        lab(Raum) = lblRaum.Text
        lab(Hersteller) = lblHersteller.Text
        lab(Einkaufsort) = lblEinkOrt.Text
        lab(Kaufdatum) = lblKaufdatum.Text
        lab(ModellTyp) = lblModellTyp.Text
        lab(ModellNr) = lblModellNr.Text
        lab(SerienNr) = lblSerienNr.Text
        lab(InventarNr) = lblInventarNr.Text
        lab(Internet) = lblInternet.Text
        lab(ServiceEmail) = lblServiceEmail.Text
        lab(FreiX) = lblFreiX.Text
        lab(ServiceTel) = lblServiceTel.Text
        lab(Stueck) = lblStck.Text
        lab(PreisJeStck) = lblPreisJeStck.Text
        lab(EinkPreis) = lblEinkPreis.Text
        lab(SumGes) = lblSumGesamt.Text
        lab(GarAnfang) = lblGarAnfang.Text
        lab(GarDauer) = lblGarDauer.Text
        lab(GarRest) = lblGarRest.Text
        lab(GarEnde) = lblGarEnde.Text
        lab(Anmerkung) = lblAnmerkung.Text

        fnr = FreeFile()
        Try
            FileOpen(fnr, datei, OpenMode.Output)
            For i = 1 To 28
                WriteLine(fnr, lab(i))
            Next
            FileClose(fnr)
        Catch ex As Exception
            FileClose(fnr)
            MessageBox.Show("Fehler beim schreiben in Label.dat")
        End Try
    End Sub

    Private Function OptionenOrdner() As String
        Dim ordner As String = PfadADR
        If Not ordner.EndsWith("\") Then ordner = ordner & "\"
        Return ordner & "Optionen\"
    End Function

    ''' <summary>
    ''' Reads window place and size and the program options from Optionen\Optionen.dat. Without the
    ''' file every option keeps the value it has.
    ''' </summary>
    Friend Sub LadeOptionen()
        Dim datei As String = OptionenOrdner() & "Optionen.dat"
        Dim fnr As Integer

        If Not My.Computer.FileSystem.FileExists(datei) Then Exit Sub
        fnr = FreeFile()
        Try
            FileOpen(fnr, datei, OpenMode.Input)
            ' Same order as the WriteLine in SaveOptionen.
            Input(fnr, frmW)
            Input(fnr, frmH)
            Input(fnr, frmT)
            Input(fnr, frmL)
            Input(fnr, frmState)
            Input(fnr, sichern)
            Input(fnr, GarTage)
            Input(fnr, TabColor)
            Input(fnr, fManuell)
            Input(fnr, fontSi)
            Input(fnr, fName)
            Input(fnr, NoSplash)
            FileClose(fnr)
        Catch ex As Exception
            FileClose(fnr)
            MessageBox.Show("Fehler beim lesen in Optionen.dat")
        End Try
    End Sub

    Friend Sub SaveOptionen()
        Dim datei As String = OptionenOrdner()
        Dim fnr As Integer

        If Not My.Computer.FileSystem.DirectoryExists(datei) Then My.Computer.FileSystem.CreateDirectory(datei)
        datei = datei & "Optionen.dat"
        fnr = FreeFile()
        Try
            FileOpen(fnr, datei, OpenMode.Output)
            WriteLine(fnr, frmW, frmH, frmT, frmL, frmState, sichern, GarTage, TabColor, fManuell, fontSi, fName, NoSplash)
            FileClose(fnr)
        Catch ex As Exception
            FileClose(fnr)
            MessageBox.Show("Fehler beim schreiben in Optionen.dat")
        End Try
    End Sub

#End Region

#Region "Zusatzfelder"

    ''' <summary>
    ''' Shows or hides the extra fields (rows Schätzwert, Summe and Differenz of the detail panel)
    ''' and the controls of the MwSt and currency modes. The currency boxes always get optWaehrung,
    ''' because SaveEinstZusatzfelder stores what txtWaehrung shows.
    ''' </summary>
    Private Sub ZusatzfelderEinstellen(ByVal zeigen As Boolean, ByVal mitMwSt As Boolean, ByVal mitWaehrung As Boolean)
        lblSchaetzwert.Visible = zeigen
        txtSchWert.Visible = zeigen
        lblSumSchaetzw.Visible = zeigen
        lblSumSchWert.Visible = zeigen
        ' A difference between two currencies means nothing, so it is hidden in currency mode.
        lblDifferenz.Visible = zeigen And Not mitWaehrung
        txtDiff.Visible = zeigen And Not mitWaehrung
        btnHilfeSchW.Visible = zeigen

        btnNettoMwSt.Visible = mitMwSt
        txtMwSt.Visible = mitMwSt
        mnuNettoMwSt.Enabled = mitMwSt

        btnUmrechnen.Visible = mitWaehrung
        btnUmrechnen.Enabled = mitWaehrung
        btnUmrFakAnp.Visible = mitWaehrung
        txtWaehrung.Visible = mitWaehrung
        txtWaehrung2.Visible = mitWaehrung
        mnuEinkpreisToWaehrung2.Enabled = mitWaehrung
        mnuUmrechnenWaehrung2.Enabled = mitWaehrung
        mnuUmrechFak2.Enabled = mitWaehrung
        mnuAlleSchtzwReset2.Enabled = zeigen And Not mitMwSt And Not mitWaehrung

        txtWaehrung.Text = optWaehrung
        txtWaehrung2.Text = optWaehrung
    End Sub

    Friend Sub MenueSchaetzwert()
        ZusatzfelderEinstellen(True, False, False)
        lblSchaetzwert.Text = "Schätzwert"
        lblSumSchaetzw.Text = "Sum. Schätzwert"
        lblDifferenz.Text = "Differenz"
        mnuSchaetzwert2.Checked = True
        mnuNettoMwst2.Checked = False
        mnuZweiteWaehrung2.Checked = False
    End Sub

    ''' <summary>
    ''' Column Schaetzwert then holds the net price and column Differenz the VAT amount
    ''' (btnNettoMwSt_Click).
    ''' </summary>
    Friend Sub MenueNettoMwSt()
        ZusatzfelderEinstellen(True, True, False)
        lblSchaetzwert.Text = "Netto"
        lblSumSchaetzw.Text = "Sum. Netto"
        lblDifferenz.Text = "MwSt"
        mnuSchaetzwert2.Checked = False
        mnuNettoMwst2.Checked = True
        mnuZweiteWaehrung2.Checked = False
    End Sub

    ''' <summary>
    ''' Column Schaetzwert then holds the price in the second currency.
    ''' </summary>
    Friend Sub MenueZweiteWaehrung()
        ZusatzfelderEinstellen(True, False, True)
        lblSchaetzwert.Text = "2. Währung"
        lblSumSchaetzw.Text = "Sum. 2. Währung"
        mnuSchaetzwert2.Checked = False
        mnuNettoMwst2.Checked = False
        mnuZweiteWaehrung2.Checked = True
    End Sub

    Friend Sub MenueAlleschWertAus()
        ZusatzfelderEinstellen(False, False, False)
    End Sub

    ''' <summary>
    ''' The VAT rate is kept in Optionen\MwSt.dat; without the file it stays 19.
    ''' </summary>
    Friend Sub LadeMwst()
        Dim datei As String = OptionenOrdner() & "MwSt.dat"
        Dim fnr As Integer

        If My.Computer.FileSystem.FileExists(datei) Then
            fnr = FreeFile()
            Try
                FileOpen(fnr, datei, OpenMode.Input)
                Input(fnr, mwst)
                FileClose(fnr)
            Catch ex As Exception
                FileClose(fnr)
                MessageBox.Show("Fehler beim lesen in MwSt.dat")
            End Try
        End If
        txtMwSt.Text = mwst
    End Sub

    Private Sub SaveMwst()
        Dim datei As String = OptionenOrdner()
        Dim fnr As Integer

        If Not My.Computer.FileSystem.DirectoryExists(datei) Then My.Computer.FileSystem.CreateDirectory(datei)
        fnr = FreeFile()
        Try
            FileOpen(fnr, datei & "MwSt.dat", OpenMode.Output)
            WriteLine(fnr, mwst)
            FileClose(fnr)
        Catch ex As Exception
            FileClose(fnr)
            MessageBox.Show("Fehler beim schreiben in MwSt.dat")
        End Try
    End Sub

    ''' <summary>
    ''' Net price and VAT of the current record from its purchase price (gross) and the rate in
    ''' txtMwSt: net = gross / (1 + rate/100), VAT = gross - net. For example 119,00 at 19 gives
    ''' 100,00 and 19,00.
    ''' </summary>
    Friend Sub btnNettoMwSt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNettoMwSt.Click
        Dim netto As Double
        If List1.Row <= 0 Then Exit Sub
        If IsNumeric(txtMwSt.Text) Then mwst = CInt(txtMwSt.Text)
        If IsNumeric(txtEinkPreis.Text) = False Then txtEinkPreis.Text = "0"

        netto = CDbl(txtEinkPreis.Text) / (1 + mwst / 100)
        txtSchWert.Text = Format(netto, "Standard")
        txtDiff.Text = Format(CDbl(txtEinkPreis.Text) - netto, "Standard")
        List1.SetData(List1.Row, Schaetzwert, txtSchWert.Text)
        List1.SetData(List1.Row, Differenz, txtDiff.Text)
        SummenErmitteln()
    End Sub

#End Region

#Region "Listen und Filter"

    ''' <summary>
    ''' Fills the filter boxes cboKategorie and cboRaum with the values found in the list, sorted.
    ''' Item 0 is "Alle anzeigen"; the boxes are not kept sorted so that it stays first.
    ''' </summary>
    Friend Sub cboGruppen_Read()
        Dim kategorien As New List(Of String)
        Dim raeume As New List(Of String)
        Dim wert As String

        For zeile As Integer = 1 To List1.Rows.Count - 1
            wert = List1.GetData(zeile, Kategorie) & ""
            If wert <> "" And Not kategorien.Contains(wert) Then kategorien.Add(wert)
            wert = List1.GetData(zeile, Raum) & ""
            If wert <> "" And Not raeume.Contains(wert) Then raeume.Add(wert)
        Next
        kategorien.Sort()
        raeume.Sort()

        cboKategorie.Sorted = False
        cboKategorie.Items.Clear()
        cboKategorie.Items.Add("Alle anzeigen")
        cboKategorie.Items.AddRange(kategorien.ToArray())

        cboRaum.Sorted = False
        cboRaum.Items.Clear()
        cboRaum.Items.Add("Alle anzeigen")
        cboRaum.Items.AddRange(raeume.ToArray())
    End Sub

    ''' <summary>
    ''' The years of all purchase dates, for the year filter.
    ''' </summary>
    Friend Sub ListeJahr()
        Dim jahr As String
        cboYear.Items.Clear()
        For zeile As Integer = 1 To List1.Rows.Count - 1
            If IsDate(List1.GetData(zeile, Kaufdatum)) Then
                jahr = CDate(List1.GetData(zeile, Kaufdatum)).Year.ToString
                If Not cboYear.Items.Contains(jahr) Then cboYear.Items.Add(jahr)
            End If
        Next
        cboYear.Enabled = cboYear.Items.Count > 0
    End Sub

    ''' <summary>
    ''' Shows every row again and takes off the stripes of AlternateStyleList. The alternate colour
    ''' comes back from TabColor, as the load sets it (LightYellow when no colour was chosen).
    ''' </summary>
    Friend Sub AlleAnzeigen()
        List1.Redraw = False
        For zeile As Integer = 1 To List1.Rows.Count - 1
            List1.Rows(zeile).Visible = True
            List1.Rows(zeile).Style = Nothing
        Next
        Select Case TabColor
            Case "Lavender"
                List1.Styles.Alternate.BackColor = Color.LightSteelBlue
            Case "Cyan"
                List1.Styles.Alternate.BackColor = Color.LightCyan
            Case "Withe"
                List1.Styles.Alternate.BackColor = Color.White
            Case "GolRed"
                List1.Styles.Alternate.BackColor = Color.PaleGoldenrod
            Case "Grau"
                List1.Styles.Alternate.BackColor = Color.Gainsboro
            Case Else
                List1.Styles.Alternate.BackColor = Color.LightYellow
        End Select
        List1.Redraw = True

        btnAlle.Enabled = False
        btnAlle.BackColor = SystemColors.Control
        btnAlle.UseVisualStyleBackColor = True
        mnuListShowAlle.Enabled = False
        TabControl1.SelectTab(26)
    End Sub

    ''' <summary>
    ''' The grid's Alternate style counts hidden rows too, so after a filter every second visible
    ''' row gets a row style in the alternate colour and the others one in the normal colour.
    ''' </summary>
    Friend Sub AlternateStyleList()
        Dim streifen As CellStyle = List1.Styles.Add("alt")
        Dim ohne As CellStyle = List1.Styles.Add("ohneAlt")
        Dim gerade As Boolean = False

        streifen.BackColor = List1.Styles.Alternate.BackColor
        ohne.BackColor = List1.Styles.Normal.BackColor
        List1.Redraw = False
        For zeile As Integer = 1 To List1.Rows.Count - 1
            If List1.Rows(zeile).Visible Then
                If gerade Then
                    List1.Rows(zeile).Style = streifen
                Else
                    List1.Rows(zeile).Style = ohne
                End If
                gerade = Not gerade
            End If
        Next
        List1.Redraw = True
    End Sub

    ''' <summary>
    ''' Thumbnails of the photos in column Foto, at most 80 pixels wide or high. Each picture file
    ''' is read into a small copy and closed again, so it stays free for rotating or deleting.
    ''' </summary>
    Friend Sub ResizePicture()
        Dim datei As String
        Dim faktor As Double
        Dim breite, hoehe As Integer

        Me.Cursor = Cursors.WaitCursor
        Try
            With List1
                .Cols(Foto).WidthDisplay = 80
                .Cols(Foto).ImageAlign = ImageAlignEnum.CenterCenter
                .Redraw = False
                For zeile As Integer = 1 To .Rows.Count - 1
                    datei = .GetData(zeile, PfadFoto) & ""
                    If datei <> "" AndAlso File.Exists(PfadFotos & datei) Then
                        Using bild As Image = Image.FromFile((PfadFotos & datei).Replace("\", "/"))
                            faktor = 80 / Math.Max(bild.Width, bild.Height)
                            breite = Math.Max(1, CInt(bild.Width * faktor))
                            hoehe = Math.Max(1, CInt(bild.Height * faktor))
                            .SetCellImage(zeile, Foto, New Bitmap(bild, breite, hoehe))
                        End Using
                        .Rows(zeile).HeightDisplay = Math.Max(hoehe, .Rows(0).HeightDisplay)
                    Else
                        .SetCellImage(zeile, Foto, Nothing)
                        .Rows(zeile).HeightDisplay = .Rows(0).HeightDisplay
                    End If
                Next
                .Redraw = True
            End With
        Catch ex As Exception
            List1.Redraw = True
            MessageBox.Show("Fehler beim Erstellen der Images!" & vbNewLine & ex.Message, "Fotos anzeigen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Datensatz neu, kopieren, löschen"

    ''' <summary>
    ''' A new record of an "ivw" or "dat" inventory: the same dialog, demo limit, Kennung and saving
    ''' as NewDVW. Afterwards the row is loaded again, so the extra fields show their values.
    ''' </summary>
    Friend Sub NewAddress()
        NewDVW()
        FelderLadenAdr()
    End Sub

    ''' <summary>
    ''' Puts the next inventory number (highest number in the list + 1) into txtInventarNr for the
    ''' new record. ResetTextBox leaves this box alone, because it runs after this. The edit flag is
    ''' dropped first, so the number is not written into the record shown until now.
    ''' </summary>
    Friend Sub ErmittleInvNr()
        Dim hoechste As Long = 0
        feldEd = False
        For zeile As Integer = 1 To List1.Rows.Count - 1
            If IsNumeric(List1.GetData(zeile, InventarNr)) Then
                If CLng(List1.GetData(zeile, InventarNr)) > hoechste Then hoechste = CLng(List1.GetData(zeile, InventarNr))
            End If
        Next
        txtInventarNr.Text = hoechste + 1
    End Sub

    ''' <summary>
    ''' Empties the record's text boxes (all named txt...). The captions (lbl...), the sums, the
    ''' search boxes, the VAT rate, the currency names and the inventory number ErmittleInvNr has
    ''' just set stay as they are.
    ''' </summary>
    Friend Sub ResetTextBox(ByVal ctl As Control, ByVal rekursiv As Boolean)
        For Each feld As Control In ctl.Controls
            If TypeOf feld Is TextBox AndAlso feld.Name.StartsWith("txt") Then
                Select Case feld.Name
                    Case "txtSuche", "txtFind", "txtMwSt", "txtWaehrung", "txtWaehrung2", "txtInventarNr"
                    Case Else
                        feld.Text = ""
                End Select
            End If
            If rekursiv AndAlso feld.HasChildren Then ResetTextBox(feld, True)
        Next
    End Sub

    ' The Kennung is the time joined without separators, as NewDVW builds it.
    Private Function NeueKennung() As String
        Return String.Concat(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second, Now.Millisecond)
    End Function

    ''' <summary>
    ''' Copies the current record (columns Beschreibung to Anmerkung) into a new one without
    ''' picture and documents. The demo limit of NewDVW applies.
    ''' </summary>
    Friend Sub mnuDatCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDatCopy.Click
        Dim alt As Integer = List1.Row
        Dim neu As Integer
        Dim cmdT As String

        If alt <= 0 Then Exit Sub
        If List1.Rows.Count > 5 Then
            DemoGrenzeMelden()
            Exit Sub
        End If

        NoRowColChange = True
        List1.Rows.Count = List1.Rows.Count + 1
        neu = List1.Rows.Count - 1
        For spalte As Integer = Beschreibung To Anmerkung
            List1.SetData(neu, spalte, List1.GetData(alt, spalte))
        Next
        List1.SetData(neu, PfadDok1, "")
        List1.SetData(neu, PfadDok2, "")
        List1.SetData(neu, PfadFoto, "")
        cmdT = NeueKennung()
        List1.SetData(neu, Kennung, cmdT)
        List1.SetData(neu, Nr, List1.Rows.Count - 1)

        ' After sorting the copy is found again by its Kennung.
        List1.Sort(SortFlags.Ascending, Beschreibung)
        neu = List1.FindRow(cmdT, 1, Kennung, True, True, False)
        List1.TopRow = neu
        List1.Row = neu
        List1.RowSel = neu
        NoRowColChange = False

        FelderLaden()
        SummenErmitteln()
        Savelist1()
    End Sub

    ''' <summary>
    ''' Deletes the current record after a question and saves the list. Its picture and document
    ''' files stay in their folders.
    ''' </summary>
    Friend Sub Loeschen()
        Dim zeile As Integer = List1.Row
        If zeile <= 0 Then Exit Sub
        If MessageBox.Show("Soll der Datensatz  [" & List1.GetData(zeile, Beschreibung) & "]  gelöscht werden?", "Datensatz löschen", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

        NoRowColChange = True
        List1.RemoveItem(zeile)
        ' The next visible record below is shown, else the one above; when a filter leaves none
        ' visible, all records are shown again.
        Do While zeile < List1.Rows.Count AndAlso Not List1.Rows(zeile).Visible
            zeile += 1
        Loop
        If zeile > List1.Rows.Count - 1 Then zeile = List1.Rows.Count - 1
        Do While zeile > 0 AndAlso Not List1.Rows(zeile).Visible
            zeile -= 1
        Loop
        If zeile = 0 And List1.Rows.Count > 1 Then
            AlleAnzeigen()
            zeile = 1
        End If
        List1.Row = zeile
        List1.RowSel = zeile
        NoRowColChange = False

        If zeile > 0 Then
            FelderLaden()
        Else
            ResetTextBox(Me, True)
            Image1.Image = Nothing
        End If
        SummenErmitteln()
        stbAnzDs.Text = "       Anzahl Datensätze: " & List1.Rows.Count - 1
        Savelist1()
    End Sub

    ' Loads the current row into the fields, for the kind of inventory that is open.
    Private Sub FelderLaden()
        If db = "dvw" Then
            FelderLadenDVW()
        Else
            FelderLadenAdr()
        End If
    End Sub

#End Region

#Region "Garantie"

    ''' <summary>
    ''' Guarantee end = start + duration, in days or months as mnuTage says, written to the row.
    ''' </summary>
    Friend Sub GarEndeBerechnen()
        Dim ende As Date
        If Not IsDate(txtGarAnfang.Text) Or Not IsNumeric(txtGarDauer.Text) Then Exit Sub
        If mnuTage.Checked Then
            ende = DateAdd(DateInterval.Day, CDbl(txtGarDauer.Text), CDate(txtGarAnfang.Text))
        Else
            ende = DateAdd(DateInterval.Month, CDbl(txtGarDauer.Text), CDate(txtGarAnfang.Text))
        End If
        txtGarEnde.Text = FormatDateTime(ende, DateFormat.ShortDate)
        List1.SetData(List1.Row, GarEnde, txtGarEnde.Text)
    End Sub

#End Region

#Region "Größe, Schrift und Foto"

    ''' <summary>
    ''' Handles Me.Resize and is also called with Nothing on the first activation. Unless the font
    ''' size is set by hand, the text fields follow the window size: factor 1 is a window of
    ''' AlteBreite x AlteHoehe.
    ''' </summary>
    Private Sub frmHausrat_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        If noResize Then Exit Sub
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        If fManuell = False Then
            SizeFaktor = Math.Min(Me.Width / AlteBreite, Me.Height / AlteHoehe)
            FontTextfelderAnp(Me, False)
        End If
        FotoResize()
    End Sub

    ''' <summary>
    ''' Font of all text boxes below ctl: by hand fName in size fontSi, otherwise the size follows
    ''' SizeFaktor (8,25 points at factor 1). The style (bold) of each box is kept.
    ''' </summary>
    Friend Sub FontTextfelderAnp(ByVal ctl As Control, ByVal manuell As Boolean)
        For Each feld As Control In ctl.Controls
            If TypeOf feld Is TextBox Then
                If manuell Then
                    feld.Font = New Font(fName, fontSi, feld.Font.Style)
                Else
                    feld.Font = New Font(feld.Font.FontFamily, 8.25! * SizeFaktor, feld.Font.Style)
                End If
            End If
            If feld.HasChildren Then FontTextfelderAnp(feld, manuell)
        Next
    End Sub

    ''' <summary>
    ''' Fits Image1 into PanelFoto with the picture's own proportions, centred. Without a picture
    ''' Image1 fills the panel.
    ''' </summary>
    Friend Sub FotoResize()
        Dim faktor As Double
        If Image1.Image Is Nothing Then
            Image1.SetBounds(0, 0, PanelFoto.Width, PanelFoto.Height)
            Exit Sub
        End If
        faktor = Math.Min(PanelFoto.Width / Image1.Image.Width, PanelFoto.Height / Image1.Image.Height)
        Image1.Width = CInt(Image1.Image.Width * faktor)
        Image1.Height = CInt(Image1.Image.Height * faktor)
        Image1.Left = (PanelFoto.Width - Image1.Width) \ 2
        Image1.Top = (PanelFoto.Height - Image1.Height) \ 2
    End Sub

#End Region

End Class
