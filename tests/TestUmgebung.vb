Imports System.Reflection
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Gemeinsame Hilfen der Tests: Datenordner, Inventardateien, Start des Hauptfensters und
' Beantworten der modalen Fenster (MessageBox, ShowDialog), die sonst einen Test anhalten.
Public Module TestUmgebung

    Public Meldungen As New List(Of String)
    Private ReadOnly Warteschlange As New List(Of Func(Of Form, Boolean))
    Private ReadOnly Aktiv As New HashSet(Of Func(Of Form, Boolean))
    Private ReadOnly InArbeit As New HashSet(Of Form)
    Private WithEvents Uhr As Timer
    Private ReadOnly Gesehen As New Dictionary(Of Form, Date)

    ' Stammordner der Daten, wie frmHausrat_Load ihn bildet (ohne eigenen Datenpfad).
    Public Function StammOrdner() As String
        Return Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "LORDETRA-Hausratverwaltung")
    End Function

    Public Function DatenOrdner() As String
        Return Path.Combine(StammOrdner(), "Daten") & Path.DirectorySeparatorChar
    End Function

    ' Leert den Datenordner, setzt die Standardinstanzen und die wichtigsten globalen Werte zurück.
    Public Sub Leeren()
        If Directory.Exists(StammOrdner()) Then Directory.Delete(StammOrdner(), True)
        Directory.CreateDirectory(DatenOrdner())
        Directory.SetCurrentDirectory(DatenOrdner())
        ' Fenster früherer Tests werden hier freigegeben: Monos Finalizer nicht freigegebener Fenster
        ' stürzen sonst am Ende des Laufs ab.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Dim forms As Object = Global.Hausratverwaltung.My.MyProject.Forms
        For Each f As FieldInfo In forms.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If f.Name.StartsWith("m_") AndAlso GetType(Form).IsAssignableFrom(f.FieldType) Then
                Dim alt As Form = CType(f.GetValue(forms), Form)
                If alt IsNot Nothing Then alt.Dispose()
                f.SetValue(forms, Nothing)
            End If
        Next
        datBank = "" : db = "" : NoSplash = False : DeAkt = False : NoSave = False : xDel = False
        NoRowColChange = False : Globale_Variablen.Filter = False : NameLabel = False : NewAdr = False : FilterName = ""
        optFelderSchW = "" : TabColor = "" : PfadDatenbank = "" : PW = ""
        Meldungen.Clear()
        Warteschlange.Clear()
        Aktiv.Clear()
        InArbeit.Clear()
        Gesehen.Clear()
        If Uhr IsNot Nothing Then Uhr.Dispose()
        Uhr = New Timer With {.Interval = 100}
        Uhr.Start()
    End Sub

    ' Ein Datensatz mit 33 Spalten, Index = Spaltenkonstante.
    Public Function NeueZeile(beschreibung As String, kategorie As String, raum As String) As String()
        Static zaehler As Integer
        zaehler += 1
        Dim z(32) As String
        For i As Integer = 0 To 32 : z(i) = "" : Next
        z(Globale_Variablen.Beschreibung) = beschreibung : z(Globale_Variablen.Kategorie) = kategorie : z(Globale_Variablen.Raum) = raum
        z(Stueck) = "1" : z(PreisJeStck) = "10,00" : z(EinkPreis) = "10,00"
        z(Schaetzwert) = "0,00" : z(Differenz) = "10,00"
        z(Kennung) = "2026121510000" & zaehler
        Return z
    End Function

    ' Schreibt eine Inventardatei in dem Format, das die Tabelle lädt: UTF-16, Tab, Spalten 1..32.
    Public Sub SchreibeInventar(dateiName As String, ParamArray zeilen()() As String)
        Dim sb As New StringBuilder
        For Each z In zeilen
            Dim felder As New List(Of String)
            For i As Integer = 1 To 32
                Dim s As String = If(i < z.Length, z(i), "")
                If s.IndexOfAny({ControlChars.Tab, ControlChars.Cr, ControlChars.Lf, """"c}) >= 0 Then s = """" & s.Replace("""", """""") & """"
                felder.Add(s)
            Next
            sb.Append(String.Join(vbTab, felder)).Append(vbCrLf)
        Next
        File.WriteAllText(Path.Combine(DatenOrdner(), dateiName), sb.ToString(), Encoding.Unicode)
    End Sub

    ' Liest eine Inventardatei; jede Zeile wie NeueZeile indiziert (Spalte 0 bleibt leer).
    Public Function LeseInventar(dateiName As String) As List(Of String())
        Dim text As String = File.ReadAllText(Path.Combine(DatenOrdner(), dateiName), Encoding.Unicode)
        Dim liste As New List(Of String())
        Dim felder As New List(Of String) From {""}
        Dim feld As New StringBuilder
        Dim i As Integer = 0
        Dim inQuote As Boolean = False
        While i < text.Length
            Dim c As Char = text(i)
            If inQuote Then
                If c = """"c AndAlso i + 1 < text.Length AndAlso text(i + 1) = """"c Then
                    feld.Append(c) : i += 1
                ElseIf c = """"c Then
                    inQuote = False
                Else
                    feld.Append(c)
                End If
            ElseIf c = """"c AndAlso feld.Length = 0 Then
                inQuote = True
            ElseIf c = ControlChars.Tab Then
                felder.Add(feld.ToString()) : feld.Clear()
            ElseIf c = ControlChars.Cr OrElse c = ControlChars.Lf Then
                If c = ControlChars.Cr AndAlso i + 1 < text.Length AndAlso text(i + 1) = ControlChars.Lf Then i += 1
                felder.Add(feld.ToString()) : feld.Clear()
                While felder.Count < 33 : felder.Add("") : End While
                liste.Add(felder.ToArray())
                felder = New List(Of String) From {""}
            Else
                feld.Append(c)
            End If
            i += 1
        End While
        If felder.Count > 1 OrElse feld.Length > 0 Then
            felder.Add(feld.ToString())
            While felder.Count < 33 : felder.Add("") : End While
            liste.Add(felder.ToArray())
        End If
        Return liste
    End Function

    ' Startet das Hauptfenster wie das Programm: Load, Startfenster mit der gewählten Datei.
    Public Function StarteHauptfenster(dateiName As String) As frmHausrat
        Antworten(Function(f)
                      If TypeOf f IsNot frmSplash Then Return False
                      Dim liste = CType(f, frmSplash).filFiles
                      liste.SelectedIndex = liste.Items.IndexOf(dateiName)
                      f.GetType().GetMethod("GoStart", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
                      Return True
                  End Function)
        Dim haupt As frmHausrat = Global.Hausratverwaltung.My.MyProject.Forms.frmHausrat
        haupt.Show()
        Application.DoEvents()
        Return haupt
    End Function

    ' Reiht eine Antwort für das nächste modale Fenster ein; sie gibt True zurück, wenn sie es beantwortet hat.
    Public Sub Antworten(handler As Func(Of Form, Boolean))
        Warteschlange.Add(handler)
    End Sub

    ' Tippt einen Text in ein Feld: setzt ihn und löst KeyPress für das letzte Zeichen aus.
    Public Sub Tippen(feld As TextBox, text As String)
        feld.Text = text
        Ausloesen(feld, "OnKeyPress", New KeyPressEventArgs(text.Last()))
    End Sub

    ' Ein Mausklick, wie ihn das Steuerelement meldet (MouseClick und Click).
    Public Sub Klicken(c As Control)
        Ausloesen(c, "OnClick", EventArgs.Empty)
        Ausloesen(c, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ' Ein Mausklick auf eine Zelle einer nicht gerollten Tabelle (Bewegen, Drücken, Loslassen, Click, MouseClick).
    Public Sub KlickeZelle(grid As C1.Win.C1FlexGrid.C1FlexGrid, zeile As Integer, spalte As Integer)
        Dim y As Integer = 2
        Dim x As Integer = 2
        For r As Integer = 0 To zeile - 1
            If grid.Rows(r).Visible Then y += grid.Rows(r).HeightDisplay
        Next
        For c As Integer = 0 To spalte - 1
            If grid.Cols(c).Visible Then x += grid.Cols(c).WidthDisplay
        Next
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
        Ausloesen(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
        Ausloesen(grid, "OnMouseDown", e)
        Ausloesen(grid, "OnMouseUp", e)
        Ausloesen(grid, "OnClick", EventArgs.Empty)
        Ausloesen(grid, "OnMouseClick", e)
    End Sub

    Public Sub Ausloesen(c As Control, methode As String, e As EventArgs)
        GetType(Control).GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    ' Antwort für die nächste MessageBox: klickt den Knopf mit diesem Ergebnis (z. B. No).
    Public Function MeldungMit(antwort As DialogResult) As Func(Of Form, Boolean)
        Return Function(f)
                   If Not f.GetType().Name.Contains("MessageBox") Then Return False
                   Meldungen.Add(MeldungsText(f))
                   f.Controls.OfType(Of Button).First(Function(b) b.DialogResult = antwort OrElse b.Text.Replace("&", "") = antwort.ToString()).PerformClick()
                   Return True
               End Function
    End Function

    ' Antwort für einen Datei-Dialog (OpenFileDialog/SaveFileDialog): trägt den Pfad ein und bestätigt.
    Public Function Dateiwahl(pfad As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim ok = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Open" OrElse b.Text = "Save")
                   If Not f.GetType().Name.Contains("DialogForm") OrElse ok Is Nothing Then Return False
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = pfad
                   ok.PerformClick()
                   Return True
               End Function
    End Function

    ' Lässt die Nachrichtenschleife laufen (z. B. nach Show eines nicht modalen Fensters).
    Public Sub Warten(Optional ms As Integer = 300)
        Dim ende As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < ende
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' Jedes sichtbare modale Fenster geht an die erste eingereihte Antwort, die es nimmt; eine Antwort,
    ' die gerade läuft (und selbst ein Fenster öffnet), wird dabei übersprungen.
    Private Sub Uhr_Tick(sender As Object, e As EventArgs) Handles Uhr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse InArbeit.Contains(f) Then Continue For
            If Not Gesehen.ContainsKey(f) Then Gesehen(f) = Date.Now
            Dim genommen As Boolean = False
            For Each h In Warteschlange.ToList()
                If Aktiv.Contains(h) Then Continue For
                Aktiv.Add(h) : InArbeit.Add(f)
                ' Eine laufende Uhr tickt nicht erneut: für Fenster, die die Antwort öffnet, tickt eine zweite.
                Dim innen As New Timer With {.Interval = 100}
                AddHandler innen.Tick, AddressOf Uhr_Tick
                innen.Start()
                Try
                    genommen = h(f)
                Catch ex As Exception
                    Meldungen.Add("Fehler in der Antwort: " & ex.ToString())
                    genommen = True
                Finally
                    innen.Dispose()
                    Aktiv.Remove(h) : InArbeit.Remove(f)
                End Try
                If genommen Then
                    Warteschlange.Remove(h)
                    Exit For
                End If
            Next
            If genommen Then
                Gesehen.Remove(f)
            ElseIf f.GetType().Name.Contains("MessageBox") Then
                Meldungen.Add(MeldungsText(f))
                Dim knopf = f.Controls.OfType(Of Button).OrderBy(Function(b) b.Left).FirstOrDefault()
                If knopf IsNot Nothing Then knopf.PerformClick() Else f.Close()
                Gesehen.Remove(f)
            ElseIf Date.Now - Gesehen(f) > TimeSpan.FromSeconds(5) Then
                Meldungen.Add("Nicht beantwortet: " & f.GetType().Name)
                f.DialogResult = DialogResult.Cancel
                Gesehen.Remove(f)
            End If
        Next
    End Sub

    Private Function MeldungsText(f As Form) As String
        For Each name In {"msgbox_text", "text", "message"}
            Dim fi = f.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
            If fi IsNot Nothing AndAlso fi.FieldType Is GetType(String) Then Return f.Text & ": " & CStr(fi.GetValue(f))
        Next
        Return f.Text
    End Function

End Module
