' Extras-Fenster frmExtras: Reiter nach Tag, E-Mail mit Liste und Textbausteinen, mailto, Hyperlinks,
' Daten der Versicherung (gespeichert, wieder geladen und von frmBrief gelesen).
Public Class ExtrasTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit calls Dispose after each test of this class, so StartTests.Aufraeumen runs once per
    ''' test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        StartTests.Aufraeumen()
    End Sub

    ' Öffnet frmExtras über den Menüpunkt des Hauptfensters; arbeit läuft darin und schließt es.
    Private Sub Extras(menue As ToolStripMenuItem, arbeit As Action(Of frmExtras))
        ' Fehler is cleared first, so only an error recorded during this dialog is rethrown. It is
        ' wrapped so the test fails with the original error as its inner exception.
        StartTests.Fehler = Nothing
        Antworten(StartTests.Dialog(Of frmExtras)(arbeit))
        menue.PerformClick()
        If StartTests.Fehler IsNot Nothing Then Throw New Exception("Im Dialog", StartTests.Fehler)
    End Sub

    Private Function Haupt() As frmHausrat
        Leeren()
        ' The first record has a service e-mail and the second has none. E-mail tests rely on that
        ' split.
        Dim kalt = NeueZeile("Kühlschrank", "Küche", "Küche")
        kalt(ServiceEmail) = "service@kalt.example"
        SchreibeInventar("Haus.ivw", kalt, NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim h = StarteHauptfenster("Haus.ivw")
        h.Hide()
        Return h
    End Function

    <Fact>
    Public Sub ReiterNachMenue()
        Dim h = Haupt()
        Dim reiter As New List(Of String)
        ' Each menu item opens the same window on a different tab. The expected names follow this
        ' order.
        For Each m In {h.mnuProgramme, h.mnuEmailSenden, h.HyperlinksToolStripMenuItem, h.mnuInfVers}
            Extras(m, Sub(x)
                          reiter.Add(x.TabControl1.SelectedTab.Name)
                          x.btnClose.PerformClick()
                      End Sub)
        Next
        Assert.Equal({"TabPage2", "TabPage5", "TabPage6", "TabVers"}, reiter)
    End Sub

    <Fact>
    Public Sub EmailMitListeUndTextbaustein()
        Dim h = Haupt()
        Directory.CreateDirectory(PfadADR & "Textbausteine")
        ' The file name without extension becomes the caption of the single text block. The file
        ' is written in the system default encoding.
        File.WriteAllText(PfadADR & "Textbausteine/Gruß.txt", "Mit freundlichen Gruessen" & vbCrLf & "Erika", System.Text.Encoding.Default)
        Dim adresse, betreff, baustein, text, listenAdresse As String
        Dim sichtbar As Integer
        Extras(h.mnuEmailSenden, Sub(x)
                                     adresse = x.TextBox1.Text : betreff = x.txtBetreff.Text
                                     ' Rows are counted from 1, skipping the header. Only the one
                                     ' record with an e-mail address stays visible.
                                     sichtbar = Enumerable.Range(1, x.List1.Rows.Count - 1).Count(Function(r) x.List1.Rows(r).Visible)
                                     baustein = If(x.txtBst2.Visible, "", x.txtBst1.Text)
                                     ' Clicking the block inserts its text after a leading line
                                     ' break.
                                     Klicken(x.txtBst1)
                                     text = x.TextBox.Text
                                     x.DelVorname.PerformClick()
                                     ' After DelVorname, selecting row 1 and clicking the list
                                     ' fills the address in again from that row.
                                     x.List1.Row = 1
                                     Klicken(x.List1)
                                     listenAdresse = x.TextBox1.Text
                                     x.btnClose.PerformClick()
                                 End Sub)
        Assert.Equal("service@kalt.example", adresse)
        Assert.Equal("Kühlschrank", betreff)
        Assert.Equal(1, sichtbar)
        Assert.Equal("Gruß", baustein)
        Assert.Equal(vbCrLf & "Mit freundlichen Gruessen" & vbCrLf & "Erika", text)
        Assert.Equal("service@kalt.example", listenAdresse)
    End Sub

    <Fact>
    Public Sub MailtoText()
        Dim h = Haupt()
        Dim leer, bereit As Boolean
        Dim mailto As String = ""
        Extras(h.mnuEmailSenden, Sub(x)
                                     ' With the address cleared the send button is disabled.
                                     ' Typing an address enables it again.
                                     x.DelVorname.PerformClick()
                                     leer = x.Button8.Enabled
                                     x.TextBox1.Text = "a@b.example"
                                     bereit = x.Button8.Enabled
                                     x.txtBetreff.Text = "Gerät defekt"
                                     x.TextBox.Text = "Hallo," & vbCrLf & "bitte & danke"
                                     x.Button8.PerformClick()
                                     mailto = x.TextBox3.Text
                                     x.btnClose.PerformClick()
                                 End Sub)
        Assert.False(leer)
        Assert.True(bereit)
        ' Subject and body are percent-encoded as UTF-8: "ä" becomes %C3%A4, a space %20, a comma
        ' %2C, the line break %0D%0A and "&" %26.
        Assert.Equal("mailto:a@b.example?subject=Ger%C3%A4t%20defekt&body=Hallo%2C%0D%0Abitte%20%26%20danke", mailto)
    End Sub

    <Fact>
    Public Sub HyperlinksGespeichertUndGeladen()
        Dim h = Haupt()
        Extras(h.HyperlinksToolStripMenuItem, Sub(x)
                                                  x.lblText_1.Text = "Bank" : x.txtLink_1.Text = "https://bank.example"
                                                  ' Link 10 checks the last field. Its space must come
                                                  ' back unchanged after saving and reopening.
                                                  x.lblText_10.Text = "Zehn" : x.txtLink_10.Text = "https://zehn.example/a b"
                                                  x.btnSaveLinks.PerformClick()
                                                  x.btnClose.PerformClick()
                                              End Sub)
        Dim gelesen As String = ""
        Extras(h.HyperlinksToolStripMenuItem, Sub(x)
                                                  gelesen = String.Join("|", x.lblText_1.Text, x.txtLink_1.Text, x.lblText_10.Text, x.txtLink_10.Text)
                                                  x.btnClose.PerformClick()
                                              End Sub)
        Assert.Equal("Bank|https://bank.example|Zehn|https://zehn.example/a b", gelesen)
    End Sub

    <Fact>
    Public Sub VersicherungGespeichertUndVonBriefGelesen()
        Dim h = Haupt()
        Extras(h.mnuInfVers, Sub(x)
                                 x.txtVers_1.Text = "Muster Versicherung AG" : x.txtVers_2.Text = "HR-4711"
                                 x.txtVers_9.Text = "12345" : x.txtVers_12.Text = "Musterstadt" : x.txtVers_13.Text = "Hauptstraße 1"
                                 x.txtVers_10.Text = "Zeile 1" & vbCrLf & "Zeile 2"
                                 ' KeyDown is raised on the first field before closing, so the
                                 ' field's key handler runs as it would when a user types.
                                 Ausloesen(x.txtVers_1, "OnKeyDown", New KeyEventArgs(Keys.A))
                                 x.btnClose.PerformClick()
                             End Sub)
        Dim anmerkung As String = "", brief As String = "", anrede As Object = Nothing
        Extras(h.mnuInfVers, Sub(x)
                                 anmerkung = x.txtVers_10.Text
                                 x.btnClose.PerformClick()
                             End Sub)
        ' The letter box is answered before mnuBrief opens it. btnLoadAdrVers fills the recipient
        ' from the stored insurance data.
        Antworten(StartTests.Dialog(Of frmBrief)(Sub(b)
                                                     b.btnLoadAdrVers.PerformClick()
                                                     brief = String.Join("|", b.txtNachname.Text, b.txtPlZ.Text, b.txtOrt.Text, b.txtStrasse.Text, b.txtBetreff.Text)
                                                     anrede = b.List1.GetData(b.List1.Row, 9)
                                                     b.Close()
                                                 End Sub))
        h.mnuBrief.PerformClick()
        Assert.Equal("Zeile 1" & vbCrLf & "Zeile 2", anmerkung)
        ' No .dat files may remain in the data folder after saving.
        Assert.Empty(Directory.GetFiles(DatenOrdner(), "*.dat"))
        ' The name, postcode, town and street come from fields 1, 9, 12 and 13. The subject puts
        ' "Versicherungs-Nr.: " before field 2.
        Assert.Equal("Muster Versicherung AG|12345|Musterstadt|Hauptstraße 1|Versicherungs-Nr.: HR-4711", brief)
        ' Die Anschrift der Versicherung ändert die Zeile des aktuellen Empfängers nicht.
        Assert.NotEqual("Firma", CStr(anrede))
    End Sub

End Class
