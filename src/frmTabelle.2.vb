' Shows or hides photo thumbnails in the first column of grdTabelle, sets the grid's column
' captions and saves which columns are visible. Each click handler serves a toolbar button and a
' menu item. Showing photos calls ResizePicture, which reads each row's photo file name from the
' PfadFoto column, loads the file and fits the row height to it. Hiding photos sets every row back
' to the header height. Both handlers switch the Enabled flags of the paired controls so that only
' the opposite action is offered.
Partial Public Class frmTabelle
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuFotosTab As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tlbMitFotos As System.Windows.Forms.ToolStripButton
    Public WithEvents tlbOhneFotos As System.Windows.Forms.ToolStripButton
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuAlleSpalten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFotosAusblenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbPlus As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbMinus As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Rebuilds the thumbnails of column 1 for every data row. Picture1 is used only to read each
    ''' image's width and height, and it keeps the last image loaded. Redraw is off during the loop
    ''' so the grid is not repainted after every row change.
    ''' </summary>
    Private Sub ResizePicture()
        'Set the Image property of the control.
        Dim IHeight As Long
        Dim IRatio As Single

        'Delete previous images.
        Picture1.Image = Nothing
        Cursor = Cursors.WaitCursor
        Dim CellWidth As Long
        Dim Ci As Integer = 0

        Try
            With grdTabelle


                ' Column 1 is the photo column. Thumbnails are sized against this display width of
                ' FotoGroesse pixels (80 at the start; tlbPlus/tlbMinus change it).
                .Cols(1).WidthDisplay = FotoGroesse
                .Rows(1).HeightDisplay = FotoGroesse

                .Cols(1).ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter

                'Disable redraw while editing.
                .Redraw = False

                'wg Breite:
                '-> Bild auffüllen, aber bei Grafiken hoch
                'wenn Grafik quer, dann niedrig
                For Ci = 1 To .Rows.Count - 1

                    ' CStr turns an empty cell into "". That empty name then fails the File.Exists
                    ' check below, and the row takes the plain height.
                    FotoName = CStr(grdTabelle.GetData(Ci, PfadFoto))

                    ' Only a non-empty name gets the PfadFotos folder prefix, so an empty cell
                    ' never turns into the bare folder path.
                    If FotoName <> "" Then
                        FotoName = PfadFotos & FotoName
                    End If
                    If System.IO.File.Exists(FotoName) Then

                        Picture1.Image = System.Drawing.Image.FromFile(FotoName.Replace("\", "/"))

                        If Picture1.Image IsNot Nothing Then
                            'Determine the aspect ratio for the image.
                            IRatio = Picture1.Image.Width() / Picture1.Image.Height()
                            ' The zoom buttons appear only after at least one photo has loaded.
                            ' tlbOhneFotos_Click hides them again.
                            tlbMinus.Visible = True
                            tlbPlus.Visible = True

                            ' Landscape pictures scale to height FotoGroesse/ratio, others to
                            ' FotoGroesse*ratio. For example, with 80, 1600x1200 gives ratio 1.333
                            ' and height 60, 1200x1600 gives ratio 0.75 and height 60, and a square
                            ' picture keeps 80.
                            If IRatio > 1 Then
                                ' Neither branch gives a height above FotoGroesse: a ratio above 1
                                ' divides and a ratio of at most 1 multiplies. CLng rounds to
                                ' whole pixels, so 80 / 1.5 = 53.33 gives 53.
                                IHeight = CLng(FotoGroesse / IRatio)
                            Else
                                IHeight = CLng(FotoGroesse * IRatio)
                            End If

                            ' The cell receives its own image, loaded from the file a second time,
                            ' not the one held by Picture1.
                            .SetCellImage(Ci, 1, System.Drawing.Image.FromFile(FotoName.Replace("\", "/")))
                            .Rows(Ci).HeightDisplay = CInt(IHeight)

                            If CellWidth > .Cols(1).WidthDisplay Then
                                .Cols(1).WidthDisplay = CInt(CellWidth)
                            End If
                        End If
                    Else
                        ' A row whose file is missing, or whose name is empty, falls back to the
                        ' height of header row 0. This is the same height that tlbOhneFotos_Click
                        ' gives to every row.
                        .Rows(Ci).HeightDisplay = grdTabelle.Rows(0).HeightDisplay
                    End If
                Next Ci
                'Enable redraw after editing.
                .Redraw = True
            End With
        Catch ex As Exception
            ' On an error the loop stops at the failing row, and rows already processed keep their
            ' thumbnails. The cursor is reset here as well as after the Try block, so it is
            ' restored on both paths.
            Cursor = Cursors.Default
            Windows.Forms.MessageBox.Show("Fehler beim Erstellen der Images!" & vbNewLine & ex.Message _
                , "Fotos anzeigen", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
        End Try

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Makes the photo column visible before the thumbnails are built, because ResizePicture only
    ''' fills and sizes it. Afterwards both show controls are disabled and both hide controls are
    ''' enabled. mnuAlleSpalten stays disabled while photos are shown.
    ''' </summary>
    Private Sub tlbMitFotos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbMitFotos.Click, mnuFotosTab.Click

        grdTabelle.Cols(1).Visible = True

        Call ResizePicture()

        tlbMitFotos.Enabled = False
        tlbOhneFotos.Enabled = True
        mnuFotosAusblenden.Enabled = True
        mnuFotosTab.Enabled = False
        mnuAlleSpalten.Enabled = False

    End Sub

    ''' <summary>
    ''' Reverses tlbMitFotos_Click. It hides column 1, sets every data row back to the header row
    ''' height with redraw off, and restores the menu and toolbar states. The cell images themselves
    ''' stay in the grid.
    ''' </summary>
    Private Sub tlbOhneFotos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbOhneFotos.Click, mnuFotosAusblenden.Click

        grdTabelle.Cols(1).Visible = False
        Dim Ci As Integer = 0

        grdTabelle.Redraw = False

        For Ci = 1 To grdTabelle.Rows.Count - 1
            grdTabelle.Rows(Ci).HeightDisplay = grdTabelle.Rows(0).HeightDisplay
        Next
        grdTabelle.Redraw = True

        tlbPlus.Visible = False
        tlbMinus.Visible = False
        tlbMitFotos.Enabled = True
        tlbOhneFotos.Enabled = False
        mnuFotosTab.Enabled = True
        mnuFotosAusblenden.Enabled = False
        mnuAlleSpalten.Enabled = True
        tlbPlus.Visible = False
        tlbMinus.Visible = False

    End Sub

    ''' <summary>
    ''' Gives each grid column the current text of the matching label on frmHausrat, so the table
    ''' headings follow those labels. The two document columns and the photo file column get fixed
    ''' captions instead.
    ''' </summary>
    Private Sub SpaltenRename()

        With frmHausrat
            grdTabelle.Cols(Beschreibung).Caption = .lblBeschreibung.Text
            grdTabelle.Cols(Kategorie).Caption = .lblKategorie.Text
            grdTabelle.Cols(Raum).Caption = .lblRaum.Text
            grdTabelle.Cols(Hersteller).Caption = .lblHersteller.Text
            grdTabelle.Cols(Einkaufsort).Caption = .lblEinkOrt.Text
            grdTabelle.Cols(Kaufdatum).Caption = .lblKaufdatum.Text
            grdTabelle.Cols(ModellTyp).Caption = .lblModellTyp.Text
            grdTabelle.Cols(ModellNr).Caption = .lblModellNr.Text
            grdTabelle.Cols(SerienNr).Caption = .lblSerienNr.Text
            grdTabelle.Cols(InventarNr).Caption = .lblInventarNr.Text
            grdTabelle.Cols(ServiceEmail).Caption = .lblServiceEmail.Text
            grdTabelle.Cols(Internet).Caption = .lblInternet.Text
            grdTabelle.Cols(ServiceTel).Caption = .lblServiceTel.Text
            grdTabelle.Cols(FreiX).Caption = .lblFreiX.Text
            grdTabelle.Cols(Stueck).Caption = .lblStck.Text
            grdTabelle.Cols(PreisJeStck).Caption = .lblPreisJeStck.Text
            grdTabelle.Cols(EinkPreis).Caption = .lblEinkPreis.Text
            grdTabelle.Cols(SumGes).Caption = .lblSumGesamt.Text
            grdTabelle.Cols(Schaetzwert).Caption = .lblSchaetzwert.Text
            grdTabelle.Cols(Differenz).Caption = .lblDifferenz.Text
            grdTabelle.Cols(SumSchaetzw).Caption = .lblSumSchaetzw.Text
            grdTabelle.Cols(GarAnfang).Caption = .lblGarAnfang.Text
            grdTabelle.Cols(GarDauer).Caption = .lblGarDauer.Text
            grdTabelle.Cols(GarRest).Caption = .lblGarRest.Text
            grdTabelle.Cols(GarEnde).Caption = .lblGarEnde.Text
            grdTabelle.Cols(Anmerkung).Caption = .lblAnmerkung.Text
            grdTabelle.Cols(PfadDok1).Caption = "Dokument 1"
            grdTabelle.Cols(PfadDok2).Caption = "Dokument 2"
            grdTabelle.Cols(PfadFoto).Caption = "Dateiname Foto"
        End With

    End Sub

    ''' <summary>
    ''' Stores the Visible flag of each listed column in Optionen\SpaltenOnOff.dat below PfadADR,
    ''' creating the folder when needed and replacing any earlier file.
    ''' </summary>
    Private Sub SaveMenuSpalten()

        Dim filenr As Integer
        Dim x As Short
        Dim l(32) As Boolean
        Dim File As String

        File = PfadADR

        ' The backslash is added only when it is missing, so PfadADR works with or without a
        ' trailing separator.
        If Not File.EndsWith("\") Then
            File = File & "\"
        End If
        File = File & "Optionen"

        If Not My.Computer.FileSystem.DirectoryExists(File) Then
            'If no Optionen folder exists, creates one
            My.Computer.FileSystem.CreateDirectory(File)
        End If

        File = File & "\SpaltenOnOff.dat"

        If My.Computer.FileSystem.FileExists(File) Then
            'If the file exists, delete it
            Kill(File)
        End If
        With grdTabelle
            ' The column constants index both the grid and the array, so each flag is stored at
            ' its own column number. Array entries for columns not listed here stay False.
            l(Beschreibung) = .Cols(Beschreibung).Visible
            l(Kategorie) = .Cols(Kategorie).Visible
            l(Raum) = .Cols(Raum).Visible
            l(Hersteller) = .Cols(Hersteller).Visible
            l(Einkaufsort) = .Cols(Einkaufsort).Visible
            l(Kaufdatum) = .Cols(Kaufdatum).Visible
            l(ModellTyp) = .Cols(ModellTyp).Visible
            l(ModellNr) = .Cols(ModellNr).Visible
            l(SerienNr) = .Cols(SerienNr).Visible
            l(InventarNr) = .Cols(InventarNr).Visible
            l(ServiceEmail) = .Cols(ServiceEmail).Visible
            l(Internet) = .Cols(Internet).Visible
            l(ServiceTel) = .Cols(ServiceTel).Visible
            l(FreiX) = .Cols(FreiX).Visible
            l(Stueck) = .Cols(Stueck).Visible
            l(PreisJeStck) = .Cols(PreisJeStck).Visible
            l(EinkPreis) = .Cols(EinkPreis).Visible
            l(SumGes) = .Cols(SumGes).Visible
            l(Schaetzwert) = .Cols(Schaetzwert).Visible
            l(Differenz) = .Cols(Differenz).Visible
            l(SumSchaetzw) = .Cols(SumSchaetzw).Visible
            l(GarAnfang) = .Cols(GarAnfang).Visible
            l(GarDauer) = .Cols(GarDauer).Visible
            l(GarRest) = .Cols(GarRest).Visible
            l(GarEnde) = .Cols(GarEnde).Visible
            l(Anmerkung) = .Cols(Anmerkung).Visible
            l(PfadDok1) = .Cols(PfadDok1).Visible
            l(PfadDok2) = .Cols(PfadDok2).Visible
            l(PfadFoto) = .Cols(PfadFoto).Visible
        End With

        filenr = FreeFile()
        x = 0

        Try
            FileOpen(filenr, File, OpenMode.Output)
            x = 0
            ' Writes entries 0 through 31 in index order, one per line, so a value's position in
            ' the file equals its column number. WriteLine stores each Boolean in Write format, as
            ' #TRUE# or #FALSE#.
            Do While x <= 31
                WriteLine(filenr, l(x))
                x = x + 1
            Loop
            FileClose(filenr)

        Catch ex As Exception
            ' The file is closed on failure too, which releases the number taken from FreeFile.
            FileClose(filenr)
            Windows.Forms.MessageBox.Show("Fehler beim schreiben in Label.dat")
        End Try

    End Sub

End Class
