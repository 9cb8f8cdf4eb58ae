Public Class ProgrammStartTests

    ' Der Start legt die Ordner an, zeigt das Startfenster und lädt die gewählte Datei in List1.
    <Fact>
    Public Sub StartLaedtGewaehlteDatei()
        TestUmgebung.Leeren()
        TestUmgebung.SchreibeInventar("Wohnung.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"), NeueZeile("Lampe", "Licht", "Flur"))
        TestUmgebung.SchreibeInventar("Keller.ivw", NeueZeile("Regal", "Möbel", "Keller"))
        Dim haupt = TestUmgebung.StarteHauptfenster("Wohnung.ivw")
        Assert.Equal(3, haupt.List1.Rows.Count)
        Assert.Equal("Lampe", haupt.txtBeschreibung.Text)
        Assert.True(Directory.Exists(Path.Combine(DatenOrdner(), "Fotos")))
        haupt.Hide()
    End Sub

    ' Laden und Speichern durch List1 lässt die Datei unverändert, auch mit mehrzeiliger Anmerkung,
    ' Tabulator und Anführungszeichen.
    <Fact>
    Public Sub LadenUndSpeichernLaesstDateiUnveraendert()
        TestUmgebung.Leeren()
        Dim sofa = NeueZeile("Sofa", "Möbel", "Wohnzimmer")
        sofa(Anmerkung) = "Bezug ""Leinen""" & vbCrLf & "Fleck" & vbTab & "links"
        Dim lampe = NeueZeile("Lampe", "Licht", "Flur")
        lampe(GarDauer) = "0"   ' so schreibt das Hauptfenster eine leere Laufzeit des gezeigten Datensatzes
        TestUmgebung.SchreibeInventar("Haus.ivw", lampe, sofa)
        Dim vorher As Byte() = File.ReadAllBytes(DatenOrdner() & "Haus.ivw")
        Dim haupt = TestUmgebung.StarteHauptfenster("Haus.ivw")
        haupt.Savelist1()
        Assert.Equal(vorher, File.ReadAllBytes(DatenOrdner() & "Haus.ivw"))
        haupt.Hide()
    End Sub

End Class
