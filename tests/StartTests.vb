Imports System.Reflection

' Startfenster frmSplash: Datenbank anlegen, umbenennen, löschen, öffnen, Datenpfad, USB-Kopien, Import.
' Die Arbeit im Startfenster läuft in dessen modaler Schleife (BeginInvoke), damit die Antworten
' für die Dialoge darin der Reihe nach greifen. Ein Ordner /u/ steht für den USB-Stick.
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Absolute path; the stick tests delete and recreate it, and each removes it at its end.
    ''' </summary>
    Private Const Stick As String = "/u/"
    ''' <summary>
    ''' Set when the work inside a dialog throws; Startfenster rethrows it after the main window has
    ''' started.
    ''' </summary>
    Friend Shared Fehler As Exception
    ''' <summary>
    ''' Forms already given an answer; a form is answered at most once, and every entry is disposed
    ''' in Aufraeumen.
    ''' </summary>
    Private Shared ReadOnly Erledigt As New HashSet(Of Form)

    ' Startet das Hauptfenster; im Startfenster läuft arbeit, danach die Antworten für dessen Dialoge.
    Private Function Startfenster(arbeit As Action(Of frmSplash), ParamArray danach() As Func(Of Form, Boolean)) As frmHausrat
        ' Reset so an error left by an earlier test cannot fail this one.
        Fehler = Nothing
        ' The splash answer is queued first, then the answers for dialogs opened from its work, in
        ' the given order.
        Antworten(Dialog(Of frmSplash)(arbeit))
        For Each d In danach : Antworten(d) : Next
        ' The default instance from My.Forms; the data path test clears its field to get a fresh
        ' one.
        Dim haupt As frmHausrat = Global.Hausratverwaltung.My.MyProject.Forms.frmHausrat
        ' Showing it and pumping messages once runs the start, during which the splash and the
        ' queued answers run; the window is hidden again afterwards.
        haupt.Show()
        Application.DoEvents()
        haupt.Hide()
        ' The test fails with the dialog's exception as inner exception.
        If Fehler IsNot Nothing Then Throw New Exception("Im Dialog", Fehler)
        Return haupt
    End Function

    ' Antwort für den nächsten Dialog T: arbeit läuft in dessen modaler Schleife und schließt ihn.
    Friend Shared Function Dialog(Of T As Form)(arbeit As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   ' Other form types are left to the other answers.
                   If TypeOf f IsNot T Then Return False
                   ' Erst wenn keine Meldung mehr offen ist (z. B. aus Load), wie bei einem Benutzer.
                   If Application.OpenForms.Cast(Of Form).Any(Function(o) o.Visible AndAlso o.GetType().Name.Contains("MessageBox")) Then Return False
                   ' HashSet.Add returns False for a form already handled, so repeated checks on
                   ' the same open form never queue the work twice.
                   If Not Erledigt.Add(f) Then Return False
                   ' Ein Fehler in der Arbeit schließt den Dialog ohne FormClosed (sonst endet frmHausrat mit End).
                   f.BeginInvoke(Sub()
                                     Try
                                         ' Runs after this answer has returned True, once the form
                                         ' processes its messages inside its ShowDialog.
                                         arbeit(CType(f, T))
                                     Catch ex As Exception
                                         ' Stored rather than rethrown, because this runs in the
                                         ' dialog's loop, outside any test code that could catch
                                         ' it.
                                         Fehler = ex
                                         f.Hide()
                                     End Try
                                 End Sub)
                   ' True marks the form as handled by this answer.
                   Return True
               End Function
    End Function

    ' Leerer Datenordner mit Haus.ivw (Sofa) und ein leerer Ersatz-Stick.
    Private Shared Sub LeererStickUndSofa()
        Leeren()
        ' Removes the files of an earlier stick test, then recreates the folder empty.
        If Directory.Exists(Stick) Then Directory.Delete(Stick, True)
        Directory.CreateDirectory(Stick)
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
    End Sub

    ' Trägt den Ersatz-Stick in die Laufwerksliste ein und klickt die Kopier-Schaltfläche.
    Private Function StickKopie(Of T As Form)(knopf As Func(Of T, Button)) As Func(Of Form, Boolean)
        Return Dialog(Of T)(Sub(f)
                                ' The list is found by control name, so one lambda serves
                                ' frmDatenToUsb and frmAuswahlUSB alike.
                                Dim liste As ListBox = CType(f.Controls("ListBox1"), ListBox)
                                ' The entry is the stick path followed by " [Stick]", selected as
                                ' index 0.
                                liste.Items.Add(Stick & " [Stick]")
                                liste.SelectedIndex = 0
                                ' Enabled before clicking, since PerformClick does nothing on a
                                ' disabled button.
                                knopf(f).Enabled = True
                                knopf(f).PerformClick()
                                ' Closing after the copy ends the dialog's modal loop.
                                f.Close()
                            End Sub)
    End Function

    ' Mono: ein Formular, das erst sein Finalizer freigibt, greift auf seinen Owner zu; ist der
    ' schon finalisiert, bricht der Testlauf am Ende ab. Darum werden verworfene Formulare (z. B.
    ' Meldungen) finalisiert, solange ihre Owner leben, und die übrigen hier freigegeben.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the class after each test, so cleanup runs per test.
        Aufraeumen()
    End Sub

    Friend Shared Sub Aufraeumen()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' Answered forms are disposed and the set is emptied for the next test.
        For Each f In Erledigt : f.Dispose() : Next
        Erledigt.Clear()
        ' Typed as Object, so the fields of My.Forms are read by reflection.
        Dim forms As Object = Global.Hausratverwaltung.My.MyProject.Forms
        ' The m_ fields hold the default form instances; every non-null one is disposed, including
        ' frmHausrat and frmSplash.
        For Each feld In forms.GetType().GetFields().Where(Function(f) f.Name.StartsWith("m_"))
            Dim f As Form = TryCast(feld.GetValue(forms), Form)
            If f IsNot Nothing Then f.Dispose()
        Next
    End Sub

    Private Function Daten(name As String) As String
        ' Names with "/" such as "Fotos/a.jpg" pass through as relative parts of the data folder.
        Return Path.Combine(DatenOrdner(), name)
    End Function

    <Fact>
    Public Sub AnlegenUmbenennenUndStarten()
        Leeren()
        ' Set inside the rename dialog and read after Startfenster returns.
        Dim vorgabe As String = ""
        Startfenster(Sub(s)
                         ' Order: create (frmAnlegen answer), rename (frmUmbenennen answer),
                         ' select Haus.ivw, start.
                         Klicken(s.lblAnlegen)
                         Klicken(s.lblUmbenennen)
                         s.filFiles.SelectedItem = "Haus.ivw"
                         Klicken(s.lblStart)
                     End Sub,
                     Dialog(Of frmAnlegen)(Sub(a)
                                               a.txtName.Text = "Wohnung"
                                               a.btnAnlegen.PerformClick()
                                           End Sub),
                     Dialog(Of frmUmbenennen)(Sub(u)
                                                  ' The rename dialog is prefilled with the new
                                                  ' database's name, without extension.
                                                  vorgabe = u.txtBenutzer.Text
                                                  u.txtBenutzer.Text = "Haus"
                                                  ' Setting DialogResult ends the modal rename dialog.
                                                  u.DialogResult = DialogResult.OK
                                              End Sub))
        Assert.Equal("Wohnung", vorgabe)
        ' Only Haus.ivw remains, so Wohnung.ivw was renamed, not copied.
        Assert.Equal({"Haus.ivw"}, Directory.GetFiles(DatenOrdner()).Select(Function(d) Path.GetFileName(d)))
        ' The new file holds exactly these two bytes and no records.
        Assert.Equal(New Byte() {&HFF, &HFE}, File.ReadAllBytes(Daten("Haus.ivw")))
        ' datBank may contain backslashes, which are turned into "/" before comparing.
        Assert.Equal(Daten("Haus.ivw"), datBank.Replace("\", "/"))
        Assert.Contains(Meldungen, Function(m) m.Contains("noch keine Hausrat - Datenbank"))
    End Sub

    <Fact>
    Public Sub AnlegenUeberschreibtKeineDatei()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Dim offen As Boolean
        Startfenster(Sub(s)
                         Klicken(s.lblAnlegen)
                         Klicken(s.lblStart)
                     End Sub,
                     Dialog(Of frmAnlegen)(Sub(a)
                                               a.txtName.Text = "Haus"
                                               a.btnAnlegen.PerformClick()
                                               ' Read right after the click: the name Haus already
                                               ' exists, so the dialog stays open.
                                               offen = a.Visible
                                               ' Must be closed here, since the failed creation
                                               ' leaves it open.
                                               a.Close()
                                           End Sub))
        Assert.True(offen)
        Assert.Contains(Meldungen, Function(m) m.Contains("Haus.ivw  ist bereits vorhanden"))
        Assert.Equal("Sofa", LeseInventar("Haus.ivw")(0)(Beschreibung))
    End Sub

    <Fact>
    Public Sub LoeschenMitBildernUndDokumenten()
        Leeren()
        Dim a = NeueZeile("Sofa", "Möbel", "Wohnzimmer")
        Dim b = NeueZeile("Lampe", "Licht", "Flur") : b(PfadFoto) = "b.jpg" : b(PfadDok1) = "b.pdf"
        SchreibeInventar("A.ivw", a)
        SchreibeInventar("B.ivw", b)
        ' Photo and document folders next to the databases.
        Directory.CreateDirectory(Daten("Fotos")) : Directory.CreateDirectory(Daten("Dokumente"))
        Using bild As New Bitmap(1, 1)
            ' Any bitmap bytes serve; only whether the files exist is checked.
            For Each datei In {"Fotos/a.jpg", "Fotos/b.jpg", "Dokumente/b.pdf"} : bild.Save(Daten(datei), Imaging.ImageFormat.Png) : Next
        End Using
        Dim liste, dokumente, bilder As String()
        Startfenster(Sub(s)
                         s.filFiles.SelectedItem = "B.ivw"
                         ' Deleting B.ivw then offers B's documents and photos in two dialogs.
                         Klicken(s.lblDelete)
                         ' The file list is read right after the deletion.
                         liste = s.filFiles.Items.Cast(Of String).ToArray()
                         Klicken(s.lblStart)
                     End Sub,
                     Dialog(Of frmDelDokumente)(Sub(d)
                                                    dokumente = d.lstDateien.Items.Cast(Of String).ToArray()
                                                    d.btnDelAlle.PerformClick()
                                                End Sub),
                     Dialog(Of frmDelBilder)(Sub(d)
                                                 bilder = d.lstDateien.Items.Cast(Of String).ToArray()
                                                 d.lstDateien.SetItemChecked(0, True)
                                                 ' Only the checked first entry, b.jpg, is deleted.
                                                 d.btnDelAuswahl.PerformClick()
                                             End Sub))
        Assert.Equal({"A.ivw"}, liste)
        Assert.Equal({"b.pdf"}, dokumente)
        Assert.Equal({"b.jpg"}, bilder)
        Assert.False(File.Exists(Daten("B.ivw")))
        Assert.False(File.Exists(Daten("Fotos/b.jpg")))
        Assert.False(File.Exists(Daten("Dokumente/b.pdf")))
        ' a.jpg belongs to A.ivw and is not offered, so it stays.
        Assert.True(File.Exists(Daten("Fotos/a.jpg")))
        Assert.True(File.Exists(Daten("A.ivw")))
    End Sub

    <Fact>
    Public Sub DoppelklickStartetSchreibgeschuetzteDatei()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        File.SetAttributes(Daten("Haus.ivw"), FileAttributes.ReadOnly)
        Dim haupt = Startfenster(Sub(s) Ausloesen(s.filFiles, "OnDoubleClick", EventArgs.Empty))
        ' Starting clears the read-only bit, and the file still loads.
        Assert.Equal(0, File.GetAttributes(Daten("Haus.ivw")) And FileAttributes.ReadOnly)
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
    End Sub

    ' Die Menüpunkte für den Datenpfad enden mit End (Neustart); darum laufen hier ihre Teile.
    <Fact>
    Public Sub EigenerDatenpfadWirdGespeichertUndGelesen()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' Ends with "/" because the code builds paths by concatenation.
        Dim eigen As String = Path.Combine(Path.GetTempPath(), "h-eigen") & "/"
        If Directory.Exists(eigen) Then Directory.Delete(eigen, True)
        Directory.CreateDirectory(eigen)
        Startfenster(Sub(s)
                         ' Set before the private methods that read it.
                         PfadDatenbank = eigen
                         ' Private, hence reflection: CopyToNewPath copies the data, SavePfadDaten
                         ' writes PfadDatenHsr.dat into the standard data folder.
                         s.GetType().GetMethod("CopyToNewPath", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(s, Nothing)
                         s.GetType().GetMethod("SavePfadDaten", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(s, Nothing)
                         Klicken(s.lblStart)
                     End Sub)
        ' The data lands under Hausratverwaltung/Daten inside the chosen path.
        Assert.True(File.Exists(eigen & "Hausratverwaltung/Daten/Haus.ivw"))
        Assert.True(File.Exists(Daten("PfadDatenHsr.dat")))
        ' Neuer Start (ohne Leeren): der gespeicherte Pfad gilt.
        Aufraeumen()
        Dim forms As Object = Global.Hausratverwaltung.My.MyProject.Forms
        For Each name In {"m_frmHausrat", "m_frmSplash"}
            ' With the fields cleared, My.Forms creates a new frmHausrat and frmSplash on next
            ' access.
            forms.GetType().GetField(name).SetValue(forms, Nothing)
        Next
        ' Cleared so the path can only come from PfadDatenHsr.dat.
        PfadDatenbank = ""
        Dim haupt = StarteHauptfenster("Haus.ivw")
        haupt.Hide()
        ' Backslashes are turned into "/" before comparing.
        Assert.Equal(eigen & "Hausratverwaltung/Daten/", PfadUser.Replace("\", "/"))
        Assert.Equal("Sofa", haupt.txtBeschreibung.Text)
    End Sub

    <Fact>
    Public Sub StandardpfadHoltDieDatenZurueck()
        Leeren()
        Dim eigen As String = Path.Combine(Path.GetTempPath(), "h-eigen") & "/"
        If Directory.Exists(eigen) Then Directory.Delete(eigen, True)
        ' A Daten folder in the own path, holding an empty Alt.ivw.
        Directory.CreateDirectory(eigen & "Daten")
        File.WriteAllText(eigen & "Daten/Alt.ivw", "")
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        Startfenster(Sub(s)
                         PfadDatenbank = eigen
                         ' ResetPathToStandard copies the own path's Daten folder back to the
                         ' standard data folder.
                         s.GetType().GetMethod("ResetPathToStandard", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(s, Nothing)
                         Klicken(s.lblStart)
                     End Sub)
        Assert.True(File.Exists(Daten("Alt.ivw")))
        ' The reset does not create this folder under My Documents.
        Assert.False(Directory.Exists(Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "VR-Hausratverwaltung")))
    End Sub

    <Fact>
    Public Sub DatenAufStickUndZurueck()
        LeererStickUndSofa()
        Startfenster(Sub(s)
                         ' PC to stick first; deleting the local Haus.ivw means only the stick
                         ' copy can bring it back.
                         s.mnuDatenToUSB.PerformClick()
                         File.Delete(Daten("Haus.ivw"))
                         ' The menu item is made visible before it is clicked.
                         s.mnuCopyUsbToPc.Visible = True
                         s.mnuCopyUsbToPc.PerformClick()
                         Klicken(s.lblStart)
                     End Sub,
                     StickKopie(Of frmDatenToUsb)(Function(u) u.btnPcToUsb),
                     StickKopie(Of frmDatenToUsb)(Function(u) u.btnUsbToPc))
        ' The copy lands in a fixed folder below the stick root.
        Assert.True(File.Exists(Stick & "LORDETRA-Hausratverwaltung/Daten/Haus.ivw"))
        Assert.Equal("Sofa", LeseInventar("Haus.ivw")(0)(Beschreibung))
        ' Removed so the stick folder does not outlast the test.
        Directory.Delete(Stick, True)
    End Sub

    ' Ein Stick ohne Datenordner: keine Erfolgsmeldung.
    <Fact>
    Public Sub StickOhneDaten()
        LeererStickUndSofa()
        Startfenster(Sub(s)
                         s.mnuCopyUsbToPc.Visible = True
                         ' The stick is empty, so there is no data folder to copy back.
                         s.mnuCopyUsbToPc.PerformClick()
                         Klicken(s.lblStart)
                     End Sub,
                     StickKopie(Of frmDatenToUsb)(Function(u) u.btnUsbToPc))
        Assert.Contains(Meldungen, Function(m) m.Contains("wurde nicht gefunden"))
        ' The failure message appears and the success message does not.
        Assert.DoesNotContain(Meldungen, Function(m) m.Contains("auf den PC kopiert"))
        Directory.Delete(Stick, True)
    End Sub

    <Fact>
    Public Sub ProgrammAufStick()
        LeererStickUndSofa()
        Startfenster(Sub(s)
                         ' Copies the program and its data to the stick.
                         s.mnuAdrToUsb.PerformClick()
                         Klicken(s.lblStart)
                     End Sub,
                     StickKopie(Of frmAuswahlUSB)(Function(u) u.btnCopy))
        Dim programm As String = Global.Hausratverwaltung.My.MyProject.Application.Info.DirectoryPath
        ' Checks that the first file of the program folder arrived.
        Assert.True(File.Exists(Stick & "LORDETRA-Hausratverwaltung/" & Path.GetFileName(Directory.GetFiles(programm)(0))))
        Assert.True(File.Exists(Stick & "LORDETRA-Hausratverwaltung/Daten/Haus.ivw"))
        Directory.Delete(Stick, True)
    End Sub

    ' Eine alte Datei mit 7 Datensätzen kommt in der Demo-Version mit 5 an, eine mit einem ganz.
    <Fact>
    Public Sub ImportAusVorgaengerversion()
        Leeren()
        SchreibeInventar("Haus.ivw", NeueZeile("Sofa", "Möbel", "Wohnzimmer"))
        ' Folder for the old version's files, with a Fotos subfolder.
        Dim alt As String = Path.Combine(Path.GetTempPath(), "h-alt") & "/"
        If Directory.Exists(alt) Then Directory.Delete(alt, True)
        Directory.CreateDirectory(alt & "Fotos")
        ' Alt.dat is a copy of Haus.ivw and holds the sofa.
        File.Copy(Daten("Haus.ivw"), alt & "Alt.dat")
        File.WriteAllText(alt & "Fotos/x.jpg", "x")
        ' SchreibeInventar writes into the data folder, so Gross.dat, holding D1 to D7, is moved
        ' to the old folder afterwards.
        SchreibeInventar("Gross.dat", Enumerable.Range(1, 7).Select(Function(i) NeueZeile("D" & i, "K", "R")).ToArray())
        File.Move(Daten("Gross.dat"), alt & "Gross.dat")
        Dim liste As String() = Nothing
        Startfenster(Sub(s)
                         s.mnuImport.PerformClick()
                         ' Read after the import and sorted for a fixed order.
                         liste = s.filFiles.Items.Cast(Of String).OrderBy(Function(n) n).ToArray()
                         s.filFiles.SelectedItem = "Alt.dat"
                         Klicken(s.lblStart)
                     End Sub,
                     Dialog(Of frmImportOldVersion)(Sub(i)
                                                        i.txtQuelle.Text = alt
                                                        i.btnImport.PerformClick()
                                                    End Sub),
                     Dialog(Of frmInfo)(Sub(i) i.Close()))
        Assert.Equal({"Alt.dat", "Gross.dat", "Haus.ivw"}, liste)
        ' Photos come along with the data.
        Assert.True(File.Exists(Daten("Fotos/x.jpg")))
        Assert.Equal("Sofa", LeseInventar("Alt.dat")(0)(Beschreibung))
        ' Only the first five of seven records arrive; D6 and D7 are dropped.
        Assert.Equal({"D1", "D2", "D3", "D4", "D5"}, LeseInventar("Gross.dat").Select(Function(z) z(Beschreibung)))
        Assert.Contains(Meldungen, Function(m) m.Contains("DEMO - Version"))
    End Sub

End Class
