Imports System.Reflection
Imports System.Text

' Tabellenansicht (frmTabelle), geöffnet über Ansicht › Tabellenansicht des Hauptfensters.
Public Class TabelleTests

    ''' <summary>
    ''' Builds a record with NeueZeile and writes the same price into both the purchase price and
    ''' the price per piece, so the one piece NeueZeile sets costs exactly that amount and the 10,00
    ''' default no longer counts.
    ''' </summary>
    Private Shared Function Zeile(beschreibung As String, kategorie As String, raum As String, preis As String, kauf As String) As String()
        Dim z = NeueZeile(beschreibung, kategorie, raum)
        z(EinkPreis) = preis : z(PreisJeStck) = preis : z(Kaufdatum) = kauf
        Return z
    End Function

    ' Drei Datensätze: zwei Möbel (150), ein Elektro (300); Wohnzimmer 400. Das Hauptfenster
    ' sortiert nach Beschreibung: Fernseher, Sofa, Tisch.
    Private Shared Function Starten() As frmHausrat
        ' Leeren empties the data folder and resets the answer queue and global values, so only
        ' the file written next is present.
        Leeren()
        ' Worked totals: all records 100 + 300 + 50 = 450; Möbel 100 + 50 = 150; Wohnzimmer 100 +
        ' 300 = 400; the two purchases in 2020 give 300 + 50 = 350.
        SchreibeInventar("Test.ivw", Zeile("Sofa", "Möbel", "Wohnzimmer", "100,00", "01.03.2019"),
                         Zeile("Fernseher", "Elektro", "Wohnzimmer", "300,00", "15.06.2020"),
                         Zeile("Tisch", "Möbel", "Küche", "50,00", "20.08.2020"))
        Dim haupt = StarteHauptfenster("Test.ivw")
        ' Entries are added only when missing, so the lists hold no duplicates.
        For Each k In {"Elektro", "Möbel"}
            If Not haupt.cboKategorie.Items.Contains(k) Then haupt.cboKategorie.Items.Add(k)
        Next
        If Not haupt.cboRaum.Items.Contains("Wohnzimmer") Then haupt.cboRaum.Items.Add("Wohnzimmer")
        Return haupt
    End Function

    ' Öffnet die Tabelle über das Menü, führt die Aktion darin aus und schließt sie wieder.
    ' Die weiteren Antworten gelten den Dialogen, die die Aktion öffnet.
    Private Shared Sub InTabelle(haupt As frmHausrat, aktion As Action(Of frmTabelle), ParamArray weitere() As Func(Of Form, Boolean))
        ' The action runs in a callback on the window's message loop, so its exception cannot
        ' reach the test directly; it is kept here and rethrown after the window has closed.
        Dim fehler As Exception = Nothing
        ' Uhr_Tick hands only modal forms to this answer, which accepts only frmTabelle.
        ' BeginInvoke delays the action until the dialog's own message loop runs it. Close follows
        ' even when the action threw, which ends the dialog so that the menu click below returns.
        Antworten(Function(f)
                      If TypeOf f IsNot frmTabelle Then Return False
                      f.BeginInvoke(Sub()
                                        Try
                                            aktion(CType(f, frmTabelle))
                                        Catch ex As Exception
                                            fehler = ex
                                        End Try
                                        f.Close()
                                    End Sub)
                      Return True
                  End Function)
        ' These answers are queued after the table answer and tried in order, each taking only the
        ' dialog it recognises, such as a save dialog that the action opens.
        For Each a In weitere : Antworten(a) : Next
        ' The click blocks while the table dialog is open; the timer answers it and its inner
        ' dialogs in the meantime.
        haupt.mnuTabellenansicht.PerformClick()
        haupt.Hide()
        ' ExceptionDispatchInfo keeps the original stack trace, so a failed Assert inside the
        ' action fails the test at its real place.
        If fehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fehler).Throw()
    End Sub

    ' Wählt einen Eintrag, als hätte der Benutzer die Liste damit geschlossen.
    Private Shared Sub Waehle(cbo As ComboBox, eintrag As String)
        ' IndexOf gives -1 for an entry that is not in the list, which clears the selection
        ' instead of failing.
        cbo.SelectedIndex = cbo.Items.IndexOf(eintrag)
        ' OnDropDownClosed is protected, so reflection raises the DropDownClosed event that
        ' setting SelectedIndex alone does not raise.
        GetType(ComboBox).GetMethod("OnDropDownClosed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cbo, {EventArgs.Empty})
    End Sub

    ' Beantwortet den Speichern-Dialog mit dem Dateinamen (Feld "Dateiname", Knopf "Speichern").
    Private Shared Function Speichern(datei As String) As Func(Of Form, Boolean)
        Return Function(f)
                   ' Only a form whose type name is DialogForm is taken. The file name goes into
                   ' the second ComboBox and the second Button is clicked, both chosen by their
                   ' position among the dialog's controls.
                   If f.GetType().Name <> "DialogForm" Then Return False
                   f.Controls.OfType(Of ComboBox)()(1).Text = datei
                   f.Controls.OfType(Of Button)()(1).PerformClick()
                   Return True
               End Function
    End Function

    Private Shared Function Sichtbar(t As frmTabelle) As List(Of String)
        Dim l As New List(Of String)
        ' Row 0 is skipped because data rows start at 1. Descriptions are collected in grid order
        ' and only for visible rows, so filtered rows are left out.
        For r = 1 To t.grdTabelle.Rows.Count - 1
            If t.grdTabelle.Rows(r).Visible Then l.Add(CStr(t.grdTabelle.GetData(r, Beschreibung)))
        Next
        Return l
    End Function

    <Fact>
    Public Sub Filter_Kategorie_zeigt_ihre_Zeilen_und_Summe()
        Dim haupt = Starten()
        Dim gefiltert As List(Of String) = Nothing
        Dim summe = "", summeAlle = ""
        InTabelle(haupt, Sub(t)
                             Waehle(t.cboKategorie, "Möbel")
                             gefiltert = Sichtbar(t)
                             summe = t.lblSumme.Text
                             t.mnuTabShowAlle.PerformClick()
                             summeAlle = t.lblSumme.Text
                         End Sub)
        Assert.Equal({"Sofa", "Tisch"}, gefiltert)
        Assert.Equal(Format(150D, "Standard"), summe)
        Assert.Equal(Format(450D, "Standard"), summeAlle)
    End Sub

    <Fact>
    Public Sub Filter_Jahr_zeigt_seine_Zeilen_und_Summe()
        ' The 2020 filter hides Sofa and keeps Fernseher 300 and Tisch 50, in sorted order, which
        ' totals 350.
        Dim haupt = Starten()
        Dim gefiltert As List(Of String) = Nothing
        Dim summe = ""
        InTabelle(haupt, Sub(t)
                             Waehle(t.cboYear, "2020")
                             gefiltert = Sichtbar(t)
                             summe = t.lblSumme.Text
                         End Sub)
        Assert.Equal({"Fernseher", "Tisch"}, gefiltert)
        Assert.Equal(Format(350D, "Standard"), summe)
    End Sub

    <Fact>
    Public Sub Zwischensummen_nach_Sortierung_nach_Kategorie()
        Dim haupt = Starten()
        Dim zeilen As New List(Of String)
        InTabelle(haupt, Sub(t)
                             Waehle(t.cboSorted, t.cboSorted.Items(1).ToString)      'Kategorie
                             Assert.True(t.mnuZwSum.Enabled)
                             t.mnuZwSum.PerformClick()
                             For r = 1 To t.grdTabelle.Rows.Count - 1
                                 zeilen.Add(CStr(t.grdTabelle.GetData(r, Beschreibung)) & "=" & CStr(t.grdTabelle.GetData(r, EinkPreis)))
                             Next
                         End Sub)
        Assert.Equal({"Fernseher=300,00", "Summe Elektro=300,00", "Sofa=100,00", "Tisch=50,00", "Summe Möbel=150,00", "Summe gesamt=450,00"}, zeilen)
    End Sub

    <Fact>
    Public Sub Zwischensummen_nur_ueber_die_gefilterten_Zeilen()
        Dim haupt = Starten()
        Dim zeilen As New List(Of String)
        InTabelle(haupt, Sub(t)
                             Waehle(t.cboSorted, t.cboSorted.Items(1).ToString)      'Kategorie
                             Waehle(t.cboYear, "2020")
                             t.mnuZwSum.PerformClick()
                             For r = 1 To t.grdTabelle.Rows.Count - 1
                                 If t.grdTabelle.Rows(r).Visible Then zeilen.Add(CStr(t.grdTabelle.GetData(r, Beschreibung)) & "=" & CStr(t.grdTabelle.GetData(r, EinkPreis)))
                             Next
                         End Sub)
        Assert.Equal({"Fernseher=300,00", "Summe Elektro=300,00", "Tisch=50,00", "Summe Möbel=50,00", "Summe gesamt=350,00"}, zeilen)
    End Sub

    <Fact>
    Public Sub Ausgeblendete_Spalte_bleibt_nach_neuem_Oeffnen_verborgen()
        Dim haupt = Starten()
        Dim sichtbar As Boolean = True, haken As Boolean = True
        InTabelle(haupt, Sub(t) t.mnuKaufdatum.PerformClick())
        InTabelle(haupt, Sub(t)
                             sichtbar = t.grdTabelle.Cols(Kaufdatum).Visible
                             haken = t.mnuKaufdatum.Checked
                         End Sub)
        Assert.False(sichtbar)
        Assert.False(haken)
    End Sub

    <Fact>
    Public Sub Export_CSV_hat_Spaltennamen_und_alle_Zeilen()
        Dim haupt = Starten()
        Dim datei = Path.Combine(DatenOrdner(), "Export.csv")
        InTabelle(haupt, Sub(t) t.mnuCSV.PerformClick(), Speichern(datei))
        Dim zeilen = File.ReadAllLines(datei, Encoding.UTF8)
        Assert.Equal(4, zeilen.Length)
        Assert.Contains(haupt.lblBeschreibung.Text, zeilen(0))
        Assert.Contains("Fernseher", zeilen(1))
    End Sub

    ' Nach dem Excel-Export startet die Tabelle "explorer" (Stand-in in stubs/) und läuft weiter.
    <Fact>
    Public Sub Export_Excel_schreibt_Datei_und_zeigt_sie()
        ' An .xlsx file is a ZIP package, so a written file starts with the ZIP signature "PK".
        Dim haupt = Starten()
        Dim datei = Path.Combine(DatenOrdner(), "Export.xlsx")
        InTabelle(haupt, Sub(t) t.mnuExcel7.PerformClick(), Speichern(datei))
        Assert.Equal("PK", Encoding.ASCII.GetString(File.ReadAllBytes(datei), 0, 2))
    End Sub

    <Fact>
    Public Sub Export_Filter_Raum_in_neue_Datenbank()
        Dim haupt = Starten()
        InTabelle(haupt, Sub(t)
                             Waehle(t.cboRaum, "Wohnzimmer")
                             t.mnuExportVra.PerformClick()
                         End Sub, Speichern(Path.Combine(DatenOrdner(), "Wohnzimmer.ivw")))
        Dim neu = LeseInventar("Wohnzimmer.ivw")
        Assert.Equal({"Fernseher", "Sofa"}, neu.Select(Function(z) z(Beschreibung)))
        Assert.Equal("15.06.2020", neu(0)(Kaufdatum))
        Assert.Equal(LeseInventar("Test.ivw")(0)(Kennung), neu(0)(Kennung))
    End Sub

    <Fact>
    Public Sub Markierte_Zeile_loeschen_speichert_die_Datenbank()
        ' In sorted order row 1 is Fernseher and row 2 is Sofa. No answer is queued for the
        ' confirmation, so Uhr_Tick clicks its leftmost button. The count label then reads 2, and
        ' the file on disk no longer holds Sofa.
        Dim haupt = Starten()
        InTabelle(haupt, Sub(t)
                             t.grdTabelle.Row = 2 : t.grdTabelle.RowSel = 2                'Sofa
                             t.mnuDelAusw.PerformClick()                            'Frage mit "Ja" beantwortet
                             Assert.Equal("2  Datensätze", t.lblCount.Text)
                         End Sub)
        Assert.Equal({"Fernseher", "Tisch"}, LeseInventar("Test.ivw").Select(Function(z) z(Beschreibung)))
    End Sub

End Class
