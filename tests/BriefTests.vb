Imports System.Drawing.Printing
Imports System.Text

' Die Briefbox (frmBrief), geöffnet über "Brief Schreiben" im Menü Extras des Hauptfensters.
Public Class BriefTests

    ''' <summary>
    ''' Builds the path of the address book inside the "Optionen" folder of StammOrdner();
    ''' SchreibeAdressen writes this file and AdresseAnlegenUndLoeschen reads it back afterwards.
    ''' </summary>
    Private Shared Function AdressDatei() As String
        Return Path.Combine(StammOrdner(), "Optionen", "Briefadressen.adr")
    End Function

    ' Adressbuch mit je einer Zeile Nachname, Vorname, Straße, PLZ, Ort (Spalten 2 bis 6; Spalte 1 leer).
    Private Shared Sub SchreibeAdressen(ParamArray adressen()() As String)
        ' The "Optionen" folder may not exist after a fresh setup, so it is created before the
        ' write. CreateDirectory does nothing if the folder is already there.
        Directory.CreateDirectory(Path.GetDirectoryName(AdressDatei()))
        Dim sb As New StringBuilder
        For Each a In adressen
            ' Each line is one leading tab, the fields joined by tabs, then 13 - a.Length extra
            ' tabs. With 5 fields that is 1 + 4 + 8 = 13 tabs, so every line has 14 columns. A row
            ' with more than 13 fields makes the count negative, and New String then throws.
            sb.Append(vbTab & String.Join(vbTab, a) & New String(ControlChars.Tab, 13 - a.Length) & vbCrLf)
        Next
        ' Encoding.Unicode writes UTF-16 with a byte order mark. AdresseAnlegenUndLoeschen reads
        ' the file back with the same encoding, so both places must change together.
        File.WriteAllText(AdressDatei(), sb.ToString(), Encoding.Unicode)
    End Sub

    ' Öffnet die Briefbox über das Hauptmenü, führt aktion in ihr aus und schließt sie.
    Private Shared Sub InBriefbox(haupt As frmHausrat, aktion As Action(Of frmBrief))
        ' The answer is registered before the menu click because the click opens the box and
        ' returns only after it has closed. The tests read their captured values right after
        ' InBriefbox. Returning False leaves every other window to other registered answers.
        Antworten(Function(f)
                      Dim b = TryCast(f, frmBrief)
                      If b Is Nothing Then Return False
                      ' BeginInvoke queues the action on the box's own message loop, so it runs
                      ' after this answer has returned and the box is running. Close then ends the
                      ' box, which lets PerformClick in the caller return.
                      b.BeginInvoke(New MethodInvoker(Sub()
                                                          aktion(b)
                                                          b.Close()
                                                      End Sub))
                      Return True
                  End Function)
        haupt.mnuBrief.PerformClick()
    End Sub

    ''' <summary>
    ''' Each test starts from an emptied state with one inventory record and four addresses sorted
    ''' by last name. Grid rows 1 to 4 therefore hold them in that order, and the row numbers used
    ''' below rely on it.
    ''' </summary>
    Private Shared Function Start() As frmHausrat
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        SchreibeAdressen({"Adler", "Anna", "Amselweg 1", "10115", "Berlin"}, {"Bauer", "Bernd", "Birkenweg 2", "50667", "Köln"},
                         {"Cramer", "Carl", "Clemensstr. 3", "80331", "München"}, {"Dietz", "Dora", "Dorfstr. 4", "01067", "Dresden"})
        Return StarteHauptfenster("Haus.ivw")
    End Function

    <Fact>
    Public Sub AdresseWaehlenFuelltEmpfaenger()
        Dim haupt = Start()
        Dim erst As String = "", name As String = "", ort As String = ""
        InBriefbox(haupt, Sub(b)
                              ' The first address is read before any selection, to check what the
                              ' box shows when it opens.
                              erst = b.txtNachname.Text
                              ' Setting Row selects the third address, and the box refills the
                              ' recipient fields from that row.
                              b.List1.Row = 3
                              name = b.txtNachname.Text : ort = b.txtOrt.Text
                          End Sub)
        Assert.Equal("Adler", erst)
        Assert.Equal("Cramer", name)
        Assert.Equal("München", ort)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub RegisterZeigtNurNachnamenMitDemBuchstaben()
        Dim haupt = Start()
        Dim sichtbar As New List(Of Boolean), name As String = ""
        InBriefbox(haupt, Sub(b)
                              ' Selecting the tab alone is not enough. The tab control's protected
                              ' OnMouseClick is called through reflection, because MouseClick
                              ' cannot be raised from outside and the filtering runs on the click.
                              b.TabControl1.SelectedTab = b.c
                              GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(b.TabControl1, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                              ' Rows 1 to 4 are the four data rows; row 0 is skipped.
                              For z = 1 To 4 : sichtbar.Add(b.List1.Rows(z).Visible) : Next
                              name = b.txtNachname.Text
                          End Sub)
        ' Only the third row, whose last name starts with the selected tab's letter, stays
        ' visible. Its entry also becomes the shown recipient.
        Assert.Equal({False, False, True, False}, sichtbar.ToArray())
        Assert.Equal("Cramer", name)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub AdresseAnlegenUndLoeschen()
        Dim haupt = Start()
        Dim neueZeile, zeileNachLoeschen As Integer, ersteMarkiert As Boolean, nameNachLoeschen As String = ""
        InBriefbox(haupt, Sub(b)
                              ' A new address is appended after the four existing ones, so it
                              ' lands in row 5 and the first row is no longer selected.
                              b.btnNeueAdr.PerformClick()
                              neueZeile = b.List1.Row : ersteMarkiert = b.List1.Rows(1).Selected
                              b.txtNachname.Text = "Neumann" : b.txtOrt.Text = "Essen"
                              ' Row 3 is selected before Button2 so that the third address, not
                              ' the new one, is deleted. Afterwards the selection moves to row 2
                              ' and its entry is shown.
                              b.List1.Row = 3
                              b.Button2.PerformClick()
                              zeileNachLoeschen = b.List1.Row : nameNachLoeschen = b.txtNachname.Text
                          End Sub)
        Assert.Equal(5, neueZeile)
        Assert.False(ersteMarkiert)
        Assert.Equal(2, zeileNachLoeschen)
        Assert.Equal("Bauer", nameNachLoeschen)
        ' The file is checked after the box closed: the new entry sits in its own tab-delimited
        ' column, and the deleted one is gone from disk.
        Dim inhalt = File.ReadAllText(AdressDatei(), Encoding.Unicode)
        Assert.Contains(vbTab & "Neumann" & vbTab, inhalt)
        Assert.Contains("Essen", inhalt)
        Assert.DoesNotContain("Cramer", inhalt)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub JederAbsenderBehaeltSeineAngaben()
        Dim haupt = Start()
        Dim nach1 As String = "", nach2 As String = "", zeile2 As String = ""
        InBriefbox(haupt, Sub(b)
                              b.txtAbsNachname.Text = "Erster"
                              ' Switching to sender 2 must keep what was typed for sender 1, and
                              ' switching back must restore it. The window text field
                              ' txtAbsFenster reflects the current sender.
                              b.mnuBenutzer2.PerformClick()
                              b.txtAbsNachname.Text = "Zweiter" : b.txtAbsOrt.Text = "Bonn"
                              b.mnuBenutzer1.PerformClick()
                              nach1 = b.txtAbsNachname.Text
                              b.mnuBenutzer2.PerformClick()
                              nach2 = b.txtAbsNachname.Text : zeile2 = b.txtAbsFenster.Text
                          End Sub)
        Assert.Equal("Erster", nach1)
        Assert.Equal("Zweiter", nach2)
        Assert.Contains("Zweiter", zeile2)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub AbstandUndTabBleibenNachDemSchliessen()
        Dim haupt = Start()
        InBriefbox(haupt, Sub(b)
                              b.mnuAbstand2.PerformClick()
                              b.mnuTabMitteRechts.PerformClick()
                          End Sub)
        ' The global PosTAB is cleared between the two openings, so the checked menu items on the
        ' second opening cannot come from it.
        PosTAB = ""
        Dim haken As Boolean() = Nothing
        InBriefbox(haupt, Sub(b) haken = {b.mnuAbstand1.Checked, b.mnuAbstand2.Checked, b.mnuTabRechts.Checked, b.mnuTabMitteRechts.Checked})
        ' The flags are read in the order Abstand1, Abstand2, TabRechts, TabMitteRechts. Only the
        ' two choices clicked in the first box are expected to be checked.
        Assert.Equal({False, True, False, True}, haken)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub BriefGehtMitEmpfaengerAnDieTextverarbeitung()
        Dim haupt = Start()
        Dim text As String = ""
        InBriefbox(haupt, Sub(b)
                              b.List1.Row = 2
                              b.txtBetreff.Text = "Kündigung"
                              b.cboBriefanrede.Text = "Sehr geehrter Herr"
                              ' This answer is registered inside the box because the word
                              ' processor window is opened only by mnuBriefSchreiben, which is
                              ' clicked right after.
                              Antworten(Function(f)
                                            Dim t = TryCast(f, frmTextverarbeitung)
                                            If t Is Nothing Then Return False
                                            text = t.rtbText.Text
                                            t.Close()
                                            Return True
                                        End Function)
                              b.mnuBriefSchreiben.PerformClick()
                          End Sub)
        Assert.Contains("Bernd Bauer", text)
        Assert.Contains("50667 Köln", text)
        Assert.Contains("Kündigung", text)
        ' The salutation joins the chosen phrase with the recipient's last name and a comma. Row 2
        ' gives "Sehr geehrter Herr" + " Bauer" + ",".
        Assert.Contains("Sehr geehrter Herr Bauer,", text)
        haupt.Hide()
    End Sub

    ' Der Brief, in der Textverarbeitung gedruckt: der Absender im Briefkopf rechts und größer als
    ' im Text, jede beschriebene Zeile auf dem Papier, die leeren Zeilen vor dem Datum in voller Höhe.
    <Fact>
    Public Sub BriefWirdMitSeinemLayoutGedruckt()
        Dim haupt = Start()
        Dim zeilen As String() = Nothing
        Dim bilder As PreviewPageInfo() = Nothing
        InBriefbox(haupt, Sub(b)
                              b.List1.Row = 2
                              b.txtAbsVorname.Text = "Max" : b.txtAbsNachname.Text = "Muster"
                              b.txtAbsStrasse.Text = "Hauptstr. 5" : b.txtAbsPLZ.Text = "10115" : b.txtAbsOrt.Text = "Berlin"
                              b.txtBetreff.Text = "Kündigung"
                              Antworten(Function(f)
                                            Dim t = TryCast(f, frmTextverarbeitung)
                                            If t Is Nothing Then Return False
                                            ' Only non-blank lines are kept, so their count can be
                                            ' compared with the text bands found on the printed
                                            ' page.
                                            zeilen = t.rtbText.Lines.Where(Function(z) z.Trim() <> "").ToArray()
                                            ' Printing and closing are queued so they run after
                                            ' this answer has returned, within the word
                                            ' processor's own message loop.
                                            t.BeginInvoke(New Action(Sub()
                                                                         t.mnuDrucken.PerformClick()
                                                                         t.Close()
                                                                     End Sub))
                                            Return True
                                        End Function)
                              ' The callback receives the preview pages produced by the print in
                              ' the word processor.
                              FensterTests.VorschauSeiten(Sub(s) bilder = s)
                              b.mnuBriefSchreiben.PerformClick()
                          End Sub)
        Assert.Equal(1, bilder.Length)
        Dim baender = FensterTests.Textzeilen(bilder(0).Image)
        Assert.Equal(zeilen.Length, baender.Count)
        ' The first band, the sender, starts right of the page's middle.
        Assert.True(baender(0).Left > bilder(0).Image.Width \ 2)
        ' The first band is also taller than the last one, so the letterhead is larger than the
        ' body text.
        Assert.True(baender(0).Height > baender.Last().Height)
        ' Because band count equals line count, the index of the date line in zeilen is also its
        ' band index. Without a date line FindIndex gives -1, and the indexing below throws.
        Dim datum = Array.FindIndex(zeilen, Function(z) z.Contains(", den "))
        Dim abstand = baender(datum - 1).Top - baender(datum - 2).Top
        ' The gap before the date must be at least three normal line steps, with 2 pixels of
        ' tolerance. With a 20-pixel step, the date band must start at least 58 pixels below the
        ' line before it.
        Assert.True(baender(datum).Top - baender(datum - 1).Top >= 3 * abstand - 2)
        haupt.Hide()
    End Sub

End Class
