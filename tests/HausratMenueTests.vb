Imports System.Reflection

' Menüpunkte, Symbole und Knöpfe des Hauptfensters: jeder über seinen Klick, das Ergebnis im Fenster
' oder in den geschriebenen Dateien.
Public Class HausratMenueTests

    ' Haus.ivw mit Lampe (Zeile 1) und Sofa (Zeile 2), je Einkaufspreis 10,00.
    Private Shared Function Starte() As frmHausrat
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"), NeueZeile("Lampe", "Licht", "Flur"))
        Return StarteHauptfenster("Haus.ivw")
    End Function

    ' Beantwortet das nächste modale Fenster vom Typ T: einstellen, dann den Knopf klicken (ohne Knopf: schließen).
    Private Shared Sub Antwort(Of T As Form)(einstellen As Action(Of T), Optional knopf As Func(Of T, Button) = Nothing)
        ' A form of another type is left to other responders.
        Antworten(Function(f)
                      Dim x = TryCast(f, T)
                      If x Is Nothing Then Return False
                      einstellen(x)
                      ' Without a button the answer is to close the form. The button is looked up
                      ' now but clicked later.
                      Dim tun As MethodInvoker = AddressOf x.Close
                      If knopf IsNot Nothing Then tun = AddressOf knopf(x).PerformClick
                      ' The action is posted, so the responder returns before the click or close
                      ' runs.
                      x.BeginInvoke(tun)
                      Return True
                  End Function)
    End Sub

    ' Beantwortet den nächsten Datei- oder Ordnerdialog mit pfad ("" = Abbrechen).
    Private Shared Sub DialogAntwort(pfad As String)
        Antworten(Function(f)
                      ' File and folder dialogs appear as a form whose type is named DialogForm.
                      ' Its private owner field holds the dialog object.
                      If f.GetType().Name <> "DialogForm" Then Return False
                      Dim dlg = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                      ' An empty path cancels, which is how the backup test checks that nothing
                      ' happens without a folder.
                      If pfad = "" Then
                          f.DialogResult = DialogResult.Cancel
                      ElseIf TypeOf dlg Is FolderBrowserDialog Then
                          CType(dlg, FolderBrowserDialog).SelectedPath = pfad
                          f.DialogResult = DialogResult.OK
                      Else
                          ' For file dialogs, the name box and the open/save button are private
                          ' fields of FileDialog. The path is typed into the box and the button is
                          ' clicked, so the dialog processes it as user input.
                          Dim feld = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg)
                          CType(feld("fileNameComboBox"), ComboBox).Text = pfad
                          f.BeginInvoke(New MethodInvoker(AddressOf CType(feld("openSaveButton"), Button).PerformClick))
                      End If
                      Return True
                  End Function)
    End Sub

    ' Beantwortet die nächste InputBox mit text.
    Private Shared Sub Eingabe(text As String)
        Antworten(Function(f)
                      ' Only a form of exactly type Form is answered, so every derived dialog
                      ' passes through. Its first TextBox takes the text.
                      If f.GetType() IsNot GetType(Form) Then Return False
                      f.Controls.OfType(Of TextBox)().First().Text = text
                      f.BeginInvoke(New MethodInvoker(AddressOf CType(f.AcceptButton, Button).PerformClick))
                      Return True
                  End Function)
    End Sub

    ' Faktor im Umrechnungsdialog: "1", dann ein getippter Punkt, dann nachkomma.
    Private Shared Sub Faktor(waehrung As String, nachkomma As String)
        Antwort(Of frmUrechnFaktor)(Sub(u)
                                        u.ComboBox1.Text = waehrung
                                        u.TextBox1.Text = "1"
                                        Dim taste As New KeyPressEventArgs("."c)
                                        ' The key press goes through the text box's own handling,
                                        ' which may change KeyChar. The text is then built from
                                        ' the resulting character. The later test expects the
                                        ' factor "1,5" from the input "5".
                                        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(u.TextBox1, {taste})
                                        u.TextBox1.Text = "1" & taste.KeyChar & nachkomma
                                    End Sub, Function(u) u.OK_Button)
    End Sub

    ''' <summary>
    ''' The Rows.Count of 3 covers the two records plus one more row, as the record loops here start
    ''' at row 1.
    ''' </summary>
    <Fact>
    Public Sub TabellenansichtZeigtDieDatensaetze()
        Dim haupt = Starte()
        Dim zeilen As Integer
        Antwort(Of frmTabelle)(Sub(t) zeilen = t.grdTabelle.Rows.Count)
        haupt._Toolbar1_Button10.PerformClick()
        Assert.Equal(3, zeilen)
        haupt.Hide()
    End Sub

    <Theory>
    <InlineData("tlbDiagramm", GetType(frmDiagramme))>
    <InlineData("tbaBrief", GetType(frmBrief))>
    <InlineData("mnuHsrInfo", GetType(frmInfo))>
    <InlineData("btnHilfeSchW", GetType(frmHilfeSchaetzwert))>
    <InlineData("mnuImport", GetType(frmImportOldVersion))>
    <InlineData("mnuImpCsv", GetType(frmImportKunden))>
    Public Sub OeffnetSeinFenster(steuerelement As String, typ As Type)
        Dim haupt = Starte()
        Dim gesehen As Form = Nothing
        Antworten(Function(f)
                      If f.GetType() IsNot typ Then Return False
                      gesehen = f
                      f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                      Return True
                  End Function)
        ' The control is found by name as a property. It may be a Button or a ToolStripItem, so
        ' PerformClick is called late-bound on Object.
        Dim ctl As Object = GetType(frmHausrat).GetProperty(steuerelement, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(haupt)
        ctl.PerformClick()
        Assert.NotNull(gesehen)
        haupt.Hide()
    End Sub

    ' Die Hilfe zu den Zusatz-Feldern öffnet so groß wie die anderen Hilfefenster.
    <Fact>
    Public Sub HilfeSchaetzwertSoGrossWieDieAnderenHilfen()
        Dim haupt = Starte()
        Dim groessen As New List(Of Size)
        ' There is one responder per click, so groessen holds the list help's size first and the
        ' estimate help's size second.
        For Each knopf As ToolStripItem In {haupt.mnuHilfeListe, haupt.mnuHilfeSchaetzWert}
            Antwort(Of frmHilfeBasis)(Sub(f) groessen.Add(f.Size))
            knopf.PerformClick()
        Next
        Assert.Equal(groessen(0), groessen(1))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub InfoVersicherungOeffnetDenVersicherungsreiter()
        Dim haupt = Starte()
        Dim reiter As TabPage = Nothing, vers As TabPage = Nothing
        Antwort(Of frmExtras)(Sub(x)
                                  ' The selected tab is read while the form is open. Assert.Same
                                  ' then compares the two tab references.
                                  reiter = x.TabControl1.SelectedTab : vers = x.TabVers
                              End Sub)
        haupt.mnuInfVers.PerformClick()
        Assert.Same(vers, reiter)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub RaumEditierenSchreibtZeileUndDatei()
        Dim haupt = Starte()
        Dim vorher As String = ""
        Antwort(Of frmEditListe)(Sub(x)
                                     ' The dialog opens with the selected record's room. "Flur"
                                     ' shows that Lampe is the current record.
                                     vorher = x.TextBox1.Text : x.TextBox1.Text = "Keller"
                                 End Sub, Function(x) x.OK_Button)
        haupt.btnRaum.PerformClick()
        Assert.Equal("Flur", vorher)
        Assert.Equal("Keller", haupt.txtRaum.Text)
        ' Reading the file back shows the new room was also saved, not only shown.
        Assert.Equal("Keller", LeseInventar("Haus.ivw").First(Function(z) z(Beschreibung) = "Lampe")(Raum))
        haupt.Hide()
    End Sub

    ' Zweite Währung: Faktor mit Punkt getippt, Einkaufspreise übernehmen, dann alle umrechnen.
    <Fact>
    Public Sub ZweiteWaehrungUebernehmenUndUmrechnen()
        Dim haupt = Starte()
        ' The factor becomes 1,5 in USD. With a purchase price of 10,00, taking it over gives
        ' 10,00 × 1,5 = 15,00.
        Faktor("USD", "5")
        haupt.mnuZweiteWaehrung2.PerformClick()
        Assert.Equal("1,5", optUmrFaktor)
        Assert.Equal("USD", haupt.txtWaehrung.Text)
        Assert.Contains("USD", File.ReadAllText(StammOrdner() & "/Optionen/Haus-EinstZusFelder.dat"))
        haupt.mnuEinkpreisToWaehrung2.PerformClick()
        Assert.Equal("15,00", haupt.txtSchWert.Text)
        ' The second factor, 1,2 in CHF, converts the existing values: 15,00 × 1,2 = 18,00 per
        ' record. The two records together give 36,00.
        Faktor("CHF", "2")
        haupt.mnuUmrechnenWaehrung2.PerformClick()
        Assert.Equal("18,00", haupt.List1.GetData(2, Schaetzwert))
        Assert.Equal("36,00", haupt.lblSumSchWert.Text)
        haupt.Hide()
    End Sub

    ' Ein Faktor mit Minus zwischen den Ziffern wird abgewiesen, der Dialog bleibt offen.
    <Fact>
    Public Sub FaktorMitMinusZwischenZiffern()
        Dim haupt = Starte()
        Antwort(Of frmUrechnFaktor)(Sub(u)
                                        u.ComboBox1.Text = "USD"
                                        u.TextBox1.Text = "1-2"
                                    End Sub, Function(u) u.OK_Button)
        ' The dialog stays open after the refused input. This second responder, with no button,
        ' closes it so the menu click can return.
        Antwort(Of frmUrechnFaktor)(Sub(u) Return)
        haupt.mnuZweiteWaehrung2.PerformClick()
        Assert.Equal("", optUmrFaktor)
        Assert.Contains(Meldungen, Function(m) m.Contains("Bitte nur Zahlen"))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub FarbeUndFotosInDerListe()
        Dim haupt = Starte()
        ' Each color button sets TabColor and the list's alternate row color. For GolRed that is
        ' PaleGoldenrod.
        haupt.tlbGolRed.PerformClick()
        Assert.Equal("GolRed", TabColor)
        Assert.Equal(Color.PaleGoldenrod, haupt.List1.Styles.Alternate.BackColor)
        haupt.mnuFotosTab.PerformClick()
        Assert.True(haupt.List1.Cols(Foto).Visible)
        ' The menu item's text flips to the hide action once the photos are shown.
        Assert.Equal("Fotos in Liste ausblenden", haupt.mnuFotosTab.Text)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub NeueDatenbankWirdGeoeffnet()
        Dim haupt = Starte()
        Antwort(Of frmAnlegen)(Sub(a) a.txtName.Text = "Keller", Function(a) a.btnAnlegen)
        ' The follow-up form is cancelled, so the new database stays empty. The list's single row
        ' holds no record.
        Antwort(Of frmNeu)(Sub(n) Return, Function(n) n.Cancel_Button)
        haupt.mnuNewDB.PerformClick()
        Assert.EndsWith("Keller.ivw", datBank)
        Assert.Equal(1, haupt.List1.Rows.Count)
        Assert.True(haupt.mnuOpen.Enabled)
        ' Haus.ivw still holds its two records after the switch.
        Assert.Equal(2, LeseInventar("Haus.ivw").Count)
        haupt.Hide()
    End Sub

    ' Schließen des Startfensters behält die offene Datei; die Wahl einer anderen lädt sie.
    <Fact>
    Public Sub DatenbankOeffnen()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        SchreibeInventar("Keller.dvw", NeueZeile("Regal", "Möbel", "Keller"), NeueZeile("Rad", "Sport", "Keller"))
        Dim haupt = StarteHauptfenster("Haus.ivw")
        ' This responder closes the start window without choosing a file. The open file stays
        ' loaded and DeAkt stays False.
        Antwort(Of frmSplash)(Sub(s) Return)
        haupt.mnuOpen.PerformClick()
        Assert.False(DeAkt)
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
        Antworten(Function(f)
                      If TypeOf f IsNot frmSplash Then Return False
                      CType(f, frmSplash).filFiles.SelectedItem = "Keller.dvw"
                      ' A file is selected and the private GoStart is invoked, which loads it as
                      ' the start window's start action would.
                      f.GetType().GetMethod("GoStart", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
                      Return True
                  End Function)
        haupt.mnuOpen.PerformClick()
        Assert.Equal("dvw", db)
        ' Three rows are the two records of Keller.dvw plus one. The category diagram item is
        ' hidden for this file type.
        Assert.Equal(3, haupt.List1.Rows.Count)
        Assert.Equal("Rad", haupt.txtBeschreibung.Text)
        Assert.True(haupt.Enabled)
        Assert.False(haupt.mnuDiagrKat.Visible)
        Assert.Equal(1, LeseInventar("Haus.ivw").Count)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub SicherungFragtErstNachDemOrdner()
        Dim haupt = Starte()
        ' The target folder is recreated empty each run, so the file found below comes from this
        ' backup.
        Dim ziel = Path.Combine(Path.GetTempPath(), "h4-sicherung")
        If Directory.Exists(ziel) Then Directory.Delete(ziel, True)
        Directory.CreateDirectory(ziel)
        DialogAntwort("")
        haupt.mnuSicherung.PerformClick()
        ' Cancelling the folder dialog leaves no Sicherung.txt.
        Assert.False(File.Exists(DatenOrdner() & "Sicherung.txt"))
        DialogAntwort(ziel)
        haupt.mnuSicherung.PerformClick()
        Assert.Single(Directory.GetFiles(ziel, "Haus.ivw", SearchOption.AllDirectories))
        haupt.Hide()
    End Sub

    ' Die Sicherung ersetzt die Daten; die Liste im Speicher wird nicht darüber gespeichert.
    <Fact>
    Public Sub SicherungWiederherstellen()
        Dim haupt = Starte()
        Dim sicherung = Path.Combine(Path.GetTempPath(), "h4-montag")
        If Directory.Exists(sicherung) Then Directory.Delete(sicherung, True)
        ' The backup folder holds Daten/Haus.ivw. The file is written in the data folder under
        ' another name and then moved there.
        Directory.CreateDirectory(Path.Combine(sicherung, "Daten"))
        SchreibeInventar("Truhe.tmp", NeueZeile("Truhe", "Möbel", "Flur"))
        File.Move(DatenOrdner() & "Truhe.tmp", Path.Combine(sicherung, "Daten", "Haus.ivw"))
        DialogAntwort(sicherung)
        haupt.mnuWiederherst.PerformClick()
        Assert.Equal("Truhe", haupt.txtBeschreibung.Text)
        ' Exactly one record remains: the restore replaced Haus.ivw, and the two records in memory
        ' were not saved over it.
        Assert.Single(LeseInventar("Haus.ivw"))
        Assert.Contains(Meldungen, Function(m) m.Contains("wiederhergestellt"))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub BildEinfuegenUndDrehen()
        Dim haupt = Starte()
        Dim bild = Path.Combine(Path.GetTempPath(), "h4-bild.png")
        ' The test image is 20 × 10, so after one 90-degree turn its width must be 10.
        Using bmp As New Bitmap(20, 10)
            bmp.Save(bild, Imaging.ImageFormat.Png)
        End Using
        DialogAntwort(bild)
        haupt.tlbFotoHolen.PerformClick()
        Dim name As String = haupt.List1.GetData(1, PfadFoto)
        ' The photo belongs to the selected record, Lampe in row 1, and its stored name starts
        ' with that description.
        Assert.StartsWith("Lampe_foto", name)
        Assert.True(haupt.mnuDrehen90.Enabled)
        haupt.mnuDrehen90.PerformClick()
        Using fs = File.OpenRead(PfadFotos & name), gedreht = Image.FromStream(fs)
            Assert.Equal(10, gedreht.Width)
        End Using
        Assert.Equal(name, LeseInventar("Haus.ivw").First(Function(z) z(Beschreibung) = "Lampe")(PfadFoto))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub DrehenOhneBildDatei()
        Leeren()
        Dim z = NeueZeile("Sofa", "Möbel", "Wohnzimmer")
        ' The record points to a photo file that is not there, so rotating must give a message
        ' instead of a result.
        z(PfadFoto) = "fehlt.jpg"
        SchreibeInventar("Haus.ivw", z)
        Dim haupt = StarteHauptfenster("Haus.ivw")
        haupt.tlbDrehen90.PerformClick()
        Assert.Contains(Meldungen, Function(m) m.Contains("kein Bild zum Drehen"))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub ExportCsvUndExcel()
        Dim haupt = Starte()
        Dim csv = Path.Combine(Path.GetTempPath(), "h4-export.csv"), xlsx = Path.ChangeExtension(csv, ".xlsx")
        DialogAntwort(csv)
        haupt.mnuCSV.PerformClick()
        Dim zeilen = File.ReadAllLines(csv)
        ' Three lines are the header plus the two records.
        Assert.Equal(3, zeilen.Length)
        Assert.Contains("Beschreibung,Kategorie,Raum", zeilen(0))
        Assert.Contains("Lampe,Licht,Flur", zeilen(1))
        DialogAntwort(xlsx)
        haupt.mnuExcel7.PerformClick()
        ' An .xlsx file is a ZIP container, so it starts with the bytes "PK".
        Assert.Equal("PK", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(xlsx), 0, 2))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub ListeDruckenNimmtDieSichtbarenDatensaetze()
        Dim haupt = Starte()
        ' Hiding Sofa leaves Lampe as the only visible record. The print grid then holds one row
        ' besides the record: description in column 0, room in column 1.
        haupt.List1.Rows(2).Visible = False
        Dim vorschau As Boolean
        Antwort(Of PrintPreviewDialog)(Sub(p) vorschau = True)
        haupt.mnuListeDrucken.PerformClick()
        Assert.True(vorschau)
        Assert.Equal(2, haupt.grdPrint.Rows.Count)
        Assert.Equal("Lampe", haupt.grdPrint.GetData(1, 0))
        Assert.Equal("Flur", haupt.grdPrint.GetData(1, 1))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub PasswortEinrichten()
        Dim haupt = Starte()
        ' There is one answer for each of the two input boxes the menu shows.
        Eingabe("geheim")
        Eingabe("geheim")
        haupt.mnuPsw.PerformClick()
        Assert.Equal("""geheim"",1", File.ReadAllText(DatenOrdner() & "hsrt.psw").Trim())
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub PasswortLeerGelassen()
        Dim haupt = Starte()
        ' A single empty answer is enough, since the menu stops after it with a message.
        Eingabe("")
        haupt.mnuPsw.PerformClick()
        Assert.Contains(Meldungen, Function(m) m.Contains("kein Passwort eingegeben"))
        Assert.False(File.Exists(DatenOrdner() & "hsrt.psw"))
        haupt.Hide()
    End Sub

    ' Mit einer Datei lässt sich das Startfenster abschalten, mit zweien nicht.
    <Fact>
    Public Sub StartfensterAbschalten()
        Dim haupt = Starte()
        haupt.mnuAnzStart.PerformClick()
        Assert.True(NoSplash)
        ' With a second inventory file, the last click may not switch the start window off. The
        ' item stays checked and NoSplash is False.
        SchreibeInventar("Keller.ivw", NeueZeile("Regal", "Möbel", "Keller"))
        haupt.mnuAnzStart.PerformClick()
        haupt.mnuAnzStart.PerformClick()
        Assert.True(haupt.mnuAnzStart.Checked)
        Assert.False(NoSplash)
        Assert.Contains(Meldungen, Function(m) m.Contains("nicht deaktiviert"))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub VerknuepfungAufDemDesktop()
        Dim haupt = Starte()
        Dim link = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "Hausratverwaltung.desktop")
        ' Any old link is deleted first, so the file read below is the one just written.
        If File.Exists(link) Then File.Delete(link)
        haupt.mnuVerkn.PerformClick()
        Assert.Contains("Exec=mono """, File.ReadAllText(link))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub SchriftDerTextfelderVonHand()
        Dim haupt = Starte()
        haupt.mnuFontSizeAuto.PerformClick()
        Assert.True(fManuell)
        Assert.True(haupt.mnuOptFontTxt.Enabled)
        haupt.mnuf12.PerformClick()
        haupt.mnuFontTyp.Text = "Courier New"
        ' OnDropDownClosed is protected and is invoked as if the user had closed the list after
        ' typing the font name.
        GetType(ToolStripComboBox).GetMethod("OnDropDownClosed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(haupt.mnuFontTyp, {EventArgs.Empty})
        Assert.Equal(12, CInt(haupt.txtHersteller.Font.Size))
        Assert.Equal("Courier New", fName)
        Assert.Contains("""Courier New""", File.ReadAllText(StammOrdner() & "/Optionen/Optionen.dat"))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub NettoMwStFuerAlleUndAusblenden()
        Dim haupt = Starte()
        haupt.mnuNettoMwst2.PerformClick()
        ' From a price of 10,00 this gives a net value of 8,40, and Differenz is 10,00 - 8,40 =
        ' 1,60.
        haupt.mnuNettoMwSt.PerformClick()
        Assert.Equal("8,40", haupt.List1.GetData(2, Schaetzwert))
        Assert.Equal("1,60", haupt.List1.GetData(2, Differenz))
        haupt.mnuAlleSchWertAus.PerformClick()
        Assert.False(haupt.txtSchWert.Visible)
        ' The second click shows the estimated values again and stores the option MwStOn.
        haupt.mnuAlleSchWertAus.PerformClick()
        Assert.Equal("MwStOn", optFelderSchW)
        Assert.True(haupt.txtSchWert.Visible)
        haupt.Hide()
    End Sub

    ' Duplikate sind nur Zeilen, die auch im Raum gleich sind.
    <Fact>
    Public Sub DuplikateNurImGleichenRaum()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"), NeueZeile("Sofa", "Möbel", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim haupt = StarteHauptfenster("Haus.ivw")
        ' The deletion's confirmation is answered with Yes.
        Antworten(MeldungMit(DialogResult.Yes))
        haupt.mnuDoublesDel.PerformClick()
        Dim raeume As New List(Of String)
        For r = 1 To haupt.List1.Rows.Count - 1 : raeume.Add(CStr(haupt.List1.GetData(r, Raum))) : Next
        raeume.Sort()
        ' The two Wohnzimmer sofas become one. The Flur sofa stays because its room differs.
        Assert.Equal({"Flur", "Wohnzimmer"}, raeume)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub SummenNeuUndSchaetzwerteZuruecksetzen()
        Dim haupt = Starte()
        ' Row 1 gets 3 pieces at 20,00, so its purchase price becomes 60,00. Row 2's estimate of
        ' 4,00 gives Differenz 10,00 - 4,00 = 6,00.
        haupt.List1.SetData(1, Stueck, "3") : haupt.List1.SetData(1, PreisJeStck, "20,00")
        haupt.List1.SetData(2, Schaetzwert, "4,00")
        haupt.SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem.PerformClick()
        Assert.Equal("60,00", haupt.List1.GetData(1, EinkPreis))
        Assert.Equal("6,00", haupt.List1.GetData(2, Differenz))
        ' The total is 60,00 + 10,00 = 70,00.
        Assert.Equal("70,00", haupt.lblSumGes.Text)
        haupt.mnuAlleSchtzwReset2.PerformClick()
        ' After the reset, the estimate is 0,00 and Differenz is the full 10,00.
        Assert.Equal("0,00", haupt.List1.GetData(2, Schaetzwert))
        Assert.Equal("10,00", haupt.List1.GetData(2, Differenz))
        Assert.Equal("0,00", haupt.lblSumSchWert.Text)
        haupt.Hide()
    End Sub

End Class
