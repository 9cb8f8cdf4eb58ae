' Prepares the data folders and window when the main form loads, picks the data file (through the
' splash dialog when several exist or the splash is enabled), fills the grid List1 from it and
' adapts menus and fields to the file type held in db. ZusatzfelderModus switches the extra-field
' menus by optFelderSchW, and NewDVW appends a record, lets frmNeu fill it, then saves it or drops
' it again and recomputes the purchase total. The methods share form-level state such as datBank,
' db, PfadUser, sPfad and the NoRowColChange flag, which is raised while rows are filled
' programmatically.
Imports System.IO
Imports C1.Win.C1FlexGrid

Partial Public Class frmHausrat
	Inherits System.Windows.Forms.Form

	Private Sub frmHausrat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim numReq As Short
		Dim dInfo As System.IO.DriveInfo
		Dim iHeight As Integer
		Dim iWidth As Integer
		Dim PathPfad As String = ""
		Dim tempPath As String
		Dim PfadDaten As String = ""
		Dim Endung As String

		fLoad = True
		formLoad = True
		AlteBreite = 800  '<- define Initial Values of your Form
		AlteHoehe = 600
		ProgPfad = My.Application.Info.DirectoryPath
		If ProgPfad.EndsWith("\") = False Then
			ProgPfad = ProgPfad & "\"
		End If
		'LW ermitteln
		PathPfad = My.Application.Info.DirectoryPath
		PathPfad = Links(PathPfad, 3)
		dInfo = My.Computer.FileSystem.GetDriveInfo(PathPfad)
		' lw holds the System.IO.DriveType of the program's drive: 2 is Removable and 3 is Fixed,
		' and both values steer where data is kept below.
		lw = dInfo.DriveType

		'Pfad USER ermitteln 

		If lw = 2 Then
			PfadUser = My.Application.Info.DirectoryPath
			If PfadUser.EndsWith("\") = False Then
				PfadUser = PfadUser & "\"
			End If
		Else
			PfadUser = My.Computer.FileSystem.SpecialDirectories.MyDocuments
			If PfadUser.EndsWith("\") = False Then
				PfadUser = PfadUser & "\"
			End If
			PfadUser = PfadUser & "LORDETRA-Hausratverwaltung"
			If Directory.Exists(PfadUser) = False Then
				System.IO.Directory.CreateDirectory(PfadUser)
			End If
			If PfadUser.EndsWith("\") = False Then
				PfadUser = PfadUser & "\"
			End If
		End If
		' On a fixed drive a non-empty PfadDatenbank from LadePfadDaten replaces the base folder
		' chosen above, so it is re-terminated with a backslash afterwards.
		If lw = 3 Then
			pfDB = PfadUser & "Daten"
			LadePfadDaten()
			If PfadDatenbank <> "" Then
				PfadUser = PfadDatenbank
			End If
			If PfadUser.EndsWith("\") = False Then
				PfadUser = PfadUser & "\"
			End If
		End If
		' PfadADR keeps the base folder without the "Daten" suffix appended next.
		PfadADR = PfadUser
		PfadUser = PfadUser & "Daten"
		'Datensicherung
		PfadDaten = PfadUser
		If PfadDaten.EndsWith("\") = False Then
			PfadDaten = PfadDaten & "\"
		End If
		'PfadADR sowie Fotos und Dokumente nicht verändern  !!
		If Directory.Exists(PfadUser) = False Then
			System.IO.Directory.CreateDirectory(PfadUser)
		End If

		If PfadUser.EndsWith("\") = False Then
			PfadUser = PfadUser & "\"
		End If
		If Directory.Exists(PfadUser) = False Then
			System.IO.Directory.CreateDirectory(PfadUser)
		End If

		' Relative file paths used after this point resolve against the data folder.
		System.IO.Directory.SetCurrentDirectory(PfadUser)
		sPfad = PfadUser
		'Pfad der Fotos einrichten
		PfadFotos = PfadUser & "Fotos"
		If Directory.Exists(PfadFotos) = False Then
			System.IO.Directory.CreateDirectory(PfadFotos)
		End If
		If PfadFotos.EndsWith("\") = False Then
			PfadFotos = PfadFotos & "\"
		End If
		PfadDokumente = PfadUser & "Dokumente"
		If Directory.Exists(PfadDokumente) = False Then
			System.IO.Directory.CreateDirectory(PfadDokumente)
		End If
		If PfadDokumente.EndsWith("\") = False Then
			PfadDokumente = PfadDokumente & "\"
		End If
		If sPfad.EndsWith("\") = False Then
			sPfad = sPfad & "\"
		End If
		If My.Computer.FileSystem.FileExists(PfadUser & "hsrt.psw") Then
			PasswordLesen()

		End If
		' LadeOptionen runs before the window geometry, TabColor, GarTage and font checks below,
		' which read the option values.
		LadeOptionen()
		' Keeps the grid's default alternate row colour before TabColor may override it further
		' down.
		actColor = List1.Styles.Alternate.BackColor
		iWidth = Screen.PrimaryScreen.Bounds.Width
		iHeight = Screen.PrimaryScreen.Bounds.Height
		If frmState = 2 Then
			Me.WindowState = FormWindowState.Maximized
		Else
			' Restores a saved position only if it lies on the primary screen: with a width of
			' 1280, frmL = 1100 exceeds 1280 - 300 = 980 and is reset to 0; the size never drops
			' below 800 x 600.
			If frmT < 0 Then
				frmT = 0
			End If
			If frmL < 0 Then
				frmL = 0
			End If
			If frmT > (iHeight - 300) Then
				frmT = 0
			End If
			If frmL > (iWidth - 300) Then
				frmL = 0
			End If
			If frmW < 800 Then
				frmW = 800
			End If
			If frmH < 600 Then
				frmH = 600
			End If

			Me.Width = frmW
			Me.Height = frmH

			Me.Top = frmT
			Me.Left = frmL
		End If

		tempPath = ""
		numReq = 0
		' Counts the .dat/.dvw/.ivw files in the top level of the data folder; datBank ends as the
		' last name enumerated, which is the file used when exactly one exists.
		If NoSplash = True Then
			For Each tempPath In My.Computer.FileSystem.GetFiles(sPfad, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw")
				tempPath = Path.GetFileName(tempPath)
				datBank = tempPath
				numReq = CShort(numReq + 1)
			Next tempPath
			If numReq > 1 Then
				mnuAnzStart.Checked = True
				mnuOpen.Enabled = True
				frmSplash.ShowDialog()
				' Mono leaves this window disabled after a dialog shown during its Load.
				Me.Enabled = True
				If DeAkt = True Then
					NoSave = True
					Me.Close()
				End If
			Else
				mnuAnzStart.Checked = False
				' With one file or none the type comes from the extension alone: ".dvw" gives
				' "dvw", and ".dat" or anything else gives "ivw".
				Endung = Path.GetExtension(datBank)
				Endung = Endung.ToLower()
				Select Case Endung
					Case ".dvw"
						db = "dvw"
					Case ".dat"
						db = "ivw"
					Case Else
						db = "ivw"
				End Select
			End If
		Else
			' In this branch the splash dialog is always shown, and the count only decides whether
			' the Open menu is enabled.
			For Each tempPath In My.Computer.FileSystem.GetFiles(sPfad, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw")
				tempPath = Path.GetFileName(tempPath)
				numReq = CShort(numReq + 1)
			Next tempPath
			If numReq > 1 Then
				mnuOpen.Enabled = True
			End If

			mnuAnzStart.Checked = True
			frmSplash.ShowDialog()
			' Mono leaves this window disabled after a dialog shown during its Load.
			Me.Enabled = True
			If DeAkt = True Then
				NoSave = True
				Me.Close()
			End If
		End If
		LadeEinstZusatzfelder()
		ZusatzfelderModus()
		' The title is built from the bare file name; the next lines turn datBank into a full
		' path, which the LoadGrid call needs.
		Me.Text = sPfad & datBank
		TabListeEinrichten()
		datBank = PfadUser & datBank
		If My.Computer.FileSystem.FileExists(datBank) Then
			NoRowColChange = True
			' The grid file is tab-separated Unicode text, loaded as displayed.
			List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
			NoRowColChange = False
		End If
		List1.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, CInt(Beschreibung))

		TabControl1.Multiline = True
		TabControl1.SizeMode = TabSizeMode.Normal
		Select Case TabColor
			Case "Lavender"
				List1.Styles.Alternate.BackColor = Color.LightSteelBlue
			Case "Cyan"
				List1.Styles.Alternate.BackColor = Color.LightCyan
			Case "Yellow"
				List1.Styles.Alternate.BackColor = Color.LightYellow
			Case "Withe"
				List1.Styles.Alternate.BackColor = Color.White
			Case "GolRed"
				List1.Styles.Alternate.BackColor = Color.PaleGoldenrod
			Case "Grau"
				List1.Styles.Alternate.BackColor = Color.Gainsboro
		End Select
		' Lists all categories and rooms in the drop-down on load.
		TabControl1.SelectTab(26)
		'Beim Laden alle Kategorien und Räume im Dropdown anzeigen
		cboGruppen_Read()
		' In "dvw" mode every estimate, currency, document, chart and import control is hidden,
		' leaving only the fields that mode uses.
		If List1.Rows.Count > 0 Then
			Select Case db
				Case "dvw"
					FelderLadenDVW()
					MenueAlleschWertAus()
					Me.tlbNewDs.ToolTipText = "Neue Daten hinzfügen"
					mnuDokument.Visible = False
					Me.tlbDokZeigen.Visible = False
					Me.btnDokHolen.Visible = False
					mnuAlleSchWertAus.Visible = False
					mnuWaehrungBearb.Visible = False
					mnuVerwSchaetzWerte.Visible = False
					mnuHilfeSchaetzWert.Visible = False
					mnuResetLabel.Visible = False
					sepSwAus.Visible = False
					mnuResetLabel.Visible = False
					sepAlleLab.Visible = False
					mnuDiagrKat.Visible = False
					Me.tlbDiagramm.Visible = False
					mnuVersInfo.Visible = False
					mnuInfVers.Visible = False
					mnuImport.Visible = False
					mnuImpCsv.Visible = False
					Me.lblSchaetzwert.Visible = False
					Me.lblSumSchaetzw.Visible = False
					Me.lblDifferenz.Visible = False
					Me.txtSchWert.Visible = False
					Me.lblSumSchWert.Visible = False
					Me.txtDiff.Visible = False
					Me.btnHilfeSchW.Visible = False
				Case "dat"
					FelderLadenAdr()
				Case "ivw"
					FelderLadenAdr()
			End Select
		End If
		'Ladelabels
		Ladelabels()
		' Columns 2 and 4 take their captions from the labels, so this must follow Ladelabels.
		List1.Cols(2).Caption = lblBeschreibung.Text
		List1.Cols(4).Caption = lblRaum.Text
		mnuRaumNewDB.Text = lblRaum.Text + " in neue Datenbank exportieren"

		' Rows.Count includes the header row, so 0 or 1 means no records and a first record is
		' created at once.
		If List1.Rows.Count = 1 Or List1.Rows.Count = 0 Then
			Select Case db
				Case "dvw"
					NewDVW()
				Case "ivw"
					NewAddress()
				Case "dat"
					NewAddress()
			End Select
		End If
		FilterLaden()
		FilterSuchenLaden()
		Image1.AllowDrop = True
		If List1.Rows.Count > 1 Then
			List1.RowSel = 1
		End If

		If sichern = 1 Then
			mnuSicherungBeiEnde.Checked = True
		End If
		If GarTage = True Then
			mnuTage.Checked = True
			mnuMonate.Checked = False
			lblGarDauer.Text = "Laufzeit Tage"
			lblGarRest.Text = "Restlaufzeit Tage"
		Else
			mnuTage.Checked = False
			mnuMonate.Checked = True
			lblGarDauer.Text = "Laufzeit Monate"
			lblGarRest.Text = "Restlaufzeit Monate"
		End If

		ListeJahr()
		noResize = False
		' With manual fonts the size menu matching fontSi is checked; a size other than 8, 9, 10
		' or 12 leaves all four unchecked.
		If fManuell = True Then
			FontTextfelderAnp(Me, True)
			mnuOptFontTxt.Enabled = True
			mnufNameTxt.Enabled = True
			mnuf8.Checked = False
			mnuf9.Checked = False
			mnuf10.Checked = False
			mnuf12.Checked = False
			Select Case fontSi
				Case 8
					mnuf8.Checked = True
				Case 9
					mnuf9.Checked = True
				Case 10
					mnuf10.Checked = True
				Case 12
					mnuf12.Checked = True
			End Select
			mnuFontSizeAuto.Text = "Schriftgröße automatisch an Fenstergröße anpassen (ausgeschaltet)"
		Else
			mnuOptFontTxt.Enabled = False
			mnufNameTxt.Enabled = False
			mnuf8.Checked = False
			mnuf9.Checked = False
			mnuf10.Checked = False
			mnuf12.Checked = False
			mnuFontSizeAuto.Text = "Schriftgröße automatisch an Fenstergröße anpassen (eingeschaltet)"
		End If
		mnuFontSizeAuto.Checked = Not fManuell

	End Sub
	''' <summary>
	''' Sets the extra fields and their menus for optFelderSchW (at start and when the mode or the
	''' file changes).
	''' </summary>
	Private Sub ZusatzfelderModus()
		' A value outside these four cases changes nothing, and only "MwStOn" also loads the VAT
		' settings.
		Select Case optFelderSchW
			Case ""
				MenueSchaetzwert()
				mnuAlleSchWertAus.Text = "Alle Zusatz-Felder [Schätzwert usw.] ausblenden"
			Case "MwStOn"
				MenueNettoMwSt()
				mnuAlleSchWertAus.Text = "Alle Zusatz-Felder [Schätzwert usw.] ausblenden"
				LadeMwst()
			Case "WaehrungOn"
				MenueZweiteWaehrung()
				mnuAlleSchWertAus.Text = "Alle Zusatz-Felder [Schätzwert usw.] ausblenden"
			Case "AlleOff"
				MenueAlleschWertAus()
				mnuAlleSchWertAus.Text = "Alle Zusatz-Felder [Schätzwert usw.] einblenden"
		End Select
	End Sub
	Private Sub NewDVW()
		Dim cmdT As String
		Dim I As Integer
		Dim tot As Double
		Dim frmNe As frmNeu
		Dim Zeile As Integer
		' Rows.Count counts the header, so at 6 (header plus 5 records) adding is refused and the
		' demo limit is reported.
		If List1.Rows.Count > 5 Then
			DemoGrenzeMelden()
			Exit Sub
		End If
		ErmittleInvNr()
		cmdT = ""
		Zeile = 1

		NoRowColChange = True
		' A first row with an empty column 2 is dropped before a new row is appended, so a blank
		' placeholder does not survive next to the new record.
		If List1.Rows.Count > 1 Then
			If List1.GetData(1, 2) = "" Then
				List1.RemoveItem(1)
			End If
		End If
		List1.Rows.Count = List1.Rows.Count + 1
		List1.Row = List1.Rows.Count - 1
		List1.Refresh()
		List1.RowSel = List1.Rows.Count - 1

		Zeile = List1.Row

		ResetTextBox(Me, True)
		Dim dat(6) As String
		dat(0) = Now.Year
		dat(1) = Now.Month
		dat(2) = Now.Day
		dat(3) = Now.Hour
		dat(4) = Now.Minute
		dat(5) = Now.Second
		dat(6) = Now.Millisecond
		cmdT = String.Concat(dat)

		txtKennung.Text = cmdT
		List1.SetData(List1.Row, CInt(Kennung), cmdT)
		List1.SetData(List1.Row, CInt(PfadFoto), "")
		Image1.Image = Nothing

		frmNe = New frmNeu
		' Only a confirmed dialog keeps the row; on cancel the row appended above is removed
		' again.
		If frmNe.ShowDialog = DialogResult.OK Then
			If NewAdr = True Then
				NewAdr = False
				'Gesamtersatzpreis berechnen
				If txtPreisJeStck.Text <> "" Then
					If CDbl(txtPreisJeStck.Text) <> 0 Then
						txtEinkPreis.Text = CDbl(txtPreisJeStck.Text) * CDbl(txtStck.Text)
						txtEinkPreis.Text = Format(txtEinkPreis.Text, "Standard")
						txtPreisJeStck.Text = Format(txtPreisJeStck.Text, "Standard")
						lblSumGes.Text = CDbl(lblSumGes.Text) + CDbl(txtEinkPreis.Text)
						lblSumGes.Text = Format(lblSumGes.Text, "Standard")
					Else
						txtEinkPreis.Text = 0
						txtEinkPreis.Text = Format(txtEinkPreis.Text, "Standard")
						txtPreisJeStck.Text = 0
					End If
				End If
				newDs = True
				FelderSpeichern()
				Savelist1()
				cboGruppen_Read()
			End If
			List1.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, CInt(Beschreibung))
			' Sorting moves the new row, so it is located by its key in the Kennung column and
			' scrolled into view and selected.
			Zeile = List1.FindRow(cmdT, 1, CInt(Kennung), True, False, True)
			If Zeile > 0 Then
				List1.TopRow = Zeile
				List1.Row = Zeile
				List1.RowSel = Zeile
			End If
			If List1.GetData(List1.Row, CInt(PfadFoto)) = "" Then
				Image1.Image = Nothing
			End If

		Else
			List1.RemoveItem(Zeile)
		End If
		' newDs is set only after saving, so only saved records get a number, equal to the
		' data-row count at that moment.
		If newDs = True Then
			List1.SetData(Zeile, Nr, List1.Rows.Count - 1)
			stbDsNr.Text = List1.GetData(Zeile, Nr)
		End If
		newDs = False
		frmNe.Dispose()
		If List1.Rows.Count < 2 Then Exit Sub
		' Sums EinkPreis over all data rows (row 0 is the header) and writes the same total into
		' every row's SumGes column, with redraw suspended so the grid repaints once.
		tot = List1.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Sum, 1, CInt(EinkPreis), _
							  List1.Rows.Count - 1, CInt(EinkPreis), C1.Win.C1FlexGrid.AggregateFlags.None)
		'Summe listing EinkPreis
		lblSumGes.Text = tot
		lblSumGes.Text = Format(lblSumGes.Text, "Standard")
		Me.Cursor = Cursors.WaitCursor
		List1.Redraw = False
		For I = 1 To List1.Rows.Count - 1
			List1.SetData(I, CInt(SumGes), tot)
		Next
		List1.Redraw = True
		Me.Cursor = Cursors.Default
		NoRowColChange = False
		' One is subtracted to leave out the header row.
		stbAnzDs.Text = "       Anzahl Datensätze: " & List1.Rows.Count - 1
	End Sub

End Class
