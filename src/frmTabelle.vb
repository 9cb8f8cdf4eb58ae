' Shows the items in the FlexGrid grdTabelle and prepares a second grid, grdExport, whose column
' captions come from the label texts on frmHausrat. Display options (font name, size, bold and
' alternate row color) are read from OptionenTabelle.dat under PfadADR. If that file is missing,
' defaults are written to it instead. The search, filter, category, room and sort combo boxes are
' filled either from frmHausrat's labels and combos or from grdTabelle's column captions. The
' loaders that read captions only list what the grid already holds when they run.
Imports C1.Win.C1FlexGrid

Partial Public Class frmTabelle
    Inherits System.Windows.Forms.Form

    Friend WithEvents grdTabelle As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboFilter As System.Windows.Forms.ComboBox
    Friend WithEvents cboKategorie As System.Windows.Forms.ComboBox
    Friend WithEvents cboSuchSpalte As System.Windows.Forms.ComboBox
    Friend WithEvents grdExport As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboRaum As System.Windows.Forms.ComboBox
    Friend WithEvents cboSorted As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' tName, tSize, tBold and GridColor hold the four values of OptionenTabelle.dat. aktColor
    ''' keeps the alternate row color that is in effect after the options are loaded.
    ''' </summary>
    Dim tName As String
    Dim tBold As Boolean
    Dim tSize As Single
    Dim GridColor As String
    Dim aktColor As Color

    ''' <summary>
    ''' Makes sure the Optionen folder exists. Then it either reads the four values and applies them
    ''' to grdTabelle, or sets defaults and writes them in the same order so the next call can read
    ''' them back.
    ''' </summary>
    Private Sub LadeOptTabelle()
        Dim PfadName As String
        Dim FreieDatei As Integer
        Dim myPfadADR As String

        myPfadADR = PfadADR
        ' Without the backslash, a path like "C:\Daten" would become "C:\DatenOptionen" instead of
        ' the subfolder "C:\Daten\Optionen".
        If myPfadADR.EndsWith("\") = False Then
            myPfadADR = myPfadADR & "\"
        End If

        PfadName = myPfadADR & "Optionen"
        If My.Computer.FileSystem.DirectoryExists(PfadName) = False Then
            My.Computer.FileSystem.CreateDirectory(PfadName)
        End If

        PfadName = PfadName & "\OptionenTabelle.dat"
        ' The read branch takes a new free number again before opening. The write branch uses this
        ' one.
        FreieDatei = FreeFile()
        If My.Computer.FileSystem.FileExists(PfadName) Then       'Datei wird gelesen
            '
            'Frontend
            '
            Try
                FreieDatei = FreeFile()
                FileOpen(FreieDatei, PfadName, OpenMode.Input)
                ' Fields are read in the same order WriteLine writes them at 98. If one order
                ' changes without the other, a text such as "Arial" is read into the Single tSize,
                ' which throws and ends in the Catch.
                Input(FreieDatei, tName)
                Input(FreieDatei, tSize)
                Input(FreieDatei, tBold)
                Input(FreieDatei, GridColor)
                FileClose(FreieDatei)
                If tBold Then
                    grdTabelle.Font = New Font(tName, tSize, FontStyle.Bold)
                Else
                    grdTabelle.Font = New Font(tName, tSize, FontStyle.Regular)
                End If

                'AutoSizeCol
                Dim shCol As Integer = 0
                ' Starts at 1 so the fixed column 0 keeps its width. Widths are resized after the
                ' font change so they fit the new font size.
                For shCol = 1 To grdTabelle.Cols.Count - 1
                    grdTabelle.AutoSizeCol(shCol)
                Next

                ' Only these six exact strings change the color. Any other value leaves the
                ' alternate color unchanged. The stored default "Yellow" gives LightYellow, the
                ' same color GrdTabelleEinrichten sets.
                Select Case GridColor
                    Case "Lavender"
                        grdTabelle.Styles.Alternate.BackColor = Color.LightSteelBlue
                    Case "Cyan"
                        grdTabelle.Styles.Alternate.BackColor = Color.LightCyan
                    Case "Yellow"
                        grdTabelle.Styles.Alternate.BackColor = Color.LightYellow
                    Case "Withe"
                        grdTabelle.Styles.Alternate.BackColor = Color.White
                    Case "GolRed"
                        grdTabelle.Styles.Alternate.BackColor = Color.PaleGoldenrod
                    Case "Grau"
                        grdTabelle.Styles.Alternate.BackColor = Color.Gainsboro
                End Select
                grdTabelle.Redraw = True
                ' Taken after the Select, so it holds the file's color, or the previous color if
                ' no case matched.
                aktColor = grdTabelle.Styles.Alternate.BackColor

            Catch ex As Exception
                ' Closes the file if reading failed after it was opened. A Font that cannot be
                ' created also lands here.
                FileClose(FreieDatei)
                MessageBox.Show("Fehler beim lesen in OptionenTabelle.dat")
            End Try

        Else        'Datei wird geschrieben
            '
            'Default Werte
            '
            tSize = 9
            tName = "Arial"
            tBold = False
            GridColor = "Yellow"

            '
            'Backend
            '
            Try
                FileOpen(FreieDatei, PfadName, OpenMode.Output)
                ' WriteLine puts all four values on one line, strings in quotes and the Boolean as
                ' #TRUE# or #FALSE#, a form that Input parses back.
                WriteLine(FreieDatei, tName, tSize, tBold, GridColor)
                FileClose(FreieDatei)
            Catch ex As Exception
                FileClose(FreieDatei)
                MessageBox.Show("Fehler beim schreiben in OptionenTabelle.dat")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Fixes the grid at 33 columns. Typed columns then sort by value rather than by text, and
    ''' finally the rows are sorted by Beschreibung and the columns autosized.
    ''' </summary>
    Private Sub GrdTabelleEinrichten()
        Dim shCol As Int16
        Dim SortRows As SortFlags = SortFlags.Ascending

        With grdTabelle
            ' Every column constant used below must be below 33, otherwise Cols() throws.
            .Cols.Count = 33
            .Styles.Normal.WordWrap = True          'für alle Spalten des Gitters!!!!!
            .Cols(Anmerkung).StyleDisplay.WordWrap = True

            .ScrollBars = ScrollBars.Both
            .ExtendLastCol = False
            .AllowResizing = AllowResizingEnum.Columns
            .Cols(0).Width = 17

            .Cols(Nr).Caption = "Nr."
            .Cols(Foto).Caption = ""

            ' Sets every column to String first. The numeric and date types below override this,
            ' so they must come after the loop. If they came before, amounts would sort as text,
            ' for example "10" before "9".
            For shCol = 1 To .Cols.Count - 1
                .Cols(shCol).TextAlign = TextAlignEnum.LeftCenter      'Ausrichten bei AlternateColor
                .Cols(shCol).DataType = GetType(String)                'bei Sort Ascend/Descend
            Next

            .Cols(0).Visible = True

            .Cols(Stueck).DataType = GetType(Integer)
            .Cols(Stueck).TextAlign = TextAlignEnum.RightCenter

            .Cols(EinkPreis).DataType = GetType(Decimal)
            .Cols(PreisJeStck).DataType = GetType(Decimal)
            .Cols(SumGes).DataType = GetType(Decimal)
            .Cols(SumSchaetzw).DataType = GetType(Decimal)
            .Cols(Schaetzwert).DataType = GetType(Decimal)
            .Cols(Differenz).DataType = GetType(Decimal)

            ' 1234.5 is shown as 1,234.50. The separators follow the current culture.
            .Cols(EinkPreis).Format = "#,##0.00"
            .Cols(PreisJeStck).Format = "#,##0.00"
            .Cols(SumGes).Format = "#,##0.00"
            .Cols(SumSchaetzw).Format = "#,##0.00"
            .Cols(Schaetzwert).Format = "#,##0.00"
            .Cols(Differenz).Format = "#,##0.00"

            ' Typed as Date so rows sort by time, not by the dd.MM text, which would compare the
            ' day first.
            .Cols(Kaufdatum).DataType = GetType(Date)               'bei Sort Ascend/Descend       
            .Cols(Kaufdatum).Format = "dd.MM.yyyy"

            .Cols(InventarNr).TextAlign = TextAlignEnum.RightCenter

            .Cols(Beschreibung).Sort = SortFlags.Ascending
            ' Ascending sort on the Beschreibung column. With no rows it has nothing to reorder.
            .Sort(SortRows, Beschreibung)

            .KeyActionTab = KeyActionEnum.MoveAcross
            .BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.XpThemes
            .FocusRect = FocusRectEnum.Light
            .Styles.Alternate.BackColor = Color.LightYellow

            ' Sizes columns 1 to the last with no extra space, which leaves column 0 at width 17.
            .AutoSizeCols(1, .Cols.Count - 1, 0)

            For shCol = 1 To .Cols.Count - 1
                .Cols(shCol).TextAlignFixed = TextAlignEnum.LeftCenter       'Ausrichten der Spaltennamen 
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sets up grdExport like the display grid. Its captions are copied from the frmHausrat labels,
    ''' so exported headers follow whatever those labels say, and only the three path columns get
    ''' fixed texts.
    ''' </summary>
    Private Sub TabExportEinrichten()       'Spaltennahmen sind "Caption"
        Dim SortRows As SortFlags = SortFlags.Ascending

        With frmHausrat
            grdExport.Cols.Count = 33

            grdExport.Cols(0).Width = 17

            grdExport.Cols(Nr).Caption = "Nr."
            grdExport.Cols(Foto).Caption = ""

            grdExport.Cols(Beschreibung).Caption = .lblBeschreibung.Text
            grdExport.Cols(Kategorie).Caption = .lblKategorie.Text
            grdExport.Cols(Raum).Caption = .lblRaum.Text
            grdExport.Cols(Hersteller).Caption = .lblHersteller.Text
            grdExport.Cols(Einkaufsort).Caption = .lblEinkOrt.Text
            grdExport.Cols(Kaufdatum).Caption = .lblKaufdatum.Text
            grdExport.Cols(ModellTyp).Caption = .lblModellTyp.Text
            grdExport.Cols(ModellNr).Caption = .lblModellNr.Text
            grdExport.Cols(SerienNr).Caption = .lblSerienNr.Text
            grdExport.Cols(InventarNr).Caption = .lblInventarNr.Text
            grdExport.Cols(Internet).Caption = .lblInternet.Text
            grdExport.Cols(ServiceEmail).Caption = .lblServiceEmail.Text
            grdExport.Cols(FreiX).Caption = .lblFreiX.Text
            grdExport.Cols(ServiceTel).Caption = .lblServiceTel.Text

            grdExport.Cols(Stueck).Caption = .lblStck.Text
            grdExport.Cols(PreisJeStck).Caption = .lblPreisJeStck.Text

            grdExport.Cols(EinkPreis).Caption = .lblEinkPreis.Text
            grdExport.Cols(Schaetzwert).Caption = .lblSchaetzwert.Text
            grdExport.Cols(Differenz).Caption = .lblDifferenz.Text
            grdExport.Cols(SumGes).Caption = .lblSumGesamt.Text
            grdExport.Cols(SumSchaetzw).Caption = .lblSumSchaetzw.Text

            grdExport.Cols(GarAnfang).Caption = .lblGarAnfang.Text
            grdExport.Cols(GarDauer).Caption = .lblGarDauer.Text
            grdExport.Cols(GarRest).Caption = .lblGarRest.Text
            grdExport.Cols(GarEnde).Caption = .lblGarEnde.Text

            grdExport.Cols(Anmerkung).Caption = .lblAnmerkung.Text
            grdExport.Cols(PfadDok1).Caption = "Dokument 1"
            grdExport.Cols(PfadDok2).Caption = "Dokument 2"
            grdExport.Cols(PfadFoto).Caption = "Dateiname Foto"

            grdExport.Cols(Beschreibung).Sort = SortFlags.Ascending
            grdExport.Sort(SortRows, Beschreibung)

            grdExport.Cols(Stueck).DataType = GetType(Integer)
            grdExport.Cols(Stueck).TextAlign = TextAlignEnum.RightCenter

            grdExport.Cols(EinkPreis).DataType = GetType(Decimal)
            grdExport.Cols(PreisJeStck).DataType = GetType(Decimal)
            grdExport.Cols(SumGes).DataType = GetType(Decimal)
            grdExport.Cols(SumSchaetzw).DataType = GetType(Decimal)
            grdExport.Cols(Schaetzwert).DataType = GetType(Decimal)
            grdExport.Cols(Differenz).DataType = GetType(Decimal)

            grdExport.Cols(EinkPreis).Format = "#,##0.00"
            grdExport.Cols(PreisJeStck).Format = "#,##0.00"
            grdExport.Cols(SumGes).Format = "#,##0.00"
            grdExport.Cols(SumSchaetzw).Format = "#,##0.00"
            grdExport.Cols(Schaetzwert).Format = "#,##0.00"
            grdExport.Cols(Differenz).Format = "#,##0.00"
        End With

    End Sub

    ''' <summary>
    ''' One handler is shared by the toolbar button, TabClose and mnuBack, and all of them close the
    ''' form.
    ''' </summary>
    Private Sub _Toolbar1_Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Toolbar1_Button21.Click, TabClose.Click, mnuBack.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the search-column list with the texts of 11 frmHausrat labels. A lookup of the
    ''' selection by index has to follow this order, with Beschreibung as 0 and Anmerkung as 1.
    ''' </summary>
    Private Sub FilterLaden()
        With cboSuchSpalte
            .Items.Clear()
            Try
                .Items.Add(frmHausrat.lblBeschreibung.Text)
                .Items.Add(frmHausrat.lblAnmerkung.Text)
                .Items.Add(frmHausrat.lblKategorie.Text)
                .Items.Add(frmHausrat.lblRaum.Text)
                .Items.Add(frmHausrat.lblHersteller.Text)
                .Items.Add(frmHausrat.lblEinkOrt.Text)
                .Items.Add(frmHausrat.lblModellTyp.Text)
                .Items.Add(frmHausrat.lblModellNr.Text)
                .Items.Add(frmHausrat.lblSerienNr.Text)
                .Items.Add(frmHausrat.lblInventarNr.Text)
                .Items.Add(frmHausrat.lblFreiX.Text)

            Catch ex As Exception
                MessageBox.Show("Fehler beim Laden der Such-Filter" & vbCrLf & ex.Message)
            End Try
        End With
    End Sub

    Private Sub FilterAuswahlladen()
        Dim tmpTx As String
        Dim tmpCol As Int16

        With cboFilter
            .Items.Clear()

            Try
                ' Captions of columns 2 to 11 plus "Alle anzeigen" make 11 items, with "Alle
                ' anzeigen" at index 10. Captions not yet set give blank entries.
                For tmpCol = 2 To 11
                    tmpTx = grdTabelle.Cols(tmpCol).Caption
                    .Items.Add(tmpTx)
                Next
                .Items.Add("Alle anzeigen")
            Catch ex As Exception
                MessageBox.Show("Fehler beim Laden der Filter" & vbCrLf & ex.Message)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Copies the category and room entries from frmHausrat's combos so the filters offer the same
    ''' values. The Text set after Clear shows a prompt such as "Filter " followed by the label
    ''' text.
    ''' </summary>
    Private Sub GruppeLaden()
        Dim tmpTx As String
        Dim i As Int16

        With cboKategorie                       'Filter Kategorie
            .Items.Clear()
            Try
                .Text = "Filter " & frmHausrat.lblKategorie.Text

                ' With an empty source, 0 To -1 runs zero times and only the prompt text remains.
                For i = 0 To frmHausrat.cboKategorie.Items.Count - 1
                    tmpTx = frmHausrat.cboKategorie.Items(i).ToString
                    .Items.Add(tmpTx)
                Next
            Catch ex As Exception
                MessageBox.Show("Fehler beim Laden der Filter Kategorie" & vbCrLf & ex.Message)
            End Try
        End With

        With cboRaum                       'Filter Raum
            .Items.Clear()
            Try
                .Text = "Filter " & frmHausrat.lblRaum.Text

                For i = 0 To frmHausrat.cboRaum.Items.Count - 1
                    tmpTx = frmHausrat.cboRaum.Items(i).ToString
                    .Items.Add(tmpTx)
                Next
            Catch ex As Exception
                MessageBox.Show("Fehler beim Laden der Filter Raum" & vbCrLf & ex.Message)
            End Try
        End With

    End Sub

    Private Sub ComboSortLaden()
        Dim tmpTx As String
        Dim tmpCol As Int16

        With cboSorted
            .Items.Clear()
            Try
                ' The 17 captions of columns 2 to 18 plus column 26 make 18 items. Index 17
                ' therefore stands for column 26, not column 19.
                For tmpCol = 2 To 18
                    tmpTx = grdTabelle.Cols(tmpCol).Caption
                    .Items.Add(tmpTx)
                Next
                .Items.Add(grdTabelle.Cols(26).Caption)
                .Text = "Sortieren nach"
            Catch ex As Exception
                MessageBox.Show("Fehler in ComboBox [Sortieren] laden" & vbCrLf & ex.Message)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Column 1's visibility decides which handler runs, so each click switches between showing and
    ''' hiding photos. Both handlers get Nothing for sender and e, so they must not use their
    ''' arguments.
    ''' </summary>
    Private Sub imgPicTab_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If grdTabelle.Cols(1).Visible = False Then
            tlbMitFotos_Click(Nothing, Nothing)
        Else
            tlbOhneFotos_Click(Nothing, Nothing)
        End If
    End Sub

End Class
