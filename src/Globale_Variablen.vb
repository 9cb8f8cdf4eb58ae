Imports System.IO

' Werte, Spaltennummern und Hilfsroutinen, die alle Formulare gemeinsam nutzen.
Public Module Globale_Variablen

    ' ---- Ordner und Dateien ----
    Public PfadUser As String = ""          ' ...\Daten\ (Datenbanken, hsrt.psw, Sicherung.txt)
    ''' <summary>
    ''' PfadUser and sPfad are two separate fields, so code that changes one must set the other as
    ''' well to keep the equality stated here.
    ''' </summary>
    Public sPfad As String = ""             ' = PfadUser
    Public PfadADR As String = ""           ' Stammordner (Optionen\, Label\)
    Public pfDB As String = ""              ' Stammordner & "Daten" (nur Festplatte)
    Public PfadFotos As String = ""
    Public PfadDokumente As String = ""
    Public PfadDatenbank As String = ""     ' eigener Datenpfad aus PfadDatenHsr.dat
    Public ProgPfad As String = ""
    Public LastPfad As String = ""
    Public datBank As String = ""           ' geöffnete Datenbank
    Public db As String = ""                ' "ivw" oder "dvw"
    Public lw As Integer                    ' Laufwerkstyp: 2 = Wechseldatenträger, 3 = Festplatte
    Public fnr As Integer

    ' ---- aktueller Datensatz und Übergaben zwischen den Formularen ----
    Public FotoName As String = ""
    Public FullPfadFoto As String = ""
    Public DokName1 As String = ""
    Public DokName2 As String = ""
    Public FullPfadDok As String = ""
    Public FullPfadDok2 As String = ""
    Public AuswGebTag As String = ""
    Public newLabel As String = ""
    Public NameLabel As Boolean
    Public Filter As Boolean
    Public FilterName As String = ""
    Public rEmail As String = ""
    Public EmailAdr As String = ""
    Public NewAdr As Boolean
    Public lstEdB, lstEdK, lstEdR, lstEdH, lstEdO As Boolean
    Public xDel As Boolean
    Public NoRowColChange As Boolean
    Public NoSave As Boolean
    Public DeAkt As Boolean
    Public NoSplash As Boolean
    Public RunOnlyTxt As Boolean
    Public SuchForm As frmSuchen
    Public PW As String = ""
    Public UsbToPc As Boolean
    Public VersToBrief As Boolean
    ''' <summary>
    ''' Six slots, 0 to 5. When VersToBrief is set, frmBrief fills the recipient fields from slots 1
    ''' to 5: surname, postcode, town, street, and the number placed in the subject line. Slot 0 is
    ''' not read there.
    ''' </summary>
    Public goBrief() As String = New String(5) {}
    Public PosTAB As String = ""
    ''' <summary>
    ''' Sixty slots, 0 to 59. frmBrief clears, reads and writes every slot with a sender file, and
    ''' uses 51, 52, 53 and 58 for letterhead line spacing, letterhead font, body font and logo
    ''' path.
    ''' </summary>
    Public Opt() As String = New String(59) {}
    Public edListe As String = ""
    Public txtKpfZeile As String = ""
    Public xReihen As Integer
    Public xSpalten As Integer
    Public PlaySound As Integer

    ' ---- Optionen ----
    Public actColor As Color = Color.Lavender
    Public TabColor As String = ""
    Public frmW, frmH, frmT, frmL As Integer
    Public frmState As Integer
    Public sichern As Integer
    Public GarTage As Boolean
    Public fManuell As Boolean
    Public fontSi As Integer = 9
    Public fName As String = "Arial"
    Public optFelderSchW As String = ""
    Public optWaehrungOn As Integer
    Public optWaehrung As String = ""
    Public optUmrFaktor As String = ""
    Public Border As C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
    Public Linien As C1.Win.C1FlexGrid.BorderStyleEnum = C1.Win.C1FlexGrid.BorderStyleEnum.Flat

    ' ---- Spalten der Datenbank (List1) ----
    Public Enum enmDB
        Nr = 0
        Foto = 1
        Beschreibung = 2
        Kategorie = 3
        Raum = 4
        Hersteller = 5
        Einkaufsort = 6
        Kaufdatum = 7
        ModellTyp = 8
        ModellNr = 9
        SerienNr = 10
        InventarNr = 11
        Internet = 12
        ServiceEmail = 13
        FreiX = 14
        ServiceTel = 15
        Stueck = 16
        PreisJeStck = 17
        EinkPreis = 18
        Schaetzwert = 19
        Differenz = 20
        SumGes = 21
        SumSchaetzw = 22
        GarAnfang = 23
        GarDauer = 24
        GarRest = 25
        GarEnde = 26
        Anmerkung = 27
        PfadDok1 = 28
        PfadDok2 = 29
        PfadFoto = 30
        Kennung = 31
    End Enum

    ''' <summary>
    ''' These constants repeat enmDB as plain Integer values so grid calls can take a column number
    ''' without a cast. For example, List1.GetData(i, PfadDok1) reads column 28. Changing a number
    ''' in enmDB moves the matching constant with it.
    ''' </summary>
    Public Const Nr As Integer = enmDB.Nr
    Public Const Foto As Integer = enmDB.Foto
    Public Const Beschreibung As Integer = enmDB.Beschreibung
    Public Const Kategorie As Integer = enmDB.Kategorie
    Public Const Raum As Integer = enmDB.Raum
    Public Const Hersteller As Integer = enmDB.Hersteller
    Public Const Einkaufsort As Integer = enmDB.Einkaufsort
    Public Const Kaufdatum As Integer = enmDB.Kaufdatum
    Public Const ModellTyp As Integer = enmDB.ModellTyp
    Public Const ModellNr As Integer = enmDB.ModellNr
    Public Const SerienNr As Integer = enmDB.SerienNr
    Public Const InventarNr As Integer = enmDB.InventarNr
    Public Const Internet As Integer = enmDB.Internet
    Public Const ServiceEmail As Integer = enmDB.ServiceEmail
    Public Const FreiX As Integer = enmDB.FreiX
    Public Const ServiceTel As Integer = enmDB.ServiceTel
    Public Const Stueck As Integer = enmDB.Stueck
    Public Const PreisJeStck As Integer = enmDB.PreisJeStck
    Public Const EinkPreis As Integer = enmDB.EinkPreis
    Public Const Schaetzwert As Integer = enmDB.Schaetzwert
    Public Const Differenz As Integer = enmDB.Differenz
    Public Const SumGes As Integer = enmDB.SumGes
    Public Const SumSchaetzw As Integer = enmDB.SumSchaetzw
    Public Const GarAnfang As Integer = enmDB.GarAnfang
    Public Const GarDauer As Integer = enmDB.GarDauer
    Public Const GarRest As Integer = enmDB.GarRest
    Public Const GarEnde As Integer = enmDB.GarEnde
    Public Const Anmerkung As Integer = enmDB.Anmerkung
    Public Const PfadDok1 As Integer = enmDB.PfadDok1
    Public Const PfadDok2 As Integer = enmDB.PfadDok2
    Public Const PfadFoto As Integer = enmDB.PfadFoto
    Public Const Kennung As Integer = enmDB.Kennung

    ' ---- Hilfsroutinen ----
    Public Function Links(ByVal s As String, ByVal n As Integer) As String
        ' Left and Right from the VB runtime return "" for Nothing and the whole string when n
        ' exceeds its length. A negative n raises an ArgumentException.
        Return Microsoft.VisualBasic.Left(s, n)
    End Function

    Public Function Rechts(ByVal s As String, ByVal n As Integer) As String
        Return Microsoft.VisualBasic.Right(s, n)
    End Function

    ' Spielt den Klick-Ton, den PlaySound nennt (Sound\Klick<PlaySound>.wav im Programmordner).
    Public Sub SoundSpielen()
        ' With PlaySound = 2 this builds <StartupPath>\Sound\Klick2.wav. Path.Combine inserts the
        ' separator of the running platform.
        Dim datei As String = Path.Combine(Application.StartupPath, "Sound", "Klick" & PlaySound & ".wav")
        ' A missing sound file is skipped without a message, and the empty Catch below swallows
        ' playback errors, so a click sound never interrupts the caller.
        If Not File.Exists(datei) Then Exit Sub
        Try
            Using player As New System.Media.SoundPlayer(datei)
                player.Play()
            End Using
        Catch
        End Try
    End Sub

    ' Kopiert einen Ordner; Fehler gehen an den Aufrufer.
    Public Sub CopyFolder(ByVal quelle As String, ByVal ziel As String, ByVal ueberschreiben As Boolean, ByVal rekursiv As Boolean)
        ' CreateDirectory does nothing if the target already exists, so copying into an existing
        ' folder is allowed.
        Directory.CreateDirectory(ziel)
        For Each datei As String In Directory.GetFiles(quelle)
            ' With ueberschreiben = False an existing target file raises an IOException. The copy
            ' then stops, and the files copied so far stay in place.
            File.Copy(datei, Path.Combine(ziel, Path.GetFileName(datei)), ueberschreiben)
        Next
        If rekursiv Then
            For Each ordner As String In Directory.GetDirectories(quelle)
                ' Each subfolder is copied into a folder of the same name under ziel. The
                ' recursion passes True on, so the whole tree below quelle is copied.
                CopyFolder(ordner, Path.Combine(ziel, Path.GetFileName(ordner)), ueberschreiben, True)
            Next
        End If
    End Sub

    ' Die Meldung der Demo-Version, wenn ein Datenbestand 5 Datensätze erreicht hat (NewDVW, Kopieren, Importe).
    Public Sub DemoGrenzeMelden()
        ' DefaultDesktopOnly shows the message on the default desktop. The info dialog opened
        ' afterwards is modal, so the caller continues only after it closes.
        MessageBox.Show("In der DEMO - Version können maximal 5 Datensätze angelegt werden!" & vbCrLf & _
                        "In der Vollversion ist die Anzahl der Datensätze unbeschränkt", _
                        "Einschränkung DEMO - Version", MessageBoxButtons.OK, _
                        MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, _
                        MessageBoxOptions.DefaultDesktopOnly, False)
        frmInfo.ShowDialog()
    End Sub

    ' Ganze Tage von heute bis zum Datum.
    Public Function ExactDays(ByVal ende As Date) As Integer
        ' Both sides use only the date part, so the time of day does not count. The result is 0
        ' for today and negative for past dates.
        Return (ende.Date - Date.Today).Days
    End Function

    ' Ganze Monate von heute bis zum Datum.
    Public Function ExactMonate(ByVal ende As Date) As Integer
        ' First the raw difference in calendar months, then one month less if the day of the month
        ' is not yet reached. For example, if today is the 20th and ende is the 5th two months
        ' later, the raw value is 2 and the result is 1.
        Dim monate As Integer = (ende.Year - Date.Today.Year) * 12 + ende.Month - Date.Today.Month
        If ende.Day < Date.Today.Day Then monate -= 1
        Return monate
    End Function

    ' "Öffnen mit": der Benutzer wählt ein Programm, das die Datei öffnet.
    Public Sub ShowFileOpenWithDlg(ByVal pfad As String)
        Using dlg As New OpenFileDialog
            dlg.Title = "Öffnen mit - Programm auswählen"
            dlg.Filter = "Programme|*.exe;*.*"
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' The paths passed in are built with "\". Under Unix they are converted to "/" before
            ' the chosen program receives them.
            If Environment.OSVersion.Platform = PlatformID.Unix Then pfad = pfad.Replace("\", "/")
            ' The path is wrapped in quotes so a path containing spaces reaches the program as a
            ' single argument.
            Process.Start(dlg.FileName, """" & pfad & """")
        End Using
    End Sub

End Module
