' Backs up the data folder, picks the backup target folder, removes duplicate inventory rows,
' restores and loads custom field captions, switches the alternate-row colour, totals the price
' columns and toggles photo thumbnails for the frmHausrat grid List1. The backup target path is
' written to Sicherung.txt in PfadUser by the folder dialog handler and read back by
' SichernBeiEnde, which copies PfadADR into a subfolder named after the German weekday. Caption
' files live under PfadADR\Label, one per database, and the shared column constants (Beschreibung,
' Raum, EinkPreis …) index both the grid columns and the caption array.
Option Explicit On

Imports TXTextControl

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

#Region "Sicherung"
    ''' <summary>
    ''' Lets the user choose the backup folder, starting from the stored one if it still exists and
    ''' from C:\ otherwise, and saves the choice to Sicherung.txt.
    ''' </summary>
    Private Sub mnuPfadSicherung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPfadSicherung.Click
        Dim dlg As System.Windows.Forms.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Dim fnr As Integer
        Dim Pfad As String = ""
        'Ordner bereich auswählen

        IO.Directory.SetCurrentDirectory("" & PfadUser)
        'Ermitteln ob Pfad schon festgelegt ist
        If My.Computer.FileSystem.FileExists("Sicherung.txt") = True Then
            ' The working directory was just set to PfadUser, so the relative name Sicherung.txt
            ' resolves there. Input reads the first field of the file, which WriteLine below wrote
            ' as a quoted string.
            fnr = FreeFile()
            FileOpen(fnr, "Sicherung.txt", OpenMode.Input)
            Input(fnr, Pfad)
            FileClose(fnr)
        End If

        With dlg
            .Description = "Legen Sie einen Speicherort für die Sicherung fest."
            .ShowNewFolderButton = True
            If My.Computer.FileSystem.DirectoryExists(Pfad) Then
                .SelectedPath = Pfad
            Else
                .SelectedPath = "C:\"
            End If
        End With

        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            MessageBox.Show("Ihre Auswahl: " + dlg.SelectedPath)
            'werte die Pfad übernehmen und ein neuer Pfad anlegen 
            '-------------------------------------
            Pfad = dlg.SelectedPath
            dlg.Dispose()
            ' Sets the working directory again before writing so that the relative file name again
            ' points into PfadUser.
            IO.Directory.SetCurrentDirectory("" & PfadUser)

            fnr = FreeFile()
            ' OpenMode.Output replaces the file, so only the latest chosen path is kept.
            FileOpen(fnr, "Sicherung.txt", OpenMode.Output)
            WriteLine(fnr, Pfad)
            FileClose(fnr)

            ' Shows a reminder when the menu option mnuSicherungBeiEnde is not checked.
            If Not Me.mnuSicherungBeiEnde.Checked Then
                MessageBox.Show("Sie müssen noch das Menü" & vbNewLine & "[Optionen] [Beim Beenden Sicherungscopy erstellen]" & vbNewLine & "aktivieren", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the PfadADR folder into a weekday subfolder of the stored backup path. It does
    ''' nothing without a message when Sicherung.txt is absent, and it stops with a message when the
    ''' file cannot be read, the target is missing, or the target equals a source path.
    ''' </summary>
    Private Sub SichernBeiEnde()
        Dim Pfad As String = ""
        Dim Tag As String
        Dim da As DateTime

        IO.Directory.SetCurrentDirectory("" & PfadUser)

        'Pfadermitteln für Sicherung
        '--------------------------------------------
        If My.Computer.FileSystem.FileExists("Sicherung.txt") = True Then
            fnr = FreeFile()
            Try
                FileOpen(fnr, "Sicherung.txt", OpenMode.Input)
                Input(fnr, Pfad)
                FileClose(fnr)
            Catch ex As Exception
                FileClose(fnr)
                MessageBox.Show("Fehler beim Lesen der Datei Sicherung.txt")
                Exit Sub
            End Try

            ' Adds a trailing backslash so the weekday name can be appended directly. Example:
            ' D:\Backup becomes D:\Backup\, and on a Monday the target is D:\Backup\Montag.
            If Not Pfad.EndsWith("\") Then Pfad = Pfad & "\"
            'Wenn Laufwerk nicht verfügbar
            If Not My.Computer.FileSystem.DirectoryExists(Pfad) Then
                MessageBox.Show("Der Sicherungs-Pfad  " + Pfad + " ist ungültig." + vbNewLine + "Geben Sie im Menü Optionen einen gültigen Pfad ein!",
"Sichern Haushaltsbuch",
MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            da = Now
            ' DayOfWeek.ToString returns the English enum name whatever the culture, so the Select
            ' Case maps it to the German folder name. The same weekday therefore targets the same
            ' folder every week, which keeps at most seven backup folders.
            Tag = da.DayOfWeek.ToString
            Select Case Tag
                Case "Saturday"
                    Tag = "Samstag"
                Case "Sunday"
                    Tag = "Sonntag"
                Case "Monday"
                    Tag = "Montag"
                Case "Tuesday"
                    Tag = "Dienstag"
                Case "Wednesday"
                    Tag = "Mittwoch"
                Case "Thursday"
                    Tag = "Donnerstag"
                Case "Friday"
                    Tag = "Freitag"
            End Select

            'Sichern
            '--------------------------------------------------------
            If (PfadUser = Pfad) Or PfadADR = Pfad Then


                MessageBox.Show("Quellpfad und Zielpfad sind identisch!" + vbNewLine +
                                "Der Ordner kann nicht auf sich selbst kopiert werden.",
                                "Hausratverwaltung sichern.",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Pfad = Pfad & Tag

            Me.Cursor = Cursors.WaitCursor

            Try
                ' Any exception from the copy is shown with its message, and the cursor is reset
                ' before leaving.
                CopyFolder(PfadADR, Pfad, True, True)
            Catch err As Exception
                MessageBox.Show("Fehler beim Kopieren des Ordners" + PfadADR + vbNewLine +
                                err.Message, "Fehler beim kopieren",
                         MessageBoxButtons.OK,
                         MessageBoxIcon.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            Me.Cursor = Cursors.Default

            MessageBox.Show("Sicherung wurde unter  [" + Pfad + "]  erstellt!",
                            "Hausratverwaltung sichern.",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region "Etiketten"
    ''' <summary>
    ''' Opens the label form modally without saving the list first.
    ''' </summary>
    Private Sub mnuEtiketten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEtiketten.Click
        Dim frmEtk As New frmEtiketten

        frmEtk.ShowDialog()
        frmEtk.Dispose()
    End Sub

    Private Sub tlbEtikettten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbEtikettten.Click
        ' Calls Savelist1 before opening the label form, unlike the menu entry.
        Savelist1()
        Dim frmEtk As New frmEtiketten

        frmEtk.ShowDialog()
        frmEtk.Dispose()
    End Sub

    Private Sub mnuHilfeEtiketten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeEtiketten.Click
        Dim frmEtkH As New frmHilfeEtiketten
        frmEtkH.ShowDialog()
        frmEtkH.Dispose()
    End Sub
#End Region

#Region "Duplikate entfernen"
    ''' <summary>
    ''' Removes rows whose Kategorie, Raum, Beschreibung, Hersteller and Einkaufsort match an
    ''' earlier row. The first occurrence is kept and later copies are deleted. Row 0 is the header,
    ''' so data rows run from 1 to Rows.Count - 1.
    ''' </summary>
    Private Sub mnuDoublesDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDoublesDel.Click
        Dim i, j As Integer
        Dim se, sa, sk, sh, sr As String
        Dim Anzahl As Int32 = 0
        Dim msg As String

        ' The wait cursor is already set while the confirmation question is shown, and it is reset
        ' at the end whichever answer is given.
        Me.Cursor = Cursors.WaitCursor

        msg = "Sollen alle Duplikate mit gleichem Inhalt in den Feldern Beschreibung, Kategorie, Raum, Hersteler und Ort entfernt werden?"
        If MessageBox.Show(msg, "Duplikate entfernen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

            With Me.List1
                For i = 1 To .Rows.Count - 1
                    ' A VB For loop fixes its upper bound once at entry, so these checks stop the
                    ' loops after removals have shortened the grid.
                    If .Rows.Count - 1 < i Then Exit For
                    se = .GetData(i, Kategorie)              'Kategorie
                    sh = .GetData(i, Beschreibung)          'Beschreibung
                    sk = .GetData(i, Hersteller)            'Hersteller
                    sa = .GetData(i, Einkaufsort)           'Einkaufsort
                    sr = .GetData(i, Raum)                  'Raum
                    For j = i + 1 To .Rows.Count - 1
                        If .Rows.Count - 1 < j Then Exit For
                        ' A row counts as a duplicate only when Kategorie, Raum, Beschreibung,
                        ' Hersteller and Einkaufsort all equal the outer row's values.
                        If .GetData(j, Kategorie) = se AndAlso .GetData(j, Raum) = sr Then
                            If .GetData(j, Beschreibung) = sh Then
                                If .GetData(j, Hersteller) = sk Then
                                    If .GetData(j, Einkaufsort) = sa Then
                                        .Redraw = False
                                        .RemoveItem(j)
                                        .Redraw = True
                                        Anzahl += 1
                                        ' Steps j back because RemoveItem moves the next row up
                                        ' into index j. Example: rows 3 and 4 both copy row 2. Row
                                        ' 3 is removed, j returns to 2, Next makes it 3, and the
                                        ' former row 4 is checked.
                                        j -= 1
                                    End If
                                End If
                            End If
                        End If
                    Next j
                Next i


                ' The status bar count excludes the header row.
                Me.stbAnzDs.Text = "       Anzahl Datensätze: " & CStr(Me.List1.Rows.Count - 1)
            End With

            If Anzahl > 0 Then
                MessageBox.Show("Es wurden  " & Anzahl & "  Duplikate entfernt.", "Duplikate finden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Keine Duplikate gefunden.", "Duplikate finden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Farbschalter für den Tabulator"

#Region "Weiss"
    ''' <summary>
    ''' Each colour button sets the grid's alternate-row background. TabColor keeps the name string
    ''' given in the handler, and actColor keeps the colour read back from the style.
    ''' </summary>
    Private Sub tlbWithe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbWithe.Click
        Me.List1.Styles.Alternate.BackColor = Color.White
        TabColor = "Withe"
        actColor = Me.List1.Styles.Alternate.BackColor
    End Sub
#End Region

#Region "Blue"
    Private Sub tlbBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbBlue.Click
        Me.List1.Styles.Alternate.BackColor = Color.LightSteelBlue
            TabColor = "Lavender"
            actColor = Me.List1.Styles.Alternate.BackColor
    End Sub
#End Region

#Region "yellow"
    Private Sub tlbYel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbYel.Click
        Me.List1.Styles.Alternate.BackColor = Color.LightYellow
            TabColor = "Yellow"
            actColor = Me.List1.Styles.Alternate.BackColor
    End Sub
#End Region

#Region "Cycane"
    Private Sub tlbCyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbCyan.Click
        Me.List1.Styles.Alternate.BackColor = Color.LightCyan
            TabColor = "Cyan"
        actColor = Me.List1.Styles.Alternate.BackColor
    End Sub
#End Region

#End Region

#Region "Reset Label"
    Private Sub mnuResetLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetLabel.Click
        ' The caption file is named after the database file without extension, so each database
        ' keeps its own captions.
        Dim dbn As String = System.IO.Path.GetFileNameWithoutExtension(datBank)

        Dim sPfad As String
        ' Appends a backslash to the shared PfadADR field itself, so the change persists for later
        ' users of that field.
        If Not PfadADR.EndsWith("\") Then PfadADR = PfadADR & "\"
        sPfad = PfadADR & "Label\"
        If Not My.Computer.FileSystem.DirectoryExists(sPfad) Then
            My.Computer.FileSystem.CreateDirectory(sPfad)
        End If

        sPfad = sPfad & "Label-" & dbn & ".dat"

        'datei löschen
        If My.Computer.FileSystem.FileExists(sPfad) Then
            ' Deletes the custom caption file, restores the built-in German captions and then
            ' calls SaveLabels.
            Kill(sPfad)
        End If

        lblBeschreibung.Text = "Beschreibung"
        lblKategorie.Text = "Kategorie"
        lblRaum.Text = "Raum"
        lblHersteller.Text = "Hersteller"
        lblEinkOrt.Text = "Einkaufsort"
        lblKaufdatum.Text = "Kaufdatum"
        lblModellTyp.Text = "Modell Typ"
        lblModellNr.Text = "Modell Nr."
        lblSerienNr.Text = "Serien Nr."
        lblInventarNr.Text = "Inventar Nr."
        lblFreiX.Text = "Frei"
        lblServiceTel.Text = "Service Telefon"
        lblServiceEmail.Text = "Service Email"
        lblInternet.Text = "Internet"
        lblStck.Text = "Stück"
        lblPreisJeStck.Text = "Preis Je Stück"
        lblEinkPreis.Text = "Einkaufspreis"
        lblSumGesamt.Text = "Summe Gesamt"
        lblGarAnfang.Text = "Garantie Anfang"
        lblGarDauer.Text = "Garantie Dauer"
        lblGarRest.Text = "Garantie Rest"
        lblGarEnde.Text = "Garantie Ende"
        lblAnmerkung.Text = "Anmerkung"

        SaveLabels()
    End Sub

#End Region

#Region "Beschriftung Tabulator"
    ''' <summary>
    ''' Loads custom field captions from Label-&lt;database&gt;.dat into the detail labels and the
    ''' two filter labels. When the file does not exist, the current captions stay unchanged.
    ''' </summary>
    Private Sub Ladelabels()
        Dim fnr As Integer
        ' Indices run from 0 to 28. Entries 1 to 28 are read in file order, and each is then
        ' picked by the same column constant that indexes the grid. The file order must therefore
        ' follow the column numbering.
        Dim lab(28) As String
        Dim i As Short


        Dim dbn As String = System.IO.Path.GetFileNameWithoutExtension(datBank)

        Dim sPfad As String
        If Not PfadADR.EndsWith("\") Then PfadADR = PfadADR & "\"
        sPfad = PfadADR & "Label\"
        If Not My.Computer.FileSystem.DirectoryExists(sPfad) Then
            My.Computer.FileSystem.CreateDirectory(sPfad)
        End If

        sPfad = sPfad & "Label-" & dbn & ".dat"

        fnr = FreeFile()
        i = 0
        If My.Computer.FileSystem.FileExists(sPfad) Then
            Try
                fnr = FreeFile()
                FileOpen(fnr, sPfad, OpenMode.Input)
                For i = 1 To 28
                    Input(fnr, lab(i))
                Next
                FileClose(fnr)
            Catch ex As Exception
                FileClose(fnr)
                MessageBox.Show("Fehler beim lesen in Label.dat")
                Exit Sub
            End Try
            lblBeschreibung.Text = lab(Beschreibung)
            lblKategorie.Text = lab(Kategorie)
            lblRaum.Text = lab(Raum)
            lblHersteller.Text = lab(Hersteller)
            lblEinkOrt.Text = lab(Einkaufsort)
            lblKaufdatum.Text = lab(Kaufdatum)
            lblModellTyp.Text = lab(ModellTyp)
            lblModellNr.Text = lab(ModellNr)
            lblSerienNr.Text = lab(SerienNr)
            lblInventarNr.Text = lab(InventarNr)
            lblInternet.Text = lab(Internet)
            lblServiceEmail.Text = lab(ServiceEmail)
            lblFreiX.Text = lab(FreiX)
            lblServiceTel.Text = lab(ServiceTel)


            lblStck.Text = lab(Stueck)
            lblPreisJeStck.Text = lab(PreisJeStck)
            lblEinkPreis.Text = lab(EinkPreis)
            lblSumGesamt.Text = lab(SumGes)

            lblGarAnfang.Text = lab(GarAnfang)
            lblGarDauer.Text = lab(GarDauer)
            lblGarRest.Text = lab(GarRest)
            lblGarEnde.Text = lab(GarEnde)
            lblAnmerkung.Text = lab(Anmerkung)
            ' The filter labels reuse the Raum and Kategorie captions with a "Filter " prefix.
            lblFilterRaum.Text = "Filter " & lab(Raum)
            lblFilterKat.Text = "Filter " & lab(Kategorie)
        End If
    End Sub

#End Region

#Region "Efekte Stückzahl"
    Private Sub txtStck_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStck.MouseClick
        ' Selects the whole count on click, so typing replaces the old value.
        txtStck.SelectionStart = 0
        txtStck.SelectionLength = txtStck.Text.Length
    End Sub
#End Region

#Region "Summen Zeigen"
    Private Sub imgSumme_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgSumme.MouseClick
        SummenErmitteln()
    End Sub

    ''' <summary>
    ''' Sums the EinkPreis column over all data rows, shows the total in lblSumGes and writes it
    ''' into the SumGes column of every row. When optWaehrungOn is 0, it does the same for
    ''' Schaetzwert into SumSchaetzw. Fewer than two rows means only the header exists, so it
    ''' returns early.
    ''' </summary>
    Sub SummenErmitteln()
        Dim i As Integer
        If Me.List1.Rows.Count < 2 Then
            Exit Sub
        End If

        ' Aggregate covers rows 1 to the last row in the single column EinkPreis. Example: prices
        ' 12.5 and 7.5 give 20, which is then stored in every row.
        Dim sum1 As Double = Me.List1.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Sum, 1, EinkPreis, Me.List1.Rows.Count - 1, EinkPreis, C1.Win.C1FlexGrid.AggregateFlags.None)
        lblSumGes.Text = sum1
        ' The "Standard" format shows the number with group separators and two decimals in the
        ' current culture.
        lblSumGes.Text = Format(lblSumGes.Text, "Standard")
        Me.Cursor = Cursors.WaitCursor

        ' Redraw is turned off while every row is written, so the grid repaints once instead of
        ' once per cell.
        Me.List1.Redraw = False
        For i = 1 To Me.List1.Rows.Count - 1
            Me.List1.SetData(i, SumGes, sum1)
        Next i
        Me.List1.Redraw = True


        If optWaehrungOn = 0 Then
            Dim sum2 As Double = Me.List1.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Sum, 1, Schaetzwert, Me.List1.Rows.Count - 1, Schaetzwert, C1.Win.C1FlexGrid.AggregateFlags.None)
            lblSumSchWert.Text = sum2
            lblSumSchWert.Text = Format(lblSumSchWert.Text, "Standard")
            Me.List1.Redraw = False
            For i = 1 To Me.List1.Rows.Count - 1
                Me.List1.SetData(i, SumSchaetzw, sum2)
            Next i
            Me.List1.Redraw = True
        End If

        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Thumbnail ansicht"
    ''' <summary>
    ''' Shared by the toolbar button and the menu entry. It shows or hides the Foto column based on
    ''' its current visibility and updates the menu text, FotoOn and the grid font to match.
    ''' </summary>
    Private Sub tlbThumbnail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbThumbnail.Click, mnuFotosTab.Click
        If Me.List1.Cols(Foto).Visible = False Then
            Me.List1.Cols(Foto).Visible = True
            ' ResizePicture runs after the column becomes visible. The smaller 9-point font is
            ' used while photos are shown.
            ResizePicture()
            mnuFotosTab.Text = "Fotos in Liste ausblenden"
            FotoOn = True
            Me.List1.Font = New Font(fName, 9, FontStyle.Regular)
        Else
            Me.List1.Cols(Foto).Visible = False

            'Zeilen kleiner stellen
            Dim i As Integer = 0
            Me.List1.Redraw = False
            For i = 1 To Me.List1.Rows.Count - 1
                ' Resets every data row to the header row's height, so rows enlarged for
                ' thumbnails shrink back when photos are hidden.
                Me.List1.Rows(i).HeightDisplay = Me.List1.Rows(0).HeightDisplay
            Next i
            Me.List1.Redraw = True

            mnuFotosTab.Text = "Fotos in Liste anzeigen"
            FotoOn = False
            Me.List1.Font = New Font(fName, 11, FontStyle.Regular)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' On leaving cboRaum, clears the text selection in cboRaum, cboFilterList1 and cboKategorie.
    ''' </summary>
    Private Sub cboRaum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRaum.LostFocus
        cboRaum.SelectionLength = 0
        cboFilterList1.SelectionLength = 0
        cboKategorie.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Does the same when cboRaum gains focus, so no highlighted text is left in these three boxes.
    ''' </summary>
    Private Sub cboRaum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRaum.GotFocus
        cboRaum.SelectionLength = 0
        cboFilterList1.SelectionLength = 0
        cboKategorie.SelectionLength = 0
    End Sub
End Class
