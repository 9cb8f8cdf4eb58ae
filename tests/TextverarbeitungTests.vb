' Die Textverarbeitung, geöffnet über Extras › Textverarbeitung des Hauptfensters.
Public Class TextverarbeitungTests

    ''' <summary>
    ''' Writes a one-record Haus.ivw, starts the main window on it and queues an answer that runs
    ''' the action inside the modal editor and then closes it through its own menu. Callers run
    ''' Leeren first. Answers the action queues are served by the inner timer that Uhr_Tick starts
    ''' while this answer runs.
    ''' </summary>
    Private Sub MitTextverarbeitung(aktion As Action(Of frmTextverarbeitung))
        TestUmgebung.SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim haupt = TestUmgebung.StarteHauptfenster("Haus.ivw")
        TestUmgebung.Antworten(Function(f)
                                   Dim tv = TryCast(f, frmTextverarbeitung)
                                   If tv Is Nothing Then Return False
                                   aktion(tv)
                                   tv.mnuSchliessen.PerformClick()
                                   Return True
                               End Function)
        ' The click returns only after the editor has closed, so values the action captured can be
        ' asserted afterwards.
        haupt.TextverarbeitungToolStripMenuItem.PerformClick()
        haupt.Hide()
    End Sub

    ' Eine Tabelle mit 2 x 3 Zellen und zwei Sonderzeichen landen in der gespeicherten RTF-Datei.
    <Fact>
    Public Sub TabelleUndSonderzeichenInRtf()
        TestUmgebung.Leeren()
        Dim datei As String = Path.Combine(DatenOrdner(), "brief.rtf")
        MitTextverarbeitung(Sub(tv)
                                ' Each dialog's answer is queued before the menu click that opens
                                ' it, because the click blocks until the dialog is closed.
                                TestUmgebung.Antworten(Function(f)
                                                           Dim t = TryCast(f, frmTable)
                                                           If t Is Nothing Then Return False
                                                           ' 2 rows by 3 columns give 6 cells, the count
                                                           ' checked in the file.
                                                           t.updownRows.Value = 2
                                                           t.updownColumns.Value = 3
                                                           t.OK_Button.PerformClick()
                                                           Return True
                                                       End Function)
                                tv.mnuTabelle.PerformClick()
                                TestUmgebung.Antworten(Function(f)
                                                           Dim s = TryCast(f, frmSonderzeichen)
                                                           If s Is Nothing Then Return False
                                                           ' Clicking two character fields inserts their
                                                           ' characters, which must then show up as escapes in
                                                           ' the RTF.
                                                           TestUmgebung.Klicken(s.TextBox169)
                                                           TestUmgebung.Klicken(s.TextBox228)
                                                           s.btnOK.PerformClick()
                                                           Return True
                                                       End Function)
                                tv.mnuSonderzeichen.PerformClick()
                                TestUmgebung.Antworten(TestUmgebung.Dateiwahl(datei))
                                tv.mnuSpeichern.PerformClick()
                            End Sub)
        Dim rtf As String = File.ReadAllText(datei)
        ' Cells are counted either as literal tab characters or as \tab control words. Removing
        ' each 4-character \tab shortens the text by 4, so the length difference divided by 4
        ' counts them, and the total must be 6.
        Assert.Equal(6, rtf.Count(Function(c) c = ControlChars.Tab) + (rtf.Length - rtf.Replace("\tab", "").Length) \ 4)
        ' RTF writes characters outside ASCII as \'hh escapes. The text is lowered because the hex
        ' digits may be written in upper case.
        Assert.Contains("\'a9\'e4", rtf.ToLower())
    End Sub

    ' Eine Textdatei öffnen und als Text wieder speichern.
    <Fact>
    Public Sub TextdateiOeffnenUndSpeichern()
        TestUmgebung.Leeren()
        Dim quelle As String = Path.Combine(DatenOrdner(), "notiz.txt")
        Dim ziel As String = Path.Combine(DatenOrdner(), "kopie.txt")
        ' The file is written and later read back with Encoding.Default, so the umlaut survives
        ' only if the editor opens and saves text in that same encoding.
        File.WriteAllText(quelle, "Garantie für Waschmaschine", System.Text.Encoding.Default)
        Dim gelesen As String = ""
        MitTextverarbeitung(Sub(tv)
                                TestUmgebung.Antworten(TestUmgebung.Dateiwahl(quelle))
                                tv.mnuOeffnen.PerformClick()
                                ' The text is read right after opening, before the appended words
                                ' change it.
                                gelesen = tv.rtbText.Text
                                tv.rtbText.AppendText(" bis 2028")
                                TestUmgebung.Antworten(TestUmgebung.Dateiwahl(ziel))
                                tv.mnuSpeichern.PerformClick()
                            End Sub)
        Assert.Equal("Garantie für Waschmaschine", gelesen)
        Assert.Equal("Garantie für Waschmaschine bis 2028", File.ReadAllText(ziel, System.Text.Encoding.Default))
    End Sub

    ' Eine Textdatei von 77 Zeilen mit Windows-Zeilenenden (CR LF) wird auf zwei Seiten gedruckt,
    ' ohne eine Zeile zu verlieren.
    <Fact>
    Public Sub LangerTextAufZweiSeiten()
        TestUmgebung.Leeren()
        Dim datei As String = Path.Combine(DatenOrdner(), "lang.txt")
        ' The 77 lines are joined with CR LF and have no trailing line break.
        File.WriteAllText(datei, String.Join(vbCrLf, Enumerable.Range(1, 77).Select(Function(i) "Zeile " & i)))
        Dim bilder As Drawing.Printing.PreviewPageInfo() = Nothing
        MitTextverarbeitung(Sub(tv)
                                TestUmgebung.Antworten(TestUmgebung.Dateiwahl(datei))
                                tv.mnuOeffnen.PerformClick()
                                ' The callback is set before the print menu is clicked so that it
                                ' receives the preview pages of this print.
                                FensterTests.VorschauSeiten(Sub(s) bilder = s)
                                tv.mnuDrucken.PerformClick()
                            End Sub)
        ' Two pages whose images hold 77 text lines in all, so no line is lost or doubled at the
        ' page break.
        Assert.Equal(2, bilder.Length)
        Assert.Equal(77, bilder.Sum(Function(b) FensterTests.Textzeilen(b.Image).Count))
    End Sub

End Class
