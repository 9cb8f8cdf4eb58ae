Imports System.Text

' Die Dialoge des Hauptfensters (Datensatz, Import, Garantie), jeder über seinen Aufrufer geöffnet.
Public Class DialogeTests

    ' Beantwortet das nächste modale Fenster vom Typ T: einstellen, dann den Knopf klicken. Der Klick
    ' läuft nach der Antwort in der Nachrichtenschleife, damit seine Meldungen beantwortet werden.
    ' Mit nachMeldung wartet die Antwort, bis eine Meldung erschienen ist.
    Private Shared Sub Klicke(Of T As Form)(einstellen As Action(Of T), knopf As Func(Of T, Button), Optional nachMeldung As Boolean = False)
        ' The answer declines any form that is not a T. With nachMeldung set, it also declines as
        ' long as Meldungen is empty, so the same form is handled again once a message has
        ' appeared.
        Antworten(Function(f)
                      Dim x = TryCast(f, T)
                      If x Is Nothing OrElse (nachMeldung AndAlso Meldungen.Count = 0) Then Return False
                      einstellen(x)
                      ' The button is taken before the click is queued, so the delegate is bound
                      ' to that button instance.
                      Dim b = knopf(x)
                      x.BeginInvoke(New MethodInvoker(AddressOf b.PerformClick))
                      Return True
                  End Function)
    End Sub

    <Fact>
    Public Sub NeuerDatensatzUeberFrmNeu()
        Leeren()
        ' Eine leere Datei: NewDVW öffnet frmNeu schon beim Laden.
        SchreibeInventar("Leer.dvw")
        ' frmNeu opens while the file loads, so its answer must exist before StarteHauptfenster is
        ' called.
        Klicke(Of frmNeu)(Sub(n)
                              n.txtBeschreibung.Text = "Fernseher" : n.cboKategorie.Text = "Technik" : n.cboRaum.Text = "Wohnzimmer"
                              n.nudStck.Value = 2 : n.nudPreisJeStck.Value = 300
                          End Sub, Function(n) n.OK_Button)
        Dim haupt = StarteHauptfenster("Leer.dvw")
        ' Two grid rows are the header row plus the one new record.
        Assert.Equal(2, haupt.List1.Rows.Count)
        Assert.Equal("Fernseher", haupt.txtBeschreibung.Text)
        Dim datei = LeseInventar("Leer.dvw")
        Assert.Equal("Wohnzimmer", datei(0)(Raum))
        ' The price is stored with a comma and two decimals: 300 becomes "300,00".
        Assert.Equal("300,00", datei(0)(PreisJeStck))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub FrmNeuVerlangtBeschreibung()
        Leeren()
        SchreibeInventar("Leer.dvw")
        ' No description is filled in, so OK does not create a record. It produces a message
        ' instead, and the dialog stays open.
        Klicke(Of frmNeu)(Sub(n)
                              n.cboKategorie.Text = "Technik" : n.cboRaum.Text = "Flur"
                          End Sub, Function(n) n.OK_Button)
        ' This second answer waits for that message, then cancels. The grid keeps only its header
        ' row.
        Klicke(Of frmNeu)(Sub(n) Return, Function(n) n.Cancel_Button, True)
        Dim haupt = StarteHauptfenster("Leer.dvw")
        Assert.Contains(Meldungen, Function(m) m.Contains("Beschreibung einen Wert ein"))
        Assert.Equal(1, haupt.List1.Rows.Count)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub KalenderSetztKaufdatum()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim haupt = StarteHauptfenster("Haus.ivw")
        ' The date is shown and stored as dd.MM.yyyy: 17 May 2023 gives "17.05.2023". It goes into
        ' both the text box and grid row 1.
        Klicke(Of frmGebDatum)(Sub(k) k.MonthCalendar1.SetDate(New Date(2023, 5, 17)), Function(k) k.OK_Button)
        haupt.btnKalender.PerformClick()
        Assert.Equal("17.05.2023", haupt.txtKaufdatum.Text)
        Assert.Equal("17.05.2023", haupt.List1.GetData(1, Kaufdatum))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub BezeichnungUmbenennenMitVorgabe()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim haupt = StarteHauptfenster("Haus.ivw")
        Dim vorgabe As String = "", laenge As Integer
        ' The rename dialog starts with the column's current caption and limits input to 18
        ' characters. OK applies the new caption to the Kategorie column.
        Klicke(Of frmUmbenennen)(Sub(u)
                                     vorgabe = u.txtBenutzer.Text : laenge = u.txtBenutzer.MaxLength
                                     u.txtBenutzer.Text = "Warengruppe"
                                 End Sub, Function(u) u.OK_Button)
        ' The label's protected OnMouseClick is invoked through reflection; this click is what
        ' opens the rename dialog.
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(haupt.lblKategorie, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Assert.Equal("Kategorie", vorgabe)
        Assert.Equal(18, laenge)
        Assert.Equal("Warengruppe", haupt.List1.Cols(Kategorie).Caption)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub AnmerkungImGrossenFeld()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim haupt = StarteHauptfenster("Haus.ivw")
        ' The line break in the note must survive the dialog, the text box and the saved file.
        Klicke(Of frmShowAnmerkung)(Sub(a) a.txtAnmerkung.Text = "Bezug" & vbCrLf & "waschbar", Function(a) a.OK_Button)
        haupt.btnAnmBig2.PerformClick()
        Assert.Equal("Bezug" & vbCrLf & "waschbar", haupt.txtAnm.Text)
        Assert.Equal("Bezug" & vbCrLf & "waschbar", LeseInventar("Haus.ivw")(0)(Anmerkung))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub RaumUmbenennenInAllenDatensaetzen()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Herd", "Geräte", "Küche"), NeueZeile("Tisch", "Möbel", "Küche"), NeueZeile("Lampe", "Licht", "Flur"))
        Dim haupt = StarteHauptfenster("Haus.ivw")
        ' Renaming a room changes every record that uses it. Here both kitchen records end as
        ' "Esszimmer", the hallway record stays, and the room combo box learns the new name.
        Klicke(Of frmRaeume)(Sub(r)
                                 r.cboAlt.SelectedItem = "Küche" : r.txtNeu.Text = "Esszimmer"
                             End Sub, Function(r) r.OK_Button)
        haupt.mnuNewRaum.PerformClick()
        Dim raeume = LeseInventar("Haus.ivw").Select(Function(z) z(Raum)).ToList()
        Assert.Equal(2, raeume.Where(Function(r) r = "Esszimmer").Count())
        Assert.DoesNotContain("Küche", raeume)
        Assert.Contains("Esszimmer", haupt.cboRaum.Items.Cast(Of Object).Select(Function(o) o.ToString))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub DatensaetzeAusAndererDatenbank()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        SchreibeInventar("Alt.dvw", NeueZeile("Rad", "Sport", "Keller"), NeueZeile("Ski", "Sport", "Keller"))
        Dim haupt = StarteHauptfenster("Haus.ivw")
        ' Importing two records into a file with one leaves three, and no two of them share an ID.
        Klicke(Of frmImpVorhandenDs)(Sub(i) i.txtDatei.Text = DatenOrdner() & "Alt.dvw", Function(i) i.btnImport)
        haupt.mnuImpDS.PerformClick()
        Dim datei = LeseInventar("Haus.ivw")
        Assert.Equal(3, datei.Count)
        Assert.Equal(3, datei.Select(Function(z) z(Kennung)).Distinct().Count())
        Assert.Contains(datei, Function(z) z(Beschreibung) = "Ski")
        haupt.Hide()
    End Sub

    ' Importiert die CSV-Zeilen über den Menüpunkt in eine Datei mit den gegebenen Datensätzen.
    Private Shared Function CsvImport(csv As String, mitInfo As Boolean, ParamArray zeilen()() As String) As frmHausrat
        ' The target file gets the given records, and the CSV is written as UTF-8 next to it.
        SchreibeInventar("Haus.ivw", zeilen)
        File.WriteAllText(DatenOrdner() & "Liste.csv", csv, Encoding.UTF8)
        Dim haupt = StarteHauptfenster("Haus.ivw")
        Klicke(Of frmImportKunden)(Sub(i) i.txtDatei.Text = DatenOrdner() & "Liste.csv", Function(i) i.btnImport)
        ' With mitInfo set, the info window shown during the import is answered by setting Cancel,
        ' which closes a modal form. All answers are registered before the menu click that starts
        ' the import.
        If mitInfo Then Antworten(Function(f)
                                      If TypeOf f IsNot frmInfo Then Return False
                                      f.DialogResult = DialogResult.Cancel
                                      Return True
                                  End Function)
        haupt.mnuImpCsv.PerformClick()
        Return haupt
    End Function

    <Fact>
    Public Sub CsvImportHaengtDreiZeilenAn()
        Leeren()
        Dim haupt = CsvImport("Beschreibung;Kategorie;Raum;Hersteller;Unbekannt" & vbCrLf &
                              "Stuhl;Möbel;Küche;Holz AG;x" & vbCrLf & "Bett;Möbel;Schlafzimmer;;x" & vbCrLf & "Föhn;Geräte;Bad;Heiß;x" & vbCrLf, False,
                              NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' Five grid rows are the header, the existing record and the three CSV lines. The unknown
        ' column is ignored, and an empty Hersteller field is still imported.
        Assert.Equal(5, haupt.List1.Rows.Count)
        Dim datei = LeseInventar("Haus.ivw")
        Assert.Equal(4, datei.Count)
        ' Fields are matched by the CSV header names, so the Hersteller column reaches the
        ' Hersteller field.
        Assert.Equal("Holz AG", datei.First(Function(z) z(Beschreibung) = "Stuhl")(Hersteller))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub CsvZeileMitWenigerFeldernWirdNichtImportiert()
        Leeren()
        Dim haupt = CsvImport("Beschreibung;Kategorie;Raum" & vbCrLf & "Stuhl;Möbel;Küche" & vbCrLf & "Bett;Möbel" & vbCrLf, False,
                              NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Assert.Equal(2, LeseInventar("Haus.ivw").Count)
        Assert.Contains(Meldungen, Function(m) m.Contains("weniger Felder") AndAlso m.Contains("Zeile 3"))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub CsvImportHaeltDieDemoGrenze()
        Leeren()
        Dim haupt = CsvImport("Beschreibung;Kategorie;Raum" & vbCrLf & "A;K;R" & vbCrLf & "B;K;R" & vbCrLf & "C;K;R" & vbCrLf, True,
                              NeueZeile("1", "K", "R"), NeueZeile("2", "K", "R"), NeueZeile("3", "K", "R"), NeueZeile("4", "K", "R"))
        ' Four existing records plus three CSV lines end at five saved records, and a message
        ' about the demo version is shown.
        Assert.Equal(5, LeseInventar("Haus.ivw").Count)
        Assert.Contains(Meldungen, Function(m) m.Contains("DEMO - Version"))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub DokumentVerweisUndDateiEntfernen()
        Leeren()
        Dim z = NeueZeile("Waschmaschine", "Geräte", "Bad")
        z(PfadDok1) = "Rechnung.pdf"
        SchreibeInventar("Haus.ivw", z)
        Dim haupt = StarteHauptfenster("Haus.ivw")
        ' The document file is created after the window started, under the documents folder that
        ' the record's PfadDok1 points into.
        File.WriteAllText(PfadDokumente & "Rechnung.pdf", "%PDF")
        Klicke(Of frmAlleDokumente)(Sub(d) d.tabDoks.Row = 1, Function(d) d.btnDel)
        ' Closing waits until the delete has produced its message naming the file.
        Klicke(Of frmAlleDokumente)(Sub(d) Return, Function(d) d.btnClose, True)
        haupt.mnuAlleDoks.PerformClick()
        Assert.Contains(Meldungen, Function(m) m.Contains("Rechnung.pdf"))
        Assert.False(File.Exists(PfadDokumente & "Rechnung.pdf"))
        Assert.Equal("", LeseInventar("Haus.ivw")(0)(PfadDok1))
        ' Deleting removes the file and clears the reference both in the saved data and in the
        ' grid.
        Assert.Equal("", CStr(haupt.List1.GetData(1, PfadDok1)))
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub GarantieUebersichtNachEndeSortiert()
        Leeren()
        Dim a = NeueZeile("Kühlschrank", "Geräte", "Küche"), b = NeueZeile("Laptop", "Technik", "Büro")
        ' Only the first two records carry warranty data. The laptop ends earlier (2029) than the
        ' fridge (2030), so it comes first.
        a(GarAnfang) = "01.06.2026" : a(GarDauer) = "48" : a(GarEnde) = "01.06.2030"
        b(GarAnfang) = "01.01.2027" : b(GarDauer) = "24" : b(GarEnde) = "01.01.2029"
        SchreibeInventar("Haus.ivw", a, b, NeueZeile("Stuhl", "Möbel", "Küche"))
        Dim haupt = StarteHauptfenster("Haus.ivw")
        haupt.tlbGebTag.PerformClick()
        Warten()
        ' The overview is read through the form's default instance. Its three rows are the header
        ' plus the two records with a warranty.
        Dim g = Global.Hausratverwaltung.My.MyProject.Forms.frmGarantieMon
        Assert.Equal(3, g.grdGarantie.Rows.Count)
        Assert.Equal("Laptop", g.grdGarantie.GetData(1, 0))
        ' Column 4 holds the end date; row 2 is the fridge.
        Assert.Equal("01.06.2030", g.grdGarantie.GetData(2, 4))
        g.btnClose.PerformClick()
        ' After closing the overview, the global NoRowColChange must be False again.
        Assert.False(NoRowColChange)
        haupt.Hide()
    End Sub

End Class
