Imports System.Drawing.Printing

''' <summary>
''' Every test follows one pattern. It writes a fresh inventory, registers responders for the
''' windows its click will open, clicks, and then asserts on values the responders captured. The
''' responders are registered before the click, and the asserts read their results right after it,
''' so the click returns only once those windows are done.
''' </summary>
Public Class FensterTests

    ' Rendert die Seiten einer Druckvorschau über einen PreviewPrintController und schließt sie.
    Friend Shared Function Seiten(vorschau As PrintPreviewDialog) As PreviewPageInfo()
        Dim pc As New PreviewPrintController
        ' Swapping in a PreviewPrintController makes Print render each page into an in-memory
        ' image instead of sending it to a printer. The controller keeps those images for
        ' GetPreviewPageInfo.
        vorschau.Document.PrintController = pc
        vorschau.Document.Print()
        ' The pages are already held by pc, so the preview can be closed before they are returned.
        ' Closing it ends the dialog the responder is answering.
        vorschau.Close()
        Return pc.GetPreviewPageInfo()
    End Function

    ' True, wenn auf der Seite unterhalb von ab etwas gezeichnet ist (ein dunkler Bildpunkt).
    Private Shared Function Beschrieben(seite As Image, Optional ab As Integer = 0) As Boolean
        ' Bottom is exclusive and is at least 1 for every strip, so with the default ab of 0 any
        ' dark pixel makes this True. With ab = 150, strips ending within the top 150 pixel rows
        ' are ignored.
        Return Textzeilen(seite).Any(Function(z) z.Bottom > ab)
    End Function

    ' Die Textzeilen einer Seite: je Streifen aufeinanderfolgender Bildpunktzeilen mit dunklen
    ' Punkten das Rechteck um diese Punkte, von oben nach unten.
    Friend Shared Function Textzeilen(seite As Image) As List(Of Rectangle)
        Dim zeilen As New List(Of Rectangle)
        Using bmp As New Bitmap(seite)
            ' Locking as Format32bppArgb gives one Integer per pixel, whatever the source image's
            ' own format, so the pixels can be copied into an Integer array.
            Dim daten = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
            ' Stride is in bytes, so Stride \ 4 is the number of Integers per pixel row, including
            ' any padding. The array holds exactly the locked buffer.
            Dim px((daten.Stride \ 4) * bmp.Height - 1) As Integer
            Runtime.InteropServices.Marshal.Copy(daten.Scan0, px, 0, px.Length)
            ' The bits are unlocked right after the copy. From here on only the array px is read.
            bmp.UnlockBits(daten)
            Dim streifen As Rectangle = Rectangle.Empty
            For y As Integer = 0 To bmp.Height - 1
                ' links and rechts remain -1 when the row has no dark pixel. That -1 is how the
                ' branch below recognises an empty row.
                Dim links As Integer = -1, rechts As Integer = -1
                For x As Integer = 0 To bmp.Width - 1
                    ' The row offset is taken from the stride, not the width, so padding at a
                    ' row's end is skipped.
                    Dim c = Color.FromArgb(px(y * daten.Stride \ 4 + x))
                    ' A pixel counts as ink only if it is mostly opaque and darker than mid
                    ' brightness. Black passes. A light grey of 200,200,200 has brightness about
                    ' 0.78 and does not.
                    If c.A > 128 AndAlso c.GetBrightness() < 0.5 Then
                        If links < 0 Then links = x
                        rechts = x
                    End If
                Next
                ' A row with ink either starts a one-pixel-high strip or is merged into the
                ' current strip by Union. An empty row closes the strip. Example: ink in columns 5
                ' to 40 on rows 10 to 12, then an empty row 13, gives Rectangle(5, 10, 36, 3).
                If links >= 0 And streifen.IsEmpty Then
                    streifen = New Rectangle(links, y, rechts - links + 1, 1)
                ElseIf links >= 0 Then
                    streifen = Rectangle.Union(streifen, New Rectangle(links, y, rechts - links + 1, 1))
                ElseIf Not streifen.IsEmpty Then
                    zeilen.Add(streifen) : streifen = Rectangle.Empty
                End If
            Next
            ' A strip that reaches the last pixel row is never followed by an empty row, so it is
            ' added here.
            If Not streifen.IsEmpty Then zeilen.Add(streifen)
        End Using
        Return zeilen
    End Function

    ' Antwortet auf die nächste Druckvorschau: gibt ihre Seiten an nimm und schließt sie.
    Friend Shared Sub VorschauSeiten(nimm As Action(Of PreviewPageInfo()))
        ' The responder returns False for every form that is not a print preview, so nimm receives
        ' only the preview's pages.
        Antworten(Function(f)
                      If TypeOf f IsNot PrintPreviewDialog Then Return False
                      nimm(Seiten(CType(f, PrintPreviewDialog)))
                      Return True
                  End Function)
    End Sub

    ' Antwortet auf den nächsten Druck- oder Seitendialog mit OK.
    Private Shared Sub DruckdialogOK()
        Antworten(Function(f)
                      ' The print and page-setup dialogs appear as a plain form with an OK button.
                      ' The common dialog that opened the form is read from the form's private
                      ' owner field.
                      Dim ok = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "OK")
                      ' With ?., a form without an owner field yields Nothing, which fails both
                      ' TypeOf tests below, so that form is not answered.
                      Dim dialog = f.GetType().GetField("owner", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f)
                      If ok Is Nothing OrElse (TypeOf dialog IsNot PrintDialog AndAlso TypeOf dialog IsNot PageSetupDialog) Then Return False
                      ok.PerformClick()
                      Return True
                  End Function)
    End Sub

    Private Shared Function Hauptfenster() As frmHausrat
        Leeren()
        ' The tests in this class expect Sofa in list row 2 and Lampe in row 1. Only Sofa gets a
        ' Hersteller value.
        Dim sofa = NeueZeile("Sofa", "Möbel", "Wohnzimmer")
        sofa(Hersteller) = "Polstermann"
        SchreibeInventar("Wohnung.ivw", sofa, NeueZeile("Lampe", "Licht", "Flur"))
        Return StarteHauptfenster("Wohnung.ivw")
    End Function

    ' Symbol "Karteikarte DIN A4": das Fenster öffnet, Drucken zeigt die Seite mit dem Artikel
    ' (unter der Kopfzeile) in der Vorschau.
    <Fact>
    Public Sub SeiteA4ZeigtArtikelUndDrucktIhn()
        Dim haupt = Hauptfenster()
        ' Selecting row 2 loads the Sofa record into the text fields, which the next line checks.
        haupt.List1.Row = 2
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
        haupt.tlbListeDrucken.PerformClick()
        Warten()
        Dim seite = Application.OpenForms.OfType(Of frmDruckSeite)().Single()
        Assert.True(seite.Visible)

        Dim bilder As PreviewPageInfo() = Nothing
        ' The preview responder is registered before btnDrucken is clicked, because the preview
        ' opens inside that click.
        VorschauSeiten(Sub(s) bilder = s)
        seite.btnDrucken.PerformClick()
        Assert.Equal(1, bilder.Length)
        ' The threshold of 150 pixel rows skips the header, so only ink further down the page
        ' makes this pass.
        Assert.True(Beschrieben(bilder(0).Image, 150))
        Assert.True(seite.tlsSeite.Visible)
        seite.Close()
        haupt.Hide()
    End Sub

    ' Menü "Drucken Karteikarte DIN A5": die Vorschau im Fenster ist eine beschriebene A5-Seite.
    <Fact>
    Public Sub KarteikarteIstEineA5Seite()
        Dim haupt = Hauptfenster()
        Dim bilder As PreviewPageInfo() = Nothing
        ' This responder prints the card form's own document into a preview controller. It then
        ' closes the form through its close button, so the menu click can return.
        Antworten(Function(f)
                      Dim karte = TryCast(f, frmKarteikarte)
                      If karte Is Nothing Then Return False
                      Dim pc As New PreviewPrintController
                      karte.docKarte.PrintController = pc
                      karte.docKarte.Print()
                      bilder = pc.GetPreviewPageInfo()
                      karte.btnSchliessen.PerformClick()
                      Return True
                  End Function)
        haupt.mnuDruckKartei.PerformClick()
        Assert.Equal(1, bilder.Length)
        ' PhysicalSize is in hundredths of an inch. A5 is 148 × 210 mm, about 5.83 × 8.27 inches,
        ' which gives 583 × 827.
        Assert.Equal(New Size(583, 827), bilder(0).PhysicalSize)
        Assert.True(Beschrieben(bilder(0).Image))
        haupt.Hide()
    End Sub

    ' Die Aufträge, die CUPS abgeschlossen hat; NeuerAuftrag wartet bis zu 30 s auf einen weiteren.
    Private Shared Function Auftraege() As String
        ' lpstat -W completed -o lists the jobs CUPS has completed. Only the whole output text is
        ' used, as a snapshot to compare against.
        Return Process.Start(New ProcessStartInfo("lpstat", "-W completed -o") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
    End Function
    Private Shared Function NeuerAuftrag(vorher As String) As Boolean
        ' There are 60 tries with 500 ms between them, so the wait is about 30 seconds. Any change
        ' in the listing counts as a new job.
        For i As Integer = 1 To 60
            If Auftraege() <> vorher Then Return True
            Threading.Thread.Sleep(500)
        Next
        Return False
    End Function

    ' Karteikarte, "Drucken...": nach OK im Druckdialog erhält der Drucker die Karte, obwohl die
    ' Vorschau im Fenster sie schon gezeichnet hat.
    <Fact>
    Public Sub KarteikarteDrucktNachDemDruckdialog()
        Dim haupt = Hauptfenster()
        Dim vorher = Auftraege()
        Antworten(Function(f)
                      Dim karte = TryCast(f, frmKarteikarte)
                      If karte Is Nothing Then Return False
                      ' The click is posted with BeginInvoke and runs only once the card form's
                      ' message loop processes it. That lets the responder return first.
                      karte.BeginInvoke(New Action(Sub()
                                                       Warten()
                                                       karte.btnDrucken.PerformClick()
                                                       karte.Close()
                                                   End Sub))
                      Return True
                  End Function)
        ' This OK responder is for the print dialog that btnDrucken opens. It has to exist before
        ' the menu click starts the chain.
        DruckdialogOK()
        haupt.mnuDruckKartei.PerformClick()
        Assert.True(NeuerAuftrag(vorher))
        haupt.Hide()
    End Sub

    ' "Drucken Liste Beschreibung und Raum": der Druckknopf der Vorschau druckt die Liste.
    <Fact>
    Public Sub VorschauDrucktUeberIhrenDruckknopf()
        Dim haupt = Hauptfenster()
        Dim vorher = Auftraege()
        Antworten(Function(f)
                      If TypeOf f IsNot PrintPreviewDialog Then Return False
                      ' The first control of the preview dialog is taken as its ToolBar, and
                      ' Buttons(0) as its print button.
                      Dim leiste = CType(f.Controls(0), ToolBar)
                      f.BeginInvoke(New Action(Sub()
                                                   Warten()
                                                   ' OnButtonClick is protected, so it is invoked by
                                                   ' reflection. It raises ButtonClick for the first
                                                   ' button just as a mouse click would.
                                                   GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(leiste, {New ToolBarButtonClickEventArgs(leiste.Buttons(0))})
                                                   f.Close()
                                               End Sub))
                      Return True
                  End Function)
        haupt.mnuListeDrucken.PerformClick()
        Assert.True(NeuerAuftrag(vorher))
        haupt.Hide()
    End Sub

    ' Die Liste druckt große Umlaute mit ihren Punkten: dieselbe Liste mit "Ö"/"Ü" statt "O"/"U"
    ' hat mehr dunkle Bildpunkte.
    <Fact>
    Public Sub ListeDrucktUmlautPunkte()
        Dim haupt = Hauptfenster()
        Dim punkte As New List(Of Integer)
        ' The two runs print the same list and differ only in the capital letters. Ö and Ü in the
        ' first run, O and U in the second.
        For Each wort In {"ÖÖÖÖÖÖ", "OOOOOO"}
            haupt.List1.SetData(1, Beschreibung, wort)
            haupt.List1.SetData(1, Raum, wort.Replace("Ö", "Ü").Replace("O", "U"))
            ' The sum of strip heights counts the pixel rows carrying ink. Dots above capitals add
            ' rows above the letters, so the umlaut run should give the larger sum.
            VorschauSeiten(Sub(s) punkte.Add(Textzeilen(s(0).Image).Sum(Function(z) z.Height)))
            haupt.mnuListeDrucken.PerformClick()
        Next
        Assert.True(punkte(0) > punkte(1), String.Join(" ", punkte))
        haupt.Hide()
    End Sub

    ' Der Druckknopf unter "Anmerkungen": eine lange Anmerkung, deren Zeilen auf Papier umbrechen,
    ' steht ganz auf einer Seite, bis zu ihrer letzten, kurzen Zeile.
    <Fact>
    Public Sub LangeAnmerkungAufEinerSeite()
        Dim haupt = Hauptfenster()
        ' The note has 24 lines. Each is "Zeile n" followed by six copies of a 27-character
        ' phrase, more than 160 characters, and the short line "Ende" comes last.
        haupt.txtAnm.Text = String.Join(vbCrLf, Enumerable.Range(1, 24).Select(Function(i) "Zeile " & i & String.Concat(Enumerable.Repeat(" Bezug aus Leinen, waschbar", 6)))) & vbCrLf & "Ende"
        Dim doc = haupt.grdPrint.PrintParameters.PrintDocument, pc As New PreviewPrintController
        ' The controller is swapped in the BeginPrint handler because printing starts inside
        ' cmdPrintAnm's click. A PreviewPrintController set at that moment still receives every
        ' page.
        AddHandler doc.BeginPrint, Sub() doc.PrintController = pc
        ' There is one OK responder for each of the two dialogs the button's print path shows.
        DruckdialogOK()
        DruckdialogOK()
        haupt.cmdPrintAnm.PerformClick()
        Dim bilder = pc.GetPreviewPageInfo()
        Assert.Equal(1, bilder.Length)
        Dim zeilen = Textzeilen(bilder(0).Image)
        ' The last strip must be less than a quarter as wide as the widest. That proves the short
        ' final line "Ende" landed on this single page. The message lists all strips.
        Assert.True(zeilen.Last().Width * 4 < zeilen.Max(Function(z) z.Width), String.Join(" ", zeilen))
        haupt.Hide()
    End Sub

    ' Drucken › Etiketten drucken: ein Bogen mit allen 24 Etiketten ist eine Seite.
    <Fact>
    Public Sub EtikettenbogenIstEineSeite()
        Dim haupt = Hauptfenster()
        Dim bilder As PreviewPageInfo() = Nothing
        Antworten(Function(f)
                      Dim et = TryCast(f, frmEtiketten)
                      If et Is Nothing Then Return False
                      et.chkMFAw.Checked = True
                      et.List1.Rows(1).Selected = True
                      et.List1.Rows(2).Selected = True
                      ' Twelve clicks with two rows selected match the 24 labels of one sheet.
                      For i As Integer = 1 To 12
                          et.Button3.PerformClick()
                      Next
                      ' Printing and closing are posted, so the responder has returned before the
                      ' print dialog and the preview open.
                      et.BeginInvoke(New Action(Sub()
                                                    et.btnPrint.PerformClick()
                                                    et.Close()
                                                End Sub))
                      Return True
                  End Function)
        DruckdialogOK()
        VorschauSeiten(Sub(s) bilder = s)
        haupt.mnuEtiketten.PerformClick()
        Assert.Equal(1, bilder.Length)
        haupt.Hide()
    End Sub

    ' "Drucken mit Auswahl Zeilen + Spalten": gedruckt werden die gewählten Spalten der angezeigten
    ' oder der markierten Zeilen. (Die Antworten klicken über BeginInvoke: ein Dialog, den eine
    ' Antwort selbst öffnet, bekäme unter Mono keine Antwort mehr.)
    <Theory>
    <InlineData(False, 3)>
    <InlineData(True, 2)>
    Public Sub AuswahlDrucktGewaehlteZeilenUndSpalten(nurMarkierte As Boolean, zeilen As Integer)
        Dim haupt = Hauptfenster()
        For r As Integer = 1 To haupt.List1.Rows.Count - 1
            ' Only row 2 is marked, so the marked-only case prints one record and the other case
            ' prints both.
            haupt.List1.Rows(r).Selected = (r = 2)
        Next
        Dim druck As frmPrintAuswSp = Nothing
        Dim bilder As PreviewPageInfo() = Nothing
        Dim zeilenGedruckt As Integer, herstellerDa, kategorieDa As Boolean
        Antworten(Function(f)
                      ' The druck guard answers only the first selection form. Later appearances
                      ' are left to the closing responder below.
                      If TypeOf f IsNot frmPrintAuswSp OrElse druck IsNot Nothing Then Return False
                      druck = CType(f, frmPrintAuswSp)
                      ' The checklist omits the first two grid columns, so grid column c is item c
                      ' - 2.
                      druck.clbSpalten.SetItemChecked(Hersteller - 2, True)
                      druck.clbSpalten.SetItemChecked(Kategorie - 2, False)
                      druck.optMarkiert.Checked = nurMarkierte
                      druck.BeginInvoke(New Action(AddressOf druck.btnDrucken.PerformClick))
                      Return True
                  End Function)
        Antworten(Function(f)
                      If TypeOf f IsNot PrintPreviewDialog Then Return False
                      ' The grid state is captured while the preview is open, that is, as it was
                      ' when printed.
                      zeilenGedruckt = druck.grdDruck.Rows.Count
                      herstellerDa = druck.grdDruck.Cols(Hersteller).Visible
                      kategorieDa = druck.grdDruck.Cols(Kategorie).Visible
                      bilder = Seiten(CType(f, PrintPreviewDialog))
                      Return True
                  End Function)
        Antworten(Function(f)
                      ' The selection form is closed only after the preview's pages have been
                      ' captured.
                      If f IsNot druck OrElse bilder Is Nothing Then Return False
                      f.Close()
                      Return True
                  End Function)
        haupt.mnuPrintAusw.PerformClick()
        Assert.Equal(1, bilder.Length)
        ' The expected counts include one row besides the records: 3 when both records print, 2
        ' when only the marked row does.
        Assert.Equal(zeilen, zeilenGedruckt)
        Assert.True(herstellerDa)
        Assert.False(kategorieDa)
        haupt.Hide()
    End Sub

    ' Suchfenster, Knopf Spaltenauswahl: Häkchen mit den Spaltenüberschriften; OK blendet die
    ' abgewählten Spalten aus und die gewählten ein.
    <Fact>
    Public Sub SpaltenauswahlBlendetSpaltenEinUndAus()
        Dim haupt = Hauptfenster()
        Dim geklickt, gewaehlt, raumDa, kaufdatumDa As Boolean, beschriftung As String = ""
        Antworten(Function(f)
                      ' The geklickt flag keeps this responder to the first appearance of the
                      ' search form. The later answer to the same form happens only after the
                      ' column choice.
                      If TypeOf f IsNot frmSuchen OrElse geklickt Then Return False
                      geklickt = True
                      f.BeginInvoke(New Action(AddressOf CType(f, frmSuchen).Button3.PerformClick))
                      Return True
                  End Function)
        Antworten(Function(f)
                      Dim ausw = TryCast(f, frmSpaltenAusw)
                      If ausw Is Nothing Then Return False
                      ' The caption is saved before the changes so it can be compared with the
                      ' grid's column caption.
                      beschriftung = CStr(ausw.clbSpalten.Items(Raum - 2))
                      ausw.clbSpalten.SetItemChecked(Raum - 2, False)
                      ausw.clbSpalten.SetItemChecked(Kaufdatum - 2, True)
                      ausw.OK_Button.PerformClick()
                      gewaehlt = True
                      Return True
                  End Function)
        Antworten(Function(f)
                      ' gewaehlt is set only after OK in the column dialog, so the visibility read
                      ' here reflects that choice.
                      If TypeOf f IsNot frmSuchen OrElse Not gewaehlt Then Return False
                      raumDa = SuchForm.grdTabelle.Cols(Raum).Visible
                      kaufdatumDa = SuchForm.grdTabelle.Cols(Kaufdatum).Visible
                      f.Close()
                      Return True
                  End Function)
        haupt.btnFormSuche.PerformClick()
        Assert.Equal(SuchForm.grdTabelle.Cols(Raum).Caption, beschriftung)
        Assert.False(raumDa)
        Assert.True(kaufdatumDa)
        haupt.Hide()
    End Sub

End Class
