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

End Class
