Imports System.Reflection

' Das Hauptfenster selbst: Datensatz anlegen, kopieren, löschen, Felder bearbeiten, blättern, filtern.
Public Class HausratTests

    ' Löst ein geschütztes Ereignis eines Steuerelements aus (OnMouseClick, OnKeyPress, OnLostFocus ...).
    Private Shared Sub Ereignis(ctl As Control, methode As String, args As EventArgs)
        ' Looks up the protected handler with the exact runtime type of args, for example
        ' MouseEventArgs for OnMouseClick, so an overload for the derived argument type is tried
        ' first.
        Dim m = ctl.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing)
        ' Falls back to the overload that takes plain EventArgs, for handlers whose parameter is
        ' the base type while args is a derived type.
        If m Is Nothing Then m = ctl.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing)
        ' Calling the On... method raises the event as the control itself would, so the form's
        ' handlers run before this returns.
        m.Invoke(ctl, {args})
    End Sub

    Private Shared Sub Klick(ctl As Control)
        ' Left button, one click, at point (2,2), wheel delta 0.
        Ereignis(ctl, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
    End Sub

    ' Eine Eingabe des Benutzers: Taste, neuer Text, dann verlässt er das Feld.
    Private Shared Sub Tippe(feld As TextBox, text As String)
        ' The key character is always "1" whatever text follows; the value the handlers see comes
        ' from Text, which is set afterwards.
        Ereignis(feld, "OnKeyPress", New KeyPressEventArgs("1"c))
        feld.Text = text
        ' LostFocus comes last so handlers that store or reformat the field see the new text, as
        ' the date and comment checks below rely on.
        Ereignis(feld, "OnLostFocus", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Collects the descriptions of visible grid rows in grid order; the loop starts at 1 because
    ''' row 0 is the header.
    ''' </summary>
    Private Shared Function Sichtbar(haupt As frmHausrat) As List(Of String)
        Dim liste As New List(Of String)
        For zeile As Integer = 1 To haupt.List1.Rows.Count - 1
            If haupt.List1.Rows(zeile).Visible Then liste.Add(CStr(haupt.List1.GetData(zeile, Beschreibung)))
        Next
        Return liste
    End Function

    Private Shared Function Starte(ParamArray zeilen()() As String) As frmHausrat
        Leeren()
        ' The main window then starts on this file, so the grid holds exactly the given rows.
        SchreibeInventar("Haus.ivw", zeilen)
        Return StarteHauptfenster("Haus.ivw")
    End Function

    ' Neuer Datensatz über imgNew: frmNeu mit Bett, Möbel, Schlafzimmer und OK.
    Private Shared Sub NeuesBett(haupt As frmHausrat)
        Antworten(Function(f)
                      ' Returns False for any form other than frmNeu, leaving that form to the
                      ' other queued answers.
                      Dim neu = TryCast(f, frmNeu)
                      If neu Is Nothing Then Return False
                      neu.txtBeschreibung.Text = "Bett" : neu.cboKategorie.Text = "Möbel" : neu.cboRaum.Text = "Schlafzimmer"
                      ' OK is clicked through BeginInvoke so it runs in the dialog's own modal
                      ' loop after the fields are filled, not inside the answer.
                      neu.BeginInvoke(New MethodInvoker(AddressOf neu.OK_Button.PerformClick))
                      Return True
                  End Function)
        ' imgNew opens frmNeu, so the answer must be queued before this click.
        Klick(haupt.imgNew)
    End Sub

    <Fact>
    Public Sub NeuerDatensatzUndDemoGrenze()
        ' The fourth row gets inventory number 4, so the next new record is expected to get 4 + 1
        ' = 5.
        Dim vierte = NeueZeile("A4", "K", "R")
        vierte(InventarNr) = "4"
        Dim haupt = Starte(NeueZeile("A1", "K", "R"), NeueZeile("A2", "K", "R"), NeueZeile("A3", "K", "R"), vierte)
        ' The bed becomes the fifth record, which the assertions show is still allowed.
        NeuesBett(haupt)
        Assert.Equal("Bett", haupt.txtBeschreibung.Text)
        Assert.Equal("5", haupt.txtInventarNr.Text)
        Assert.Contains(LeseInventar("Haus.ivw"), Function(z) z(Beschreibung) = "Bett" AndAlso z(InventarNr) = "5")

        ' Fünf Datensätze: weder ein neuer noch eine Kopie wird angelegt.
        For Each versuch As Action In {Sub() Klick(haupt.imgNew), Sub() haupt.tlbDuplizieren.PerformClick()}
            ' Cleared per attempt so each attempt has to produce its own demo message.
            Meldungen.Clear()
            Antworten(Function(f)
                          ' Any frmInfo is closed at once; other forms are left for other answers.
                          If TypeOf f IsNot frmInfo Then Return False
                          f.Close()
                          Return True
                      End Function)
            versuch()
            Assert.Contains(Meldungen, Function(m) m.Contains("DEMO - Version"))
            ' Six rows are the header plus five records, so neither the new record nor the copy
            ' added a row.
            Assert.Equal(6, haupt.List1.Rows.Count)
        Next
        ' The file also still holds five records.
        Assert.Equal(5, LeseInventar("Haus.ivw").Count)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub DatensatzKopierenOhneFoto()
        Dim sofa = NeueZeile("Sofa", "Möbel", "Wohnzimmer")
        ' Only the source record has a photo path.
        sofa(PfadFoto) = "sofa.jpg"
        Dim haupt = Starte(sofa)
        haupt.tlbDuplizieren.PerformClick()
        Dim datei = LeseInventar("Haus.ivw")
        ' The copy keeps the room, but exactly one of the two rows has an empty photo path and the
        ' two identifiers differ.
        Assert.Equal(2, datei.Count)
        Assert.All(datei, Sub(z) Assert.Equal("Wohnzimmer", z(Raum)))
        Assert.Single(datei, Function(z) z(PfadFoto) = "")
        Assert.NotEqual(datei(0)(Kennung), datei(1)(Kennung))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub DatensatzLoeschen()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' Row 1 is the lamp, the first data row below the header.
        haupt.List1.Row = 1
        ' Toolbar button 4 deletes the selected record; its message names the record in brackets.
        haupt._Toolbar1_Button4.PerformClick()
        Assert.Contains(Meldungen, Function(m) m.Contains("[Lampe]"))
        ' After deleting, the remaining record is shown in the detail fields.
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
        Assert.Equal({"Sofa"}, LeseInventar("Haus.ivw").Select(Function(z) z(Beschreibung)))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub FeldBearbeitenLandetInDatei()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' Row 2 is the sofa, so the fields typed below belong to it.
        haupt.List1.Row = 2
        Tippe(haupt.txtHersteller, "Polstermann")
        ' Entered with commas; the file must hold 03.04.2021, with dots and two-digit day and
        ' month.
        Tippe(haupt.txtKaufdatum, "3,4,2021")
        ' The trailing line break is not stored; the file holds just "weich".
        Tippe(haupt.txtAnm, "weich" & vbCrLf)
        ' Writes the grid to Haus.ivw, which is then read back.
        haupt.Savelist1()
        Dim sofa = LeseInventar("Haus.ivw").Single(Function(z) z(Beschreibung) = "Sofa")
        Assert.Equal("Polstermann", sofa(Hersteller))
        Assert.Equal("03.04.2021", sofa(Kaufdatum))
        Assert.Equal("weich", sofa(Anmerkung))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub SchaetzwertGibtDifferenzUndSumme()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        haupt.List1.Row = 1
        ' With an estimate of 4 the expected difference 6,00 fits a price of 10 for the lamp, and
        ' the estimate total 4,00 counts only this value.
        Tippe(haupt.txtSchWert, "4")
        Assert.Equal("6,00", haupt.txtDiff.Text)
        Assert.Equal("4,00", haupt.lblSumSchWert.Text)
        ' The difference is also written into row 1 of the grid.
        Assert.Equal("6,00", haupt.List1.GetData(1, Differenz))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub GarantieEndeUndRest()
        Dim haupt = Starte(NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' The start is set without Tippe, so only the duration's LostFocus triggers the
        ' calculation.
        haupt.txtGarAnfang.Text = Date.Today.ToShortDateString()
        Tippe(haupt.txtGarDauer, "24")
        ' End = today + 24 months; since the start is today, 24 months remain.
        Assert.Equal(Date.Today.AddMonths(24).ToShortDateString(), haupt.txtGarEnde.Text)
        Assert.Equal("24", haupt.txtGarRest.Text)
        ' The end date is copied into the grid's GarEnde cell.
        Assert.Equal(haupt.txtGarEnde.Text, haupt.List1.GetData(1, GarEnde))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub ZeileWaehlenZeigtFelder()
        Dim sofa = NeueZeile("Sofa", "Möbel", "Wohnzimmer")
        sofa(Hersteller) = "Polstermann"
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), sofa)
        ' Setting Row alone fills the detail fields; no click is needed.
        haupt.List1.Row = 2
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
        Assert.Equal("Wohnzimmer", haupt.txtRaum.Text)
        Assert.Equal("Polstermann", haupt.txtHersteller.Text)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub PfeileBlaetternDurchSichtbareZeilen()
        Dim haupt = Starte(NeueZeile("Bett", "Möbel", "Schlafzimmer"), NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' Last shows row 3 (Sofa); Prev then shows row 2 (Lampe).
        Klick(haupt.imgLast)
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
        Klick(haupt.imgPrev)
        Assert.Equal("Lampe", haupt.txtBeschreibung.Text)
        ' With the lamp row hidden, Next from the first row has to skip it and land on the sofa.
        haupt.List1.Rows(2).Visible = False
        Klick(haupt.imgFirst)
        Klick(haupt.imgNext)
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub BuchstabenReiterFiltern()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Leiter", "Werkzeug", "Keller"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' Selecting the tab does not filter by itself; the click on the tab control does.
        haupt.TabControl1.SelectedTab = haupt.s
        Klick(haupt.TabControl1)
        ' Only Sofa stays visible; Lampe and Leiter, which contain no S, are hidden, and the first
        ' visible record is shown.
        Assert.Equal({"Sofa"}, Sichtbar(haupt))
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
        Assert.True(haupt.btnAlle.Enabled)
        haupt.TabControl1.SelectedTab = haupt.NoAusw
        ' The tab NoAusw shows all three rows again.
        Klick(haupt.TabControl1)
        Assert.Equal(3, Sichtbar(haupt).Count)
        haupt.TabControl1.SelectedTab = haupt.x
        ' No description matches x, so a "Keine Daten" message appears and every row stays
        ' visible.
        Klick(haupt.TabControl1)
        Assert.Contains(Meldungen, Function(m) m.Contains("Keine Daten"))
        Assert.Equal(3, Sichtbar(haupt).Count)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub KategorieFiltern()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"), NeueZeile("Bett", "Möbel", "Schlafzimmer"))
        ' "Alle anzeigen" comes first and Möbel appears once, although two records use it.
        Assert.Equal({"Alle anzeigen", "Licht", "Möbel"}, haupt.cboKategorie.Items.Cast(Of String))
        ' Index 2 is Möbel; the filter runs on DropDownClosed, not on the index change.
        haupt.cboKategorie.SelectedIndex = 2
        Ereignis(haupt.cboKategorie, "OnDropDownClosed", EventArgs.Empty)
        ' Bett comes before Sofa although it was written after it, so the grid order is not the
        ' file order.
        Assert.Equal({"Bett", "Sofa"}, Sichtbar(haupt))
        ' Index 0, "Alle anzeigen", removes the filter.
        haupt.cboKategorie.SelectedIndex = 0
        Ereignis(haupt.cboKategorie, "OnDropDownClosed", EventArgs.Empty)
        Assert.Equal(3, Sichtbar(haupt).Count)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub JahrFiltern()
        Dim alt = NeueZeile("Lampe", "Licht", "Flur")
        alt(Kaufdatum) = "01.02.2019"
        Dim neu = NeueZeile("Sofa", "Möbel", "Wohnzimmer")
        neu(Kaufdatum) = "05.06.2023"
        Dim haupt = Starte(alt, neu)
        Assert.True(haupt.cboYear.Enabled)
        ' Choosing 2023 and closing the drop-down leaves only the record bought in 2023.
        haupt.cboYear.SelectedItem = "2023"
        Ereignis(haupt.cboYear, "OnDropDownClosed", EventArgs.Empty)
        Assert.Equal({"Sofa"}, Sichtbar(haupt))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub SilbensucheWaehltZeile()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        haupt.chkSilb.Checked = True
        ' Setting Text alone starts the search; no key event or button is needed.
        haupt.txtFind.Text = "s"              'steht auch in der Überschrift "Beschreibung"
        ' Lampe has no s, so the selection lands on the sofa and not on the header row.
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
        haupt.Hide()
    End Sub

    ' Abbrechen im Dateidialog hängt kein Dokument an, auch nicht das zuletzt gewählte.
    <Fact>
    Public Sub DokumentHolenAbbrechen()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim dok = Path.Combine(DatenOrdner(), "rechnung.pdf")
        ' A real file is needed as the file dialog's choice.
        File.WriteAllText(dok, "%PDF")
        ' Der Dialog öffnet im kleinen Datenordner (nicht im zuletzt benutzten, z. B. /tmp).
        LastPfad = DatenOrdner()
        ' Answers are used in order: pick dok in the file dialog, then answer No to the following
        ' message.
        Antworten(Dateiwahl(dok))
        Antworten(MeldungMit(DialogResult.No))
        haupt.mnuDokHolen.PerformClick()
        ' The stored name for row 1 begins with the description plus "_dokument", not with the
        ' chosen file name.
        Assert.StartsWith("Lampe_dokument", haupt.List1.GetData(1, PfadDok1))
        haupt.List1.Row = 2
        Antworten(Function(f)
                      ' Matched by type name; setting Cancel closes the dialog without a choice.
                      If f.GetType().Name <> "DialogForm" Then Return False
                      f.DialogResult = DialogResult.Cancel
                      Return True
                  End Function)
        haupt.mnuDokHolen.PerformClick()
        ' Row 2 gets no document, not even rechnung.pdf chosen before.
        Assert.Equal("", haupt.List1.GetData(2, PfadDok1))
        haupt.Hide()
    End Sub

    ' Verweise auf Dokumente, deren Dateien schon fehlen, lassen sich entfernen.
    <Fact>
    Public Sub DokumenteOhneDateiEntfernen()
        Dim z = NeueZeile("Lampe", "Licht", "Flur")
        ' Neither file exists in the data folder.
        z(PfadDok1) = "weg1.pdf" : z(PfadDok2) = "weg2.pdf"
        Dim haupt = Starte(z)
        ' Each menu item asks once for confirmation, answered Yes.
        Antworten(MeldungMit(DialogResult.Yes))
        haupt.mnuDelDok.PerformClick()
        Antworten(MeldungMit(DialogResult.Yes))
        haupt.mnuDelDok2.PerformClick()
        Assert.Equal("", haupt.List1.GetData(1, PfadDok1))
        Assert.Equal("", haupt.List1.GetData(1, PfadDok2))
        haupt.Hide()
    End Sub

    ' Neue Kategorien, Räume und Kaufjahre stehen gleich in den Filterlisten.
    <Fact>
    Public Sub NeueWerteInDenFilterlisten()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"))
        ' Adds the bed with category Möbel and room Schlafzimmer.
        NeuesBett(haupt)
        ' Both lists gain the new value at once, after "Alle anzeigen".
        Assert.Equal({"Alle anzeigen", "Licht", "Möbel"}, haupt.cboKategorie.Items.Cast(Of String))
        Assert.Equal({"Alle anzeigen", "Flur", "Schlafzimmer"}, haupt.cboRaum.Items.Cast(Of String))
        Antworten(Function(f)
                      Dim ed = TryCast(f, frmEditListe)
                      If ed Is Nothing Then Return False
                      ' frmEditListe gets Keller and is confirmed in its own loop, as in
                      ' NeuesBett.
                      ed.TextBox1.Text = "Keller"
                      ed.BeginInvoke(New MethodInvoker(AddressOf ed.OK_Button.PerformClick))
                      Return True
                  End Function)
        ' btnRaum changes the room of the shown record, the bed, so Schlafzimmer leaves the list
        ' and Keller takes its place.
        haupt.btnRaum.PerformClick()
        Assert.Equal({"Alle anzeigen", "Flur", "Keller"}, haupt.cboRaum.Items.Cast(Of String))
        Tippe(haupt.txtKaufdatum, "3.4.2021")
        ' The year list then holds 2021 alone; neither other record contributes a year.
        Assert.Equal({"2021"}, haupt.cboYear.Items.Cast(Of String))
        haupt.Hide()
    End Sub

    ' Eine Suche ohne Treffer nach einer mit Treffer zeigt wieder alle Datensätze.
    <Fact>
    Public Sub DatenFilternOhneTrefferZeigtAlle()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' A key press on the search box comes before the text, as in Tippe.
        Ereignis(haupt.txtSuche, "OnKeyPress", New KeyPressEventArgs("a"c))
        haupt.txtSuche.Text = "Sofa"
        ' The first search hits Sofa only.
        haupt.btnDatenFiltern.PerformClick()
        Assert.Equal({"Sofa"}, Sichtbar(haupt))
        haupt.txtSuche.Text = "Tisch"
        haupt.btnDatenFiltern.PerformClick()
        ' Tisch has no hit, so both rows are shown again and a message names the term.
        Assert.Equal(2, Sichtbar(haupt).Count)
        Assert.Contains(Meldungen, Function(m) m.Contains("Tisch"))
        haupt.Hide()
    End Sub

    ' Die Gesamtsumme enthält schon den neuen Preis der geänderten Stückzahl.
    <Fact>
    Public Sub StueckzahlAendertSumme()
        Dim haupt = Starte(NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        haupt.List1.Row = 1
        ' KeyDown with the 3 key, not KeyPress as in Tippe.
        Ereignis(haupt.txtStck, "OnKeyDown", New KeyEventArgs(Keys.D3))
        haupt.txtStck.Text = "3"
        Ereignis(haupt.txtStck, "OnLostFocus", EventArgs.Empty)
        ' Three pieces give 30,00, a unit price of 10; the total 40,00 is these 30,00 plus the
        ' sofa's 10,00.
        Assert.Equal("30,00", haupt.txtEinkPreis.Text)
        Assert.Equal("40,00", haupt.lblSumGes.Text)
        haupt.Hide()
    End Sub

End Class
