' Fills the detail controls of this form from the selected row of the List1 grid and shows that
' row's photo from the photo folder. Menu and toolbar items for photo and documents are enabled
' only when the row stores a file name for them. Two further routines read and write four
' additional-field settings (optFelderSchW, optWaehrungOn, optWaehrung, optUmrFaktor) in a text
' file under the "Optionen" subfolder of PfadADR. The database-specific file is named after
' datBank, and both routines must keep the same value order.
Imports Microsoft.VisualBasic.FileIO
Imports C1.Win.C1FlexGrid
Imports Microsoft.VisualBasic.Devices
Imports System.Drawing.Printing
Imports System.Math
Imports TXTextControl

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

#Region "Felder laden (DVW)"

    ''' <summary>
    ''' Reads every field of row List1.Row into the text boxes, normalising empty or invalid values
    ''' as it goes, and then loads the photo.
    ''' </summary>
    Public Sub FelderLadenDVW()
        ' Guarantees the grid has at least one row before the selection is read. A row index of 0
        ' or less then exits before any control is changed.
        If List1.Rows.Count = 0 Then List1.Rows.Count = 1
        Dim lngZ As Integer = List1.Row

        If lngZ <= 0 Then Exit Sub
        With List1
            Me.stbDsNr.Text = .GetData(lngZ, Nr)
            FotoName = .GetData(lngZ, enmDB.PfadFoto)
            FullPfadFoto = PfadFotos & FotoName
            ' The enabled state depends only on whether a file name is stored, not on whether the
            ' file exists. Existence is checked only later, when the image is loaded.
            If FotoName <> "" Then 'Foto
                mnuFotoOpen.Enabled = True
                mnuFotoOpenWith.Enabled = True
                mnuFotoLoeschen.Enabled = True
                Me.mnuDrehen90.Enabled = True
                Me.tlbDrehen90.Enabled = True
                Me.tlbBildAnzeigen.Enabled = True
            Else
                mnuFotoOpen.Enabled = False
                mnuFotoOpenWith.Enabled = False
                mnuFotoLoeschen.Enabled = False
                Me.mnuDrehen90.Enabled = False
                Me.tlbDrehen90.Enabled = False
                Me.tlbBildAnzeigen.Enabled = False
            End If
            Me.stbPfadFoto.Text = "Foto: " & FotoName

            DokName1 = .GetData(lngZ, enmDB.PfadDok1)
            FullPfadDok = PfadDokumente & DokName1
            If DokName1 <> "" Then 'Dokument
                mnuDokOpen.Enabled = True
                mnuDokOpenAuswahl.Enabled = True
                mnuDelDok.Enabled = True
                Me.tlbDokZeigen.Enabled = True
            Else
                mnuDokOpen.Enabled = False
                mnuDokOpenAuswahl.Enabled = False
                mnuDelDok.Enabled = False
                Me.tlbDokZeigen.Enabled = False
            End If

            ' The second document has menu items only, with no toolbar button.
            DokName2 = .GetData(lngZ, enmDB.PfadDok2)
            FullPfadDok2 = PfadDokumente & DokName2
            If DokName2 <> "" Then
                mnuDok2Open.Enabled = True
                mnuDelDok2.Enabled = True
                mnuDok2OpenAusw.Enabled = True
            Else
                mnuDok2Open.Enabled = False
                mnuDelDok2.Enabled = False
                mnuDok2OpenAusw.Enabled = False
            End If

            Me.stbPfadDok.Text = "  Dokument 1: " & DokName1 & "   Dokument 2: " & DokName2

            Me.stbDsNr.Text = .GetData(lngZ, Nr)
            txtBeschreibung.Text = .GetData(lngZ, enmDB.Beschreibung)
            txtKategorie.Text = .GetData(lngZ, enmDB.Kategorie)
            txtRaum.Text = .GetData(lngZ, enmDB.Raum)
            txtHersteller.Text = .GetData(lngZ, enmDB.Hersteller)
            txtEinkaufsort.Text = .GetData(lngZ, enmDB.Einkaufsort)
            txtModTyp.Text = .GetData(lngZ, enmDB.ModellTyp)
            txtModNr.Text = .GetData(lngZ, enmDB.ModellNr)
            txtSerienNr.Text = .GetData(lngZ, enmDB.SerienNr)
            txtInventarNr.Text = .GetData(lngZ, enmDB.InventarNr)
            txtServiceTel.Text = .GetData(lngZ, enmDB.ServiceTel)
            txtEmail.Text = .GetData(lngZ, enmDB.ServiceEmail)
            txtInternet.Text = .GetData(lngZ, enmDB.Internet)
            txtFrei.Text = .GetData(lngZ, enmDB.FreiX)
            txtStck.Text = .GetData(lngZ, enmDB.Stueck)
            ' Empty numeric cells default to 1 piece and 0 price, so Format with "Standard" always
            ' receives a number. For example, 1234.5 is shown with thousands grouping and two
            ' decimals in the current culture.
            If Me.txtStck.Text = "" Then Me.txtStck.Text = 1
            txtPreisJeStck.Text = .GetData(lngZ, enmDB.PreisJeStck)
            If Me.txtPreisJeStck.Text = "" Then Me.txtPreisJeStck.Text = 0
            Me.txtPreisJeStck.Text = Format(Me.txtPreisJeStck.Text, "Standard")
            txtEinkPreis.Text = .GetData(lngZ, enmDB.EinkPreis)
            If Me.txtEinkPreis.Text = "" Then Me.txtEinkPreis.Text = 0
            Me.txtEinkPreis.Text = Format(Me.txtEinkPreis.Text, "Standard")
            ' The total is read from row 1, whichever row is selected.
            Me.lblSumGes.Text = .GetData(1, enmDB.SumGes)
            If Me.lblSumGes.Text = "" Then Me.lblSumGes.Text = 0
            Me.lblSumGes.Text = Format(Me.lblSumGes.Text, "Standard")

            'Kaufdatum laden
            If IsDate(.GetData(lngZ, enmDB.Kaufdatum)) Then
                txtKaufdatum.Text = .GetData(lngZ, enmDB.Kaufdatum)
                txtKaufdatum.Text = FormatDateTime(Me.txtKaufdatum.Text, DateFormat.ShortDate)
            Else
                txtKaufdatum.Text = ""
            End If

            'Garantie laden
            txtGarAnfang.Text = .GetData(lngZ, enmDB.GarAnfang)
            ' Invalid guarantee dates are blanked in the text box and also written back into the
            ' grid. Displaying a row can therefore change the grid data.
            If Not IsDate(Me.txtGarAnfang.Text) Then
                txtGarAnfang.Text = ""
                List1.SetData(Me.List1.Row, enmDB.GarAnfang, "")
            End If

            txtGarEnde.Text = .GetData(lngZ, enmDB.GarEnde)
            If Not IsDate(Me.txtGarEnde.Text) Then
                txtGarEnde.Text = ""
                List1.SetData(Me.List1.Row, enmDB.GarEnde, "")
            End If

            txtGarDauer.Text = .GetData(lngZ, enmDB.GarDauer)
            ' A non-numeric guarantee duration becomes 0 in both the control and the grid.
            If Not IsNumeric(txtGarDauer.Text) Then
                txtGarDauer.Text = 0
                List1.SetData(Me.List1.Row, enmDB.GarDauer, 0)
            End If

            ' txtGarRest is not loaded from the grid. It keeps its previous value and is only
            ' forced to be numeric here, so the later comparisons work.
            If Not IsNumeric(Me.txtGarRest.Text) Then Me.txtGarRest.Text = 0
            ' A duration of 0 means no guarantee, so the remaining time and end date are cleared.
            If Me.txtGarDauer.Text = 0 Then
                txtGarRest.Text = 0
                txtGarEnde.Text = ""
                List1.SetData(Me.List1.Row, enmDB.GarEnde, "")
            End If

            GarLaufzeitBerechnen()
            ' The same check is repeated after GarLaufzeitBerechnen, so that anything it wrote for
            ' a zero duration is cleared again.
            If txtGarDauer.Text = 0 Then
                txtGarRest.Text = 0
                txtGarEnde.Text = ""
                List1.SetData(Me.List1.Row, enmDB.GarEnde, "")
            End If

            'Jetzt Anmerkungen laden
            Me.txtAnmAnzZeilen.Text = .GetData(lngZ, enmDB.Anmerkung)
            Dim lines() As String = Me.txtAnmAnzZeilen.Lines
            Me.txtAnm.Text = ""
            Dim i As Integer
            For i = 0 To lines.Length - 1
                Me.txtAnm.Text = txtAnm.Text & lines(i) & vbNewLine
            Next

            txtKennung.Text = .GetData(lngZ, enmDB.Kennung)
        End With

        ' One row is subtracted from the row count before it is shown as the record count.
        Me.stbAnzDs.Text = "       Anzahl Datensätze: " & List1.Rows.Count - 1

        'Jetzt Foto laden
        Dim imgAlt As Image = Me.Image1.Image
        Me.Image1.Image = Nothing
        If imgAlt IsNot Nothing Then imgAlt.Dispose()
        Me.Image1.Width = Me.PanelFoto.Width
        Me.Image1.Height = Me.PanelFoto.Height
        If FotoName = "" Then
            Me.Image1.BackColor = Color.White
        Else
            If Not IsNothing(FotoName) Then
                ' If the stored file is missing, the picture box stays empty and keeps its
                ' previous background colour.
                If My.Computer.FileSystem.FileExists(PfadFotos & FotoName) Then
                    Me.Image1.BackColor = Color.WhiteSmoke
                    ' Backslashes in the combined path are replaced with forward slashes before
                    ' loading.
                    img = Image.FromFile((PfadFotos & FotoName).Replace("\", "/"))
                    Me.Image1.Image = img
                End If
            Else
                Me.Image1.Image = Nothing
                Me.Image1.Width = Me.PanelFoto.Width
                Me.Image1.Height = Me.PanelFoto.Height
            End If
        End If

    End Sub

#End Region 'Felder laden

#Region "Einstellungen - Einstellungen für Zusatzfelder laden"

    ''' <summary>
    ''' Loads the four settings from the file, or creates the file with empty defaults if it is
    ''' missing.
    ''' </summary>
    Private Sub LadeEinstZusatzfelder()
        'Optionen
        Dim infComputer As New ComputerInfo
        Dim currentLanguage As String = infComputer.InstalledUICulture.ThreeLetterWindowsLanguageName

        Dim dirADR As String = PfadADR

        If Not dirADR.EndsWith("\") Then
            dirADR = dirADR & "\"
        End If

        ' The "Optionen" folder is created on demand, so the file paths below always have an
        ' existing parent folder.
        dirADR = dirADR & "Optionen"

        If Not My.Computer.FileSystem.DirectoryExists(dirADR) Then My.Computer.FileSystem.CreateDirectory(dirADR)
        If Not dirADR.EndsWith("\") Then dirADR = dirADR & "\"

        Dim DirLocalBank As String = System.IO.Path.GetFileNameWithoutExtension(datBank)
        ' The database-specific file is preferred. For example, datBank "Haushalt.mdb" gives
        ' "Haushalt-EinstZusFelder.dat"; otherwise the shared EinstZusFelder.dat is used.
        If My.Computer.FileSystem.FileExists(dirADR & DirLocalBank & "-EinstZusFelder.dat") Then
            dirADR = dirADR & DirLocalBank & "-EinstZusFelder.dat"
        Else
            dirADR = dirADR & "\EinstZusFelder.dat"
        End If

        Dim f As Integer = FreeFile()

        If My.Computer.FileSystem.FileExists(dirADR) Then
            Try
                f = FreeFile()
                ' Input reads the values in the order WriteLine wrote them: text, switch,
                ' currency, factor. Changing the order in one routine breaks the other.
                FileOpen(f, dirADR, OpenMode.Input)
                Input(f, optFelderSchW)
                Input(f, optWaehrungOn)
                Input(f, optWaehrung)
                Input(f, optUmrFaktor)
                FileClose(f)
            Catch ex As Exception
                ' On a read error the file is closed and a message is shown. Values already read
                ' stay assigned.
                FileClose(f)
                MessageBox.Show("Fehler beim lesen in EinstZusFelder.dat")
            End Try
            ' A stored conversion factor of "0" is treated as no factor.
            If optUmrFaktor = "0" Then optUmrFaktor = ""
        Else
            ' With no file present, the defaults are set and written immediately, so the next load
            ' finds a file.
            optFelderSchW = ""
            optWaehrung = ""
            optWaehrungOn = 0
            optUmrFaktor = ""
            Try
                f = FreeFile()
                FileOpen(f, dirADR, OpenMode.Output)
                WriteLine(f, optFelderSchW, optWaehrungOn, optWaehrung, optUmrFaktor)
                FileClose(f)
            Catch ex As Exception
                FileClose(f)
                MessageBox.Show("Fehler beim lesen in EinstZusFelder.dat")
            End Try
        End If
    End Sub

    Private Sub SaveEinstZusatzfelder()
        ' Only the currency is taken from its text box; the other three values are saved as they
        ' currently stand.
        optWaehrung = txtWaehrung.Text
        Dim dirADR As String = PfadADR

        If Not dirADR.EndsWith("\") Then
            dirADR = dirADR & "\"
        End If

        dirADR = dirADR & "Optionen"

        If Not My.Computer.FileSystem.DirectoryExists(dirADR) Then My.Computer.FileSystem.CreateDirectory(dirADR)
        If Not dirADR.EndsWith("\") Then dirADR = dirADR & "\"

        Dim DirLocalBank As String = System.IO.Path.GetFileNameWithoutExtension(datBank)

        ' Saving always targets the database-specific file. After the first save, the loader
        ' prefers this file over the shared one for this database.
        dirADR = dirADR & DirLocalBank & "-EinstZusFelder.dat"
        ' Any existing file is deleted first, so the file is recreated with only the four current
        ' values.
        If My.Computer.FileSystem.FileExists(dirADR) Then Kill(dirADR)
        Dim f As Integer = FreeFile()

        Try
            FileOpen(f, dirADR, OpenMode.Output)
            WriteLine(f, optFelderSchW, optWaehrungOn, optWaehrung, optUmrFaktor)
            FileClose(f)
        Catch ex As Exception
            FileClose(f)
            MessageBox.Show("Fehler beim schreiben in EinstZusFelder.dat")
        End Try
    End Sub

#End Region 'Einstellungen - Einstellungen für Zusatzfelder laden

End Class
