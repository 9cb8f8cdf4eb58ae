Imports System.Reflection

' Suche, Diagramm, Etiketten, Bilder und Dokumente, jeweils vom Hauptfenster aus geöffnet.
Public Class AnsichtenTests

    ''' <summary>
    ''' Every test here that calls this starts from an empty test folder with Haus.ivw holding three
    ''' rows in this order: Sofa, Lampe, Stehlampe. Two rows are in Licht and two contain "lampe".
    ''' It then opens the main window on that file.
    ''' </summary>
    Private Function Inventar() As frmHausrat
        TestUmgebung.Leeren()
        TestUmgebung.SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"),
                                      NeueZeile("Lampe", "Licht", "Flur"), NeueZeile("Stehlampe", "Licht", "Wohnzimmer"))
        Return TestUmgebung.StarteHauptfenster("Haus.ivw")
    End Function

    <Fact>
    Public Sub SucheUndSucheImErgebnis()
        Dim haupt = Inventar()
        Dim gefunden, markiert As Integer
        ' The callback handles only frmSuchen and returns False for any other form. The counts it
        ' stores in gefunden and markiert are read by the asserts after btnFormSuche opens the
        ' form.
        TestUmgebung.Antworten(Function(f)
                                   Dim s = TryCast(f, frmSuchen)
                                   If s Is Nothing Then Return False
                                   TestUmgebung.Tippen(s.txtSuche, "LAMPE")
                                   s.btnSuche.PerformClick()
                                   ' Data rows start at 1, so row 0 is not counted. "LAMPE" finds
                                   ' both Lampe and Stehlampe, so 2 rows stay visible even though
                                   ' the case differs.
                                   gefunden = Enumerable.Range(1, s.grdTabelle.Rows.Count - 1).Count(Function(r) s.grdTabelle.Rows(r).Visible)
                                   TestUmgebung.Tippen(s.txtSuche2, "steh")
                                   s.btnSuche2.PerformClick()
                                   ' The second search runs within the result and selects rather
                                   ' than hides rows. "steh" matches only Stehlampe, giving 1
                                   ' selected row.
                                   markiert = Enumerable.Range(1, s.grdTabelle.Rows.Count - 1).Count(Function(r) s.grdTabelle.Rows(r).Selected)
                                   s.Close()
                                   Return True
                               End Function)
        haupt.btnFormSuche.PerformClick()
        Assert.Equal(2, gefunden)
        Assert.Equal(1, markiert)
        haupt.Hide()
    End Sub

    ' Summen je Kategorie als Beschriftung; Süd verschiebt die Beschriftungen; die Einstellungen bleiben gespeichert,
    ' bis sie zurückgesetzt werden.
    <Fact>
    Public Sub DiagrammSummenJeKategorie()
        Dim haupt = Inventar()
        ' Maps each series label (a category) to the text of the chart label with the same index.
        ' This assumes label i belongs to series i.
        Dim texte As New Dictionary(Of String, String)
        Dim lage As Integer = -1
        TestUmgebung.Antworten(Function(f)
                                   Dim d = TryCast(f, frmDiagramme)
                                   If d Is Nothing Then Return False
                                   Dim serien = d.Diagr.ChartGroups(0).ChartData.SeriesList
                                   For i As Integer = 0 To d.Diagr.ChartLabels.LabelsCollection.Count - 1
                                       texte(serien(i).Label) = d.Diagr.ChartLabels(i).Text
                                   Next
                                   d.mnuSued.PerformClick()
                                   lage = d.Diagr.ChartLabels(0).Compass
                                   d.chkSaveEinst.Checked = True
                                   ' Form.OnDeactivate is protected, so it is called through
                                   ' reflection to act as if the diagram lost focus while
                                   ' chkSaveEinst is checked. The second opening then expects the
                                   ' stored setting back.
                                   GetType(Form).GetMethod("OnDeactivate", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(d, {EventArgs.Empty})
                                   d.Close()
                                   Return True
                               End Function)
        haupt.mnuDiagrKat.PerformClick()
        ' Two Licht rows give 20,00 and one Möbel row gives 10,00, so each row from NeueZeile adds
        ' 10. The comma is the decimal separator of the expected text.
        Assert.Equal("20,00", texte("Licht"))
        Assert.Equal("10,00", texte("Möbel"))
        ' Compass 4 is the value the label has after mnuSued. The reopened form is expected to
        ' show the same 4 as its ComboBox2 index.
        Assert.Equal(4, lage)
        Dim wieder As Integer = -1, geloescht As Boolean = False
        TestUmgebung.Antworten(Function(f)
                                   Dim d = TryCast(f, frmDiagramme)
                                   If d Is Nothing Then Return False
                                   wieder = d.ComboBox2.SelectedIndex
                                   ' Die Meldung nach dem Zurücksetzen nimmt dem Diagramm den Fokus.
                                   TestUmgebung.Antworten(Function(m)
                                                              ' The nested answer is for the message box shown
                                                              ' after the reset. It deactivates the diagram first,
                                                              ' as the comment above explains, and then confirms
                                                              ' with OK.
                                                              If Not m.GetType().Name.Contains("MessageBox") Then Return False
                                                              GetType(Form).GetMethod("OnDeactivate", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(d, {EventArgs.Empty})
                                                              Return TestUmgebung.MeldungMit(DialogResult.OK)(m)
                                                          End Function)
                                   d.mnuResetEinst.PerformClick()
                                   ' Resetting the settings must remove the stored Diagr.txt from
                                   ' the user folder.
                                   geloescht = Not File.Exists(PfadUser & "Diagr.txt")
                                   d.Close()
                                   Return True
                               End Function)
        haupt.mnuDiagrKat.PerformClick()
        Assert.Equal(4, wieder)
        Assert.True(geloescht)
        haupt.Hide()
    End Sub

    <Fact>
    Public Sub EtikettenbogenMitZweiArtikeln()
        Dim haupt = Inventar()
        Dim zeile3 As New List(Of String)
        TestUmgebung.Antworten(Function(f)
                                   Dim et = TryCast(f, frmEtiketten)
                                   If et Is Nothing Then Return False
                                   TestUmgebung.Klicken(et.Panel1)
                                   et.chkMFAw.Checked = True
                                   ' Rows 1 and 3 of List1 are Sofa and Stehlampe, the first and
                                   ' third rows written by Inventar.
                                   et.List1.Rows(1).Selected = True
                                   et.List1.Rows(3).Selected = True
                                   et.btnInventar.Checked = True
                                   et.Button3.PerformClick()
                                   For x As Integer = 0 To 2
                                       ' Appending "" turns a Nothing cell into "" before CStr, so
                                       ' empty cells compare as empty strings. Row 3, columns 0 to
                                       ' 2, plus cell (1, 1) are collected for the single array
                                       ' assert.
                                       zeile3.Add(CStr(et.tabDrucken.GetData(3, x) & ""))
                                   Next
                                   zeile3.Add(CStr(et.tabDrucken.GetData(1, 1) & ""))
                                   et.btnClose.PerformClick()
                                   Return True
                               End Function)
        haupt.mnuEtiketten.PerformClick()
        ' Position 1 ist ausgeschaltet, die beiden Artikel liegen auf 2 und 3.
        Assert.Equal({"", "Sofa", "Stehlampe", "Inv.-Nr.: "}, zeile3.ToArray())
        haupt.Hide()
    End Sub

    ' Ein Bild wird aus dem Datensatz entfernt (und auf Nachfrage gelöscht).
    <Fact>
    Public Sub BildAusDatensatzEntfernen()
        TestUmgebung.Leeren()
        Dim z = NeueZeile("Sofa", "Möbel", "Wohnzimmer")
        ' The photo column holds only the file name, while the image itself is saved under the
        ' Fotos folder of the data directory.
        z(PfadFoto) = "sofa.png"
        Directory.CreateDirectory(DatenOrdner() & "Fotos")
        Using bmp As New Bitmap(40, 30)
            bmp.Save(DatenOrdner() & "Fotos/sofa.png", Imaging.ImageFormat.Png)
        End Using
        TestUmgebung.SchreibeInventar("Haus.ivw", z)
        Dim haupt = TestUmgebung.StarteHauptfenster("Haus.ivw")
        TestUmgebung.Antworten(Function(f)
                                   Dim b = TryCast(f, frmAlleBilder)
                                   If b Is Nothing Then Return False
                                   TestUmgebung.KlickeZelle(b.tabFotos, 3, 2)
                                   b.btnDel.PerformClick()
                                   b.btnClose.PerformClick()
                                   Return True
                               End Function)
        haupt.mnuAlleBilder.PerformClick()
        ' Removing the image is checked in three places: the stored record, the main window's grid
        ' cell, and the file on disk.
        Assert.Equal("", TestUmgebung.LeseInventar("Haus.ivw")(0)(PfadFoto))
        Assert.Equal("", CStr(haupt.List1.GetData(1, PfadFoto) & ""))
        Assert.False(File.Exists(DatenOrdner() & "Fotos/sofa.png"))
        haupt.Hide()
    End Sub

    ' Ein Dokument wird einem Datensatz zugeordnet; "Nein" beim Entfernen lässt die Datei unverändert.
    <Fact>
    Public Sub DokumentZuordnenUndEntfernenAbbrechen()
        TestUmgebung.Leeren()
        Directory.CreateDirectory(DatenOrdner() & "Dokumente")
        File.WriteAllText(DatenOrdner() & "Dokumente/rechnung.pdf", "%PDF")
        TestUmgebung.SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim haupt = TestUmgebung.StarteHauptfenster("Haus.ivw")
        ' Builds a form handler that makes the same file and row selection each time and differs
        ' only in the button that aktion presses. This lets the assign and remove runs share their
        ' setup.
        Dim dokForm = Function(aktion As Action(Of frmDoksImport)) As Func(Of Form, Boolean)
                          Return Function(f)
                                     Dim d = TryCast(f, frmDoksImport)
                                     If d Is Nothing Then Return False
                                     d.filFiles.SelectedIndex = 0
                                     d.List1.Row = 1
                                     d.List1.Rows(1).Selected = True
                                     ' Setting SelectedIndex and Row alone raises no Click, so the
                                     ' clicks are simulated to let the form's click handlers see
                                     ' the selection.
                                     TestUmgebung.Klicken(d.filFiles)
                                     TestUmgebung.Klicken(d.List1)
                                     aktion(d)
                                     d.btnClose.PerformClick()
                                     Return True
                                 End Function
                      End Function
        TestUmgebung.Antworten(dokForm(Sub(d) d.btnDok1.PerformClick()))
        haupt.mnuDoksOrdnen.PerformClick()
        ' If the assert fails, the collected Meldungen are shown, so any message the form
        ' displayed explains why rechnung.pdf was not stored.
        Assert.True("rechnung.pdf" = TestUmgebung.LeseInventar("Haus.ivw")(0)(PfadDok1), String.Join(vbLf, Meldungen))
        ' A snapshot of the whole file is taken so that the cancelled removal can be compared byte
        ' for byte.
        Dim vorher = File.ReadAllText(DatenOrdner() & "Haus.ivw")
        ' Registered before the form handler, so the removal question that btnDelDok1 raises is
        ' answered with No.
        TestUmgebung.Antworten(TestUmgebung.MeldungMit(DialogResult.No))
        TestUmgebung.Antworten(dokForm(Sub(d) d.btnDelDok1.PerformClick()))
        haupt.mnuDoksOrdnen.PerformClick()
        ' Because the answer was No, Haus.ivw must be exactly as it was, including the assigned
        ' document.
        Assert.Equal(vorher, File.ReadAllText(DatenOrdner() & "Haus.ivw"))
        haupt.Hide()
    End Sub

End Class
