' Fills the detail fields of the form from the selected row of the List1 grid and sets up that
' grid's columns. FelderLadenAdr reads each cell by column index, for example Nr, PfadFoto or
' GarEnde, into text boxes and status labels. It enables or disables the photo and document menu
' and toolbar items depending on whether a file name is present. It normalizes empty or invalid
' numbers, dates and warranty values, and for warranties it also writes the cleared values back
' into the grid. It then has GarLaufzeitBerechnen recompute the remaining warranty and shows the
' photo in Image1. TabListeEinrichten builds the 33-column layout, so the column index fields
' shared by both methods must stay below 33.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports TXTextControl
Imports C1.Win.C1Chart
Imports Microsoft.VisualBasic.FileIO

Partial Public Class frmHausrat 
	Inherits System.Windows.Forms.Form
	
	Public Sub FelderLadenAdr()
		Dim NrZeile As Integer
		Dim SplitStr() As String
		Dim i As Integer
        Dim myCellFlex As C1.Win.C1FlexGrid.C1FlexGrid
		
		' An empty grid gets one row back, the fixed header row at index 0; the check below then
		' exits, because only rows from index 1 on hold records.
		If List1.Rows.Count = 0 Then
			List1.Rows.Count = 1
		End If
		
		'Aktuelle Zeilennr. aus flexgrid ermitteln
		NrZeile = List1.Row
		
		' A row index of 0 or less means the header row or no selection, so nothing is loaded and
		' the form keeps its previous values.
		If NrZeile <= 0 Then Exit Sub
		
		myCellFlex = List1
        stbDsNr.Text = myCellFlex.GetData(NrZeile, Nr)
        FotoName = myCellFlex.GetData(NrZeile, PfadFoto)
        ' The folder and file name are joined with no separator inserted, so PfadFotos must
        ' already end with one for the full path to be valid.
        FullPfadFoto = PfadFotos & FotoName
        ' All six photo actions depend on the same condition: an empty file name disables opening,
        ' deleting and rotating together.
        If FotoName <> "" Then
            mnuFotoOpen.Enabled = True
            mnuFotoOpenWith.Enabled = True
            mnuFotoLoeschen.Enabled = True
            mnuDrehen90.Enabled = True
            tlbDrehen90.Enabled = True
            tlbBildAnzeigen.Enabled = True
		Else
            mnuFotoOpen.Enabled = False
            mnuFotoOpenWith.Enabled = False
            mnuFotoLoeschen.Enabled = False
            mnuDrehen90.Enabled = False
            tlbDrehen90.Enabled = False
            tlbBildAnzeigen.Enabled = False
        End If
        stbPfadFoto.Text = "Foto: " & FotoName

        '******** DokName1
        DokName1 = myCellFlex.GetData(NrZeile, PfadDok1)
        FullPfadDok = PfadDokumente & DokName1
        If DokName1 <> "" Then
            mnuDokOpen.Enabled = True
            mnuDokOpenAuswahl.Enabled = True
            mnuDelDok.Enabled = True
            tlbDokZeigen.Enabled = True
        Else
            mnuDokOpen.Enabled = False
            mnuDokOpenAuswahl.Enabled = False
            mnuDelDok.Enabled = False
            tlbDokZeigen.Enabled = False
        End If

        '******** DokName2
        DokName2 = myCellFlex.GetData(NrZeile, PfadDok2)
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
        stbPfadDok.Text = "  Dokument 1: " & DokName1 & "   Dokument 2: " & DokName2

        '******** Ds Nr
        stbDsNr.Text = myCellFlex.GetData(NrZeile, Nr)

        '******** Beschreibung
        txtBeschreibung.Text = myCellFlex.GetData(NrZeile, Beschreibung)

        '******** Kategorie
        txtKategorie.Text = myCellFlex.GetData(NrZeile, Kategorie)

        '******** Raum
        txtRaum.Text = myCellFlex.GetData(NrZeile, Raum)

        '******** Hersteller
        txtHersteller.Text = myCellFlex.GetData(NrZeile, Hersteller)

        '******** Einkaufsort
        txtEinkaufsort.Text = myCellFlex.GetData(NrZeile, Einkaufsort)

        '******** Modell Typ
        txtModTyp.Text = myCellFlex.GetData(NrZeile, ModellTyp)

        '******** Modell Nr
        txtModNr.Text = myCellFlex.GetData(NrZeile, ModellNr)

        '******** Serien Nr.
        txtSerienNr.Text = myCellFlex.GetData(NrZeile, SerienNr)

        '******** Inventar Nr.
        txtInventarNr.Text = myCellFlex.GetData(NrZeile, InventarNr)

        '******** Service Tel.
        txtServiceTel.Text = myCellFlex.GetData(NrZeile, ServiceTel)

        '******** Service Email
        txtEmail.Text = myCellFlex.GetData(NrZeile, ServiceEmail)

        '******** Internet
        txtInternet.Text = myCellFlex.GetData(NrZeile, Internet)

        '******** frei frei, derzeit für MSN	 
        txtFrei.Text = myCellFlex.GetData(NrZeile, FreiX)

        '******** Stück	
        txtStck.Text = myCellFlex.GetData(NrZeile, Stueck)
        ' Under Option Strict Off the integer is converted to the text "1", so a record with no
        ' quantity shows one piece.
        If txtStck.Text = "" Then
            txtStck.Text = 1
        End If

        '******** Einkaufspreis/Stck.	
        txtPreisJeStck.Text = myCellFlex.GetData(NrZeile, PreisJeStck)
        If txtPreisJeStck.Text = "" Then
            txtPreisJeStck.Text = 0
        End If
        ' The "Standard" named format adds group separators and two decimals in the current
        ' culture, for example 1234.5 becomes 1,234.50 or 1.234,50.
        txtPreisJeStck.Text = Format(txtPreisJeStck.Text, "Standard")

        '******** Einkaufspreis	
        txtEinkPreis.Text = myCellFlex.GetData(NrZeile, EinkPreis)
        If txtEinkPreis.Text = "" Then
            txtEinkPreis.Text = 0
        End If
        txtEinkPreis.Text = Format(txtEinkPreis.Text, "Standard")

        '******** Differenz	
        'Feld nur anzeigen und laden, wenn die Merkmale aktiviert sind
        If optFelderSchW = "" Or optFelderSchW = "MwStOn" Then
            txtDiff.Text = myCellFlex.GetData(NrZeile, Differenz)
            If txtDiff.Text = "" Then
                txtDiff.Text = "0"
            End If
            txtDiff.Text = Format(txtDiff.Text, "Standard")
            ' Removing the minus sign shows only the size of the difference, so -25 becomes 25.00.
            txtDiff.Text = Replace(txtDiff.Text, "-", "")
        End If

        '******** Summe gesamt	
        lblSumGes.Text = myCellFlex.GetData(1, SumGes)
        If lblSumGes.Text = "" Then
            lblSumGes.Text = 0
        End If
        lblSumGes.Text = Format(lblSumGes.Text, "Standard")

        '******** Schätzwert	
        txtSchWert.Text = myCellFlex.GetData(NrZeile, Schaetzwert)
        If txtSchWert.Text = "" Then
            txtSchWert.Text = 0
        End If
        txtSchWert.Text = Format(txtSchWert.Text, "Standard")

        '******** Summe Schätzwert	
        lblSumSchWert.Text = myCellFlex.GetData(1, SumSchaetzw)
        If lblSumSchWert.Text = "" Then
            lblSumSchWert.Text = 0
        End If
        lblSumSchWert.Text = Format(lblSumSchWert.Text, "Standard")

        '******** Kaufdatum	
        If IsDate(myCellFlex.GetData(NrZeile, Kaufdatum)) Then
            txtKaufdatum.Text = myCellFlex.GetData(NrZeile, Kaufdatum)
            txtKaufdatum.Text = FormatDateTime(CDate(txtKaufdatum.Text), DateFormat.ShortDate)
        Else
            txtKaufdatum.Text = ""
        End If


        '******** Gar. Anfang	
        txtGarAnfang.Text = myCellFlex.GetData(NrZeile, GarAnfang)
        ' An invalid start date is cleared both in the text box and in the grid cell of the
        ' current row, which equals NrZeile here.
        If IsDate(txtGarAnfang.Text) = False Then
            txtGarAnfang.Text = ""
            With List1
                .SetData(List1.Row, GarAnfang, "")
            End With
        End If

        '******** Gar. Ende	
        txtGarEnde.Text = myCellFlex.GetData(NrZeile, GarEnde)
        If IsDate(txtGarEnde.Text) = False Then
            txtGarEnde.Text = ""
            With List1
                .SetData(List1.Row, GarEnde, "")
            End With
        End If

        '******** Gar. Dauer	
        txtGarDauer.Text = myCellFlex.GetData(NrZeile, GarDauer)
        If IsNumeric(txtGarDauer.Text) = False Then
            txtGarDauer.Text = 0
            With List1
                .SetData(List1.Row, GarDauer, 0)
            End With
        End If

        '******** Gar. Rest	
        If IsNumeric(txtGarRest.Text) = False Then txtGarRest.Text = 0
        ' With Option Strict Off the text "0" compares equal to the number 0. A duration of zero
        ' clears the end date, so the following calculation finds no valid end date and leaves the
        ' remaining time at 0.
        If txtGarDauer.Text = 0 Then
            txtGarRest.Text = 0
            txtGarEnde.Text = ""
            With List1
                .SetData(List1.Row, GarEnde, "")
            End With
        End If
        ' This must run after the warranty fields are normalized, because it reads the dates and
        ' the duration from the text boxes.
        GarLaufzeitBerechnen()

        '******** Anmerkung
        txtAnmAnzZeilen.Text = myCellFlex.GetData(NrZeile, Anmerkung)
        ' Lines splits on any line break, and the loop rejoins the parts with CRLF, so every line,
        ' including the last, ends in CRLF. For example, "a" LF "b" becomes "a" CRLF "b" CRLF.
        SplitStr = txtAnmAnzZeilen.Lines
        txtAnm.Text = ""
        For i = 0 To SplitStr.Length - 1
            txtAnm.Text = txtAnm.Text & SplitStr(i) & vbCrLf
        Next

        ' Kennung!
        '**************************
        txtKennung.Text = myCellFlex.GetData(NrZeile, Kennung)

        ' myCellFlex only refers to List1; clearing the reference leaves the grid itself
        ' unchanged.
        myCellFlex = Nothing

        If txtGarDauer.Text = 0 Then
            txtGarRest.Text = 0
            txtGarEnde.Text = ""
            With List1
                .SetData(List1.Row, GarEnde, "")
            End With
        End If
        ' One is subtracted for the fixed header row, so a grid of 11 rows reports 10 records.
        stbAnzDs.Text = "       Anzahl Datensätze: " & (List1.Rows.Count - 1).ToString


        '***** Image gestalten
        If Image1.Image IsNot Nothing Then Image1.Image.Dispose()
        Image1.Image = Nothing
        Image1.Width = PanelFoto.Width
        Image1.Height = PanelFoto.Height

        ' A record without a photo leaves Image1 empty at full panel size.
        If FotoName = "" Then Exit Sub

        If Not IsNothing(FotoName) Then

            ' The file is loaded only if it exists, so a stale file name in the grid just leaves
            ' the picture empty.
            If My.Computer.FileSystem.FileExists(PfadFotos & FotoName) = True Then
                img = System.Drawing.Image.FromFile((PfadFotos & FotoName).Replace("\", "/"))
                Image1.Image = img

                FotoResize()
            End If
        Else
            Image1.Image = Nothing
            Image1.Width = PanelFoto.Width
            Image1.Height = PanelFoto.Height
        End If
    End Sub


    ''' <summary>
    ''' Sets txtGarRest only when both dates parse and the duration is positive. A future end date
    ''' gives the days or months left through ExactDays or ExactMonate, depending on the mnuTage
    ''' check mark; a past or current end date gives 0. "And" evaluates all three tests, so a
    ''' non-numeric duration raises an error that the Catch shows as a message.
    ''' </summary>
    Private Sub GarLaufzeitBerechnen()
        Dim Ende As Date

        Try
            If IsDate(txtGarAnfang.Text) And IsDate(txtGarEnde.Text) And txtGarDauer.Text > 0 Then
                If CDate(txtGarEnde.Text) > Date.Now Then
                    Ende = CDate(txtGarEnde.Text)
                    If mnuTage.Checked = True Then
                        txtGarRest.Text = ExactDays(Ende).ToString
                    Else
                        txtGarRest.Text = ExactMonate(Ende).ToString
                    End If
                Else
                    txtGarRest.Text = 0
                End If
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the warranty of the current record in both the form and the grid. Only the start, end
    ''' and duration cells are written; the remaining-time cell of the grid is left as it is.
    ''' </summary>
    Private Sub delGarantie_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles delGarantie.Click
        txtGarAnfang.Text = ""
        txtGarEnde.Text = ""
        txtGarDauer.Text = 0
        txtGarRest.Text = 0

        List1.SetData(List1.Row, GarAnfang, "")
        List1.SetData(List1.Row, GarEnde, "")
        List1.SetData(List1.Row, GarDauer, 0)
	End Sub
	
	
	''' <summary>
	''' Defines the grid layout: the column count, captions, string data type, sorting and which
	''' columns are visible.
	''' </summary>
	Private Sub TabListeEinrichten()

        With List1
            'Fixed: damit freezt die Titelzeile beim scrollen
            .Cols.Fixed = 1

            .Styles("Normal").WordWrap = True
            ' Every column index used by both methods, up to the largest such as Anmerkung, must
            ' be less than this count of 33.
            .Cols.Count = 33


            .ScrollBars = ScrollBars.Vertical
            .ExtendLastCol = True

            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes


            ' ListBox mode selects whole rows, which matches the row-based loading in
            ' FelderLadenAdr.
            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ListBox


            .Styles.Focus.BackColor = Color.LightGreen
            '********************************************************************************************************


            .Cols(Beschreibung).Width = Me.List1.Width

            ' Most captions are copied from the labels of the detail form, so the grid headers
            ' always match those labels.
            .Cols(Nr).Caption = "Nr."
            .Cols(Foto).Caption = "Foto"
            .Cols(Beschreibung).Caption = lblBeschreibung.Text

            .Cols(Kategorie).Caption = lblKategorie.Text
            .Cols(Raum).Caption = lblRaum.Text
            .Cols(Hersteller).Caption = lblHersteller.Text
            .Cols(Einkaufsort).Caption = lblEinkOrt.Text
            .Cols(Kaufdatum).Caption = lblKaufdatum.Text
            .Cols(ModellTyp).Caption = lblModellTyp.Text
            .Cols(ModellNr).Caption = lblModellNr.Text
            .Cols(SerienNr).Caption = lblSerienNr.Text
            .Cols(InventarNr).Caption = lblInventarNr.Text
            .Cols(Internet).Caption = lblInternet.Text
            .Cols(ServiceEmail).Caption = lblServiceEmail.Text
            .Cols(FreiX).Caption = lblFreiX.Text
            .Cols(ServiceTel).Caption = lblServiceTel.Text
            .Cols(Stueck).Caption = lblStck.Text
            .Cols(PreisJeStck).Caption = lblPreisJeStck.Text
            .Cols(EinkPreis).Caption = lblEinkPreis.Text
            .Cols(Schaetzwert).Caption = lblSchaetzwert.Text
            .Cols(Differenz).Caption = lblDifferenz.Text
            .Cols(SumGes).Caption = lblSumGesamt.Text
            .Cols(SumSchaetzw).Caption = lblSumSchaetzw.Text
            .Cols(GarAnfang).Caption = lblGarAnfang.Text
            .Cols(GarDauer).Caption = lblGarDauer.Text
            .Cols(GarRest).Caption = lblGarRest.Text
            .Cols(GarEnde).Caption = lblGarEnde.Text
            .Cols(Anmerkung).Caption = lblAnmerkung.Text
			
            ' Column 0 is skipped. Every other column is typed as String, so the sort by
            ' Beschreibung is textual, and numbers stored as text sort by character: "10" comes
            ' before "9".
            For Cnt As Short = 1 To .Cols.Count - 1 Step 1
                .Cols(Cnt).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
                .Cols(Cnt).DataType = Type.GetType("System.String")
            Next Cnt

            ' Word wrap is set on both the display and the new-cell style so that multi-line notes
            ' wrap in existing and new cells.
            .Cols(Anmerkung).StyleDisplay.WordWrap = True    'Text im Grid umbrechen
            .Cols(Anmerkung).StyleNew.WordWrap = True    'Text im Grid umbrechen

            ' fehleranfällig
            .Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, Beschreibung)

            .KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown

            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes

            .FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Light

            .Styles.Alternate.BackColor = Color.LightYellow

            For Cnt As Short = 1 To .Cols.Count - 1 Step 1
                .Cols(Cnt).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            Next Cnt
            'Colspalte mit der Nr. nicht sichtbar
            .Cols(0).Visible = False

            'Colspalte mit der Foto-Datei nicht sichtbar
            .Cols(Foto).Visible = False

            ' After hiding column 0 and Foto, this hides every column from index 3 on, leaving at
            ' most columns 1 and 2 visible. ExtendLastCol stretches the last visible one across
            ' the grid.
            For Cnt As Short = 3 To .Cols.Count - 1
                .Cols(Cnt).Visible = False
            Next
        End With
    End Sub
End Class 
