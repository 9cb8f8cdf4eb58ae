' Charts the summed purchase prices of each category in the data file as a bar or pie chart, and
' keeps the chart settings in Diagr.txt under PfadUser. On load, the categories are copied from
' frmHausrat and the grid is filled from datBank. KategorienSummenErmitteln then totals each
' category into Kat, and AuswKonto calls LadeDaten, which builds one series and one label per
' category and runs SetupTheChart and DiagramTyp. A category's Kat column, its series index and
' its label index are the same number, and FormatLabel relies on that. Saved settings are applied
' last, once labels exist.
Imports C1.Win.C1Chart
Imports System.Drawing.Imaging

Public Class frmDiagramme
    Private printPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Dim auswMon As Integer
    ''' <summary>
    ''' Index of the label format last applied by FormatLabel; LadeDaten compares it with cboFormat
    ''' to decide how the labels get rewritten after a reload.
    ''' </summary>
    Dim formatW As Short
    Dim ladeEinst As Boolean
    ''' <summary>
    ''' Label rotation in degrees, one of 0, 90, 180 or 270; AuswKonto and EinstellungenLesen turn
    ''' it into the default label style rotation.
    ''' </summary>
    Dim xRotation As Short = 270
    ''' <summary>
    ''' Label position stored as a ComboBox2 index; DiagramTyp reapplies it to every label whenever
    ''' the bar type is active.
    ''' </summary>
    Dim xPostext As Short = 0
    ''' <summary>
    ''' Outline flag read from the settings file and applied to the bar group on load and after
    ''' reading settings.
    ''' </summary>
    Dim xRahmen As Boolean = False
    ''' <summary>
    ''' Elevation and label offset (next field) used for bar charts; the pie case of DiagramTyp
    ''' writes fixed values into the controls but not into these fields, so switching back to bars
    ''' restores them.
    ''' </summary>
    Dim xElevation As Short = 10
    Dim xAbstand As Short = 12
    ''' <summary>
    ''' Per-category table with one column per cboKategorie index: row 0 holds the running price sum
    ''' as text, row 1 the category name; a category without matching grid rows keeps Nothing in
    ''' both, which CDec reads as 0.
    ''' </summary>
    Dim Kat(,) As String = New String(0, 0) {}
    ''' <summary>
    ''' Highest category index, that is the item count minus one, not the count itself.
    ''' </summary>
    Dim anzKat As Integer = 0
    ''' <summary>
    ''' Chart type as a ComboBox1 index, read from the settings file and updated when the user picks
    ''' a type.
    ''' </summary>
    Dim xDiagrTyp As Short = 0


    ''' <summary>
    ''' Settings are written each time the form loses activation while the save box is ticked.
    ''' </summary>
    Private Sub frmDiagramme_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        If chkSaveEinst.Checked = True Then
            SchreibeEinstellungen()
        End If
    End Sub

    ''' <summary>
    ''' Order matters: Kat is dimensioned from the category count before the sums are computed, the
    ''' sums exist before AuswKonto builds series and labels from them, and saved settings are read
    ''' only once labels exist to receive them.
    ''' </summary>
    Private Sub frmDiagramme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = frmHausrat.Width
        Me.Height = frmHausrat.Height
        Me.Left = frmHausrat.Left
        Me.Top = frmHausrat.Top
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ' Fills the grid from the tab-separated Unicode text file datBank;
        ' KategorienSummenErmitteln scans this grid afterwards.
        grdTabelle.LoadGrid(datBank, C1.Win.C1FlexGrid.FileFormatEnum.TextTab, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        KategorieLaden()
        anzKat = cboKategorie.Items.Count - 1
        ReDim Kat(2, anzKat)
        KategorienSummenErmitteln()
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Office

        ' If this changes the index, SelectedIndexChanged runs FormatLabel before any label
        ' exists, so its only effect is formatW = 1, which LadeDaten then uses to format the new
        ' labels.
        cboFormat.SelectedIndex = 1
        AuswKonto()
        Diagr.ChartGroups.Group0.ShowOutline = xRahmen

        ' Saved settings override the defaults only when the file exists; otherwise the chart
        ' keeps the state built above.
        If My.Computer.FileSystem.FileExists(PfadUser & "Diagr.txt") Then
            EinstellungenLesen()
        End If
    End Sub

    ''' <summary>
    ''' Applies the form's controls to the chart after DiagramTyp has set the chart type; label
    ''' position is taken from ComboBox2 afterwards, so it overrides what DiagramTyp assigned, the
    ''' radial position of the pie case included.
    ''' </summary>
    Private Sub SetupTheChart()

        Dim x As Integer
        Dim LegendSet As C1.Win.C1Chart.Legend
        Dim PlotAreaSet As C1.Win.C1Chart.Area

        DiagramTyp()

        If Diagr.ChartLabels.LabelsCollection.Count > 0 Then
            For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                ' The combo box index is used directly as the label compass value, so the item
                ' order of ComboBox2 has to follow that enumeration.
                Diagr.ChartLabels(x).Compass = ComboBox2.SelectedIndex
            Next x
        End If

        Diagr.ChartArea.Inverted = chkInvert.Checked
        Diagr.Footer.Visible = False
        Diagr.Header.Visible = True

        'Legende ein und ausschalten
        LegendSet = Diagr.Legend
        LegendSet.Visible = chkLegende.Checked
        LegendSet.Style.BackColor = Color.White
        LegendSet.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Solid
        LegendSet = Nothing

        'Schatten einstellen
        PlotAreaSet = Diagr.ChartArea ' Get the plot area
        ' Depth, rotation and elevation come from the numeric controls, whose own ValueChanged
        ' handlers apply the same values live.
        With PlotAreaSet.PlotArea.View3D
            .Depth = lblDepth.Value
            .Rotation = lblHorizSchat.Value
            .Elevation = lblElevation.Value
        End With
        PlotAreaSet = Nothing

        'Abstand einstellen
        If Diagr.ChartLabels.LabelsCollection.Count > 0 Then
            For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                Diagr.ChartLabels(x).Offset = updAbstand.Value
            Next x
        End If


    End Sub
    ''' <summary>
    ''' Rebuilds the chart from Kat: one series per category holding a single point at x = 0 with
    ''' the category sum as y, plus one connected label on that point. Example: three categories
    ''' summing to 120, 45.5 and 0 give anzKat = 2, three series, and labels 0 to 2 on series 0 to
    ''' 2.
    ''' </summary>
    Private Sub LadeDaten()

        Dim s1 As C1.Win.C1Chart.ChartDataSeries
        Dim y As Double() = New Double(0) {}
        Dim x As Double() = New Double(0) {}
        Dim amDataX As C1.Win.C1Chart.Axis
        Dim changeMD As C1.Win.C1Chart.ColorGeneration
        Dim lab As C1.Win.C1Chart.Label
        Dim ad As C1.Win.C1Chart.AttachMethodData


        'Leert aktuellen Datensatz
        With Diagr
            Dim cd As ChartData = .ChartGroups(0).ChartData
            ' Clearing first makes the index of each new series equal to c, which the With on
            ' SeriesList(c) and the label's SeriesIndex depend on.
            cd.SeriesList.Clear()

        ' The current color scheme is set aside and Standard is used while series are added, then
        ' restored after the loop; AuswKonto wraps this call in the same save and restore.
        changeMD = Diagr.ColorGeneration
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Standard
        ' Old labels are removed so that label index x again matches category x for FormatLabel.
        Diagr.ChartLabels.LabelsCollection.RemoveAll()

        'Daten laden
        Dim c As Integer = 0
        For c = 0 To anzKat

            'Balken
            s1 = cd.SeriesList.AddNewSeries() 'series 1
            s1.PointData.Length = anzKat
            ' The series label is the category name, or Nothing for a category without grid rows.
            s1.Label = Kat(1, c)
            With Diagr.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(c)

                ' Set the X values
                x(0) = 0
                ' Set the Y value
                y(0) = CDec(Kat(0, c))
                ' The sum is kept as text in Kat and converted back with CDec above before it
                ' becomes the single y value.
                .X.CopyDataIn(x)
                .Y.CopyDataIn(y)

            End With

            lab = Diagr.ChartLabels.LabelsCollection.AddNewLabel()
            lab.Connected = True
            lab.Visible = True

            ' DataIndex attachment ties label c to group 0, series c, point 0, so each label sits
            ' on its own bar or slice.
            lab.AttachMethod = AttachMethodEnum.DataIndex
            ad = lab.AttachMethodData
            ad.GroupIndex = 0
            ad.SeriesIndex = c
            ad.PointIndex = 0

        Next c

        ' Get the x axis
        amDataX = Diagr.ChartArea.AxisX
        With amDataX
            .AnnoMethod = AnnotationMethodEnum.ValueLabels
            .AutoMax = True
            .AutoMin = True
            ' Major and minor units are the reciprocal of anzKat; with anzKat = 4 both become
            ' 0.25.
            .UnitMajor = 1 / anzKat
            .UnitMinor = 1 / anzKat
        End With

        Diagr.ColorGeneration = changeMD

        'Diagrammtyp festlegen
        Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar 'Balken

        End With

        Diagr.ChartGroups(0).Use3D = chk3D.Checked
        SetupTheChart()

        ' SelectedIndexChanged fires only on a real change, so when the combo already shows
        ' formatW the labels are formatted directly; otherwise setting the index reaches
        ' FormatLabel through cboFormat_SelectedIndexChanged.
        If formatW = cboFormat.SelectedIndex Then
            FormatLabel()
        Else
            cboFormat.SelectedIndex = formatW
        End If

        ' The header is the data file's name without extension plus a fixed suffix; saveImageAs
        ' offers it as the default file name.
        Diagr.Header.Text = System.IO.Path.GetFileNameWithoutExtension(datBank) & "  [Summen Kategorien]"

    End Sub

    ''' <summary>
    ''' Copies the categories of frmHausrat.cboKategorie starting at item 1, so that form's first
    ''' item is not charted; the resulting order defines the category indexes used in Kat.
    ''' </summary>
    Private Sub KategorieLaden()
        Dim xKat As String

        cboKategorie.Items.Clear()
        Try
            For ik As Short = 1 To frmHausrat.cboKategorie.Items.Count - 1
                xKat = frmHausrat.cboKategorie.Items(ik).ToString
                cboKategorie.Items.Add(xKat)
            Next

        Catch ex As Exception
            MessageBox.Show("Fehler beim Laden der Filter Kategorie" & vbNewLine & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Reloads the chart, then maps xRotation to the default label rotation; a value other than 0,
    ''' 90, 180 or 270 leaves the rotation as it is.
    ''' </summary>
    Private Sub AuswKonto()

        Dim changeMD As C1.Win.C1Chart.ColorGeneration
        changeMD = Diagr.ColorGeneration
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Standard

        LadeDaten()
        Diagr.ColorGeneration = changeMD


        Select Case xRotation
            Case 0
                Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.NoRotation
            Case 90
                Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate90
            Case 180
                Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate180
            Case 270
                Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate270

        End Select

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Flips the legend's current visibility instead of copying Checked, so each change of the box
    ''' toggles it once; SetupTheChart and DiagramTyp copy Checked directly.
    ''' </summary>
    Private Sub chkLegende_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLegende.CheckedChanged
        'Einschalten vom Legender
        Dim oldV As Boolean = Diagr.Legend.Visible
        Dim newV As Boolean = Not oldV
        Diagr.Legend.Visible = newV
    End Sub

    ''' <summary>
    ''' Inverted charts get unrotated labels to the east (ComboBox2 index 2), otherwise labels
    ''' rotated 270 to the north (index 0). Setting SelectedIndex in code raises no DropDownClosed,
    ''' so the compass is assigned to each label here and kept in xPostext. EinstellungenLesen also
    ''' reaches this handler when it changes chkInvert.Checked.
    ''' </summary>
    Private Sub chkInvert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInvert.CheckedChanged

        ' Invertieren
        Dim oldV As Boolean = Diagr.ChartArea.Inverted
        Dim newV As Boolean = Not oldV
        Diagr.ChartArea.Inverted = newV
        If newV Then
            Dim x As Short
            Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.NoRotation
            For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                Diagr.ChartLabels(x).Compass = LabelCompassEnum.East
            Next
            xPostext = 2
            ComboBox2.SelectedIndex = 2

        Else
            Dim x As Short
            Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate270
            For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                Diagr.ChartLabels(x).Compass = LabelCompassEnum.North
            Next
            xPostext = 0
            ComboBox2.SelectedIndex = 0
        End If


    End Sub

    ''' <summary>
    ''' The 3D view values are pushed from the numeric controls before Use3D is switched, so the 3D
    ''' chart appears with the current depth, rotation and elevation; the shadow menu is enabled
    ''' only in 3D, and the text names the mode the next click switches to.
    ''' </summary>
    Private Sub chk3D_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chk3D.MouseClick
        Dim cht As C1.Win.C1Chart.C1Chart

        cht = Diagr
        With cht
            .ChartArea.PlotArea.View3D.Depth = lblDepth.Value
            .ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
            .ChartArea.PlotArea.View3D.Elevation = lblElevation.Value
            .ChartGroups(0).Use3D = chk3D.Checked
        End With
        Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
        cht = Nothing

        If chk3D.Checked = False Then
            chk3D.Text = "Anzeige 3D"
        Else
            chk3D.Text = "Anzeige 2D"
        End If
    End Sub

    ''' <summary>
    ''' When bars are chosen while ComboBox2 stands at position 8, the position is reset to the
    ''' remembered bar position xPostext before DiagramTyp applies the type; the chosen index is
    ''' kept in xDiagrTyp for the settings file.
    ''' </summary>
    Private Sub ComboBox1_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.DropDownClosed

        ' Neuer Diagrammtyp
        If ComboBox1.SelectedIndex = 0 Then
            If ComboBox2.SelectedIndex = 8 Then
                ComboBox2.SelectedIndex = xPostext
            End If
        End If


        If Diagr.ChartLabels.LabelsCollection.Count >= 0 Then
            DiagramTyp()
        End If
        xDiagrTyp = ComboBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Applies ComboBox1's chart type with the label layout and 3D values belonging to it. Pie
    ''' writes offset 25 and elevation 45 into the controls only, and bar writes back xAbstand and
    ''' xElevation, so with the defaults going bar, pie, bar shows 12/10, 25/45, 12/10. Those writes
    ''' raise the controls' ValueChanged handlers. No selection falls back to bars, and an index
    ''' above 1 keeps the current type.
    ''' </summary>
    Private Sub DiagramTyp()

        Dim x As Integer

        If ComboBox1.SelectedIndex >= 0 Then
            Select Case ComboBox1.SelectedIndex
                Case 0 'Balken
                    Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar 'Balken
                    Diagr.ChartGroups(0).Use3D = chk3D.Checked
                    For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                        Diagr.ChartLabels(x).Compass = xPostext
                    Next
                    updAbstand.Value = xAbstand
                    lblElevation.Value = xElevation

                Case 1  'Tortendiagramm
                    Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Pie 'Torte
                    Diagr.ChartGroups(0).Use3D = chk3D.Checked
                    For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                        Diagr.ChartLabels(x).Compass = LabelCompassEnum.Radial
                    Next
                    Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.NoRotation
                    updAbstand.Value = 25
                    lblElevation.Value = 45
            End Select

        Else
            Diagr.ChartGroups(0).ChartType = Chart2DTypeEnum.Bar 'Balken
            Diagr.ChartGroups(0).Use3D = chk3D.Checked

        End If

        Diagr.Legend.Visible = chkLegende.Checked
        Diagr.ChartArea.Inverted = chkInvert.Checked

        ' View3D is set after the case block so that the elevation just written into lblElevation
        ' is used.
        Dim PlotAreaSet As C1.Win.C1Chart.Area
        PlotAreaSet = Diagr.ChartArea ' Get the plot area
        With PlotAreaSet.PlotArea.View3D
            .Depth = lblDepth.Value
            .Rotation = lblHorizSchat.Value
            .Elevation = lblElevation.Value
        End With
        PlotAreaSet = Nothing

    End Sub
    ''' <summary>
    ''' Shifts every label by the offset in updAbstand; this also runs when DiagramTyp writes the
    ''' value in code.
    ''' </summary>
    Private Sub updAbstand_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updAbstand.ValueChanged
        'Abstand einstellen
        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub

        Dim x As Integer
        For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            Diagr.ChartLabels(x).Offset = updAbstand.Value
        Next x


    End Sub

    ''' <summary>
    ''' Applies the chosen position as compass to all labels and remembers it in xPostext; position
    ''' 10 disables the offset control. The direction menus call this handler with Nothing
    ''' arguments, because setting SelectedIndex in code raises no DropDownClosed.
    ''' </summary>
    Private Sub ComboBox2_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.DropDownClosed
        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub
        Dim x As Integer

        For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            Diagr.ChartLabels(x).Compass = ComboBox2.SelectedIndex
        Next x
        If ComboBox2.SelectedIndex = 10 Then
            updAbstand.Enabled = False
        Else
            updAbstand.Enabled = True
        End If
        xPostext = ComboBox2.SelectedIndex

    End Sub

    ''' <summary>
    ''' The font belongs to the shared default label style, so each pass sets the same Tahoma font
    ''' of size updFSize; with no labels the font stays unchanged.
    ''' </summary>
    Private Sub updFSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updFSize.ValueChanged
        'Schriftgröße
        If Diagr.ChartLabels.LabelsCollection.Count = 0 Then Exit Sub

        Dim x As Integer
        For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
            Diagr.ChartLabels.DefaultLabelStyle.Font = New Font("Tahoma", updFSize.Value)
        Next x


    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        Diagr.ShowProperties()
    End Sub


    ''' <summary>
    ''' These three handlers apply each 3D value live; SetupTheChart, DiagramTyp and
    ''' chk3D_MouseClick reapply the same values together.
    ''' </summary>
    Private Sub lblRotation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHorizSchat.ValueChanged
        Diagr.ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
    End Sub

    Private Sub lblElevation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblElevation.ValueChanged
        Diagr.ChartArea.PlotArea.View3D.Elevation = lblElevation.Value
    End Sub

    Private Sub lblDepth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDepth.ValueChanged
        Diagr.ChartArea.PlotArea.View3D.Depth = lblDepth.Value
    End Sub
    Private Sub KopiereBMPInZwischenspeicherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopiereBMPInZwischenspeicherToolStripMenuItem.Click
        Diagr.SaveImage(ImageFormat.Bmp)
    End Sub

    Private Sub SpeichernAlsBMPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernAlsBMPToolStripMenuItem.Click
        saveImageAs()
    End Sub
    ''' <summary>
    ''' The filter order has to match getImageFormatFromDlg, which turns FilterIndex into the image
    ''' format; the image is saved at the chart's on-screen size from getSize.
    ''' </summary>
    Public Sub saveImageAs()
        Dim dlg As New SaveFileDialog
        Dim defaultPath As String = ""
        Dim pfadname As String
        defaultPath = Diagr.Header.Text
        dlg.Filter = "Bitmap (*.bmp)|*.bmp|EMF Enhanced Metafile Format (*.emf)|*.emf|Graphics Interchange Format (*.gif)|*.gif|Joint Photographic Experts Group (*.jpg)|*.jpg|W3C Portable Network Graphics (*.png)|*.png"
        dlg.DefaultExt = "bmp"
        dlg.FileName = defaultPath
        dlg.OverwritePrompt = True
        dlg.CheckPathExists = True
        dlg.RestoreDirectory = False
        dlg.ValidateNames = True
        If (dlg.ShowDialog(Me) = DialogResult.OK) Then
            pfadname = dlg.FileName
            Diagr.SaveImage(dlg.FileName, _
                getImageFormatFromDlg(dlg.FilterIndex), getSize())
            MessageBox.Show("Diagramm unter " & vbCrLf & pfadname & vbCrLf & "gespeichert!")
        End If

    End Sub

    ''' <summary>
    ''' Any index outside 1 to 5 falls back to bitmap.
    ''' </summary>
    Private Function getImageFormatFromDlg(ByVal index As Integer) As ImageFormat
        Select Case index
            Case 1 'index starts at one
                Return ImageFormat.Bmp
            Case 2
                Return ImageFormat.Emf
            Case 3
                Return ImageFormat.Gif
            Case 4
                Return ImageFormat.Jpeg
            Case 5
                Return ImageFormat.Png
            Case Else
                Return ImageFormat.Bmp
        End Select
    End Function
    ''' <summary>
    ''' Width and height pass through a string and Integer.Parse; if parsing fails, Size.Empty is
    ''' returned instead of a partial size.
    ''' </summary>
    Public Function getSize() As Size
        Dim Size As Size = Drawing.Size.Empty
        Try
            Size.Width = Integer.Parse(CStr(Diagr.Width))
            Size.Height = Integer.Parse(CStr(Diagr.Height))
        Catch
            Size = Drawing.Size.Empty
        End Try
        Return Size
    End Function
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the page setup first, then prints the chart scaled with PageBest.
    ''' </summary>
    Private Sub AufSeiteAnpassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufSeiteAnpassToolStripMenuItem.Click
        Diagr.PageSetup()
        Diagr.PrintChart(PrintScaleEnum.PageBest)
    End Sub

    Private Sub FarbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbeToolStripMenuItem.Click
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.ColorLight
    End Sub

    Private Sub MusterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusterToolStripMenuItem.Click
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.ColorDark
    End Sub

    Private Sub OhneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OhneToolStripMenuItem.Click
        Diagr.ChartArea.PlotArea.View3D.Shading = ShadingEnum.None
    End Sub

    ''' <summary>
    ''' Each direction entry selects a ComboBox2 position (north 0, east 2, south 4, west 6),
    ''' applies it through ComboBox2_DropDownClosed and clears the other three check marks.
    ''' </summary>
    Private Sub mnuNord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNord.Click
        ComboBox2.SelectedIndex = 0
        ComboBox2_DropDownClosed(Nothing, Nothing)
        mnuSued.Checked = False
        mnuOst.Checked = False
        mnuWest.Checked = False

    End Sub

    Private Sub mnuSued_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSued.Click
        ComboBox2.SelectedIndex = 4
        ComboBox2_DropDownClosed(Nothing, Nothing)
        mnuNord.Checked = False
        mnuOst.Checked = False
        mnuWest.Checked = False

    End Sub


    Private Sub mnuOst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOst.Click
        ComboBox2.SelectedIndex = 2
        ComboBox2_DropDownClosed(Nothing, Nothing)
        mnuNord.Checked = False
        mnuSued.Checked = False
        mnuWest.Checked = False

    End Sub


    Private Sub mnuWest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWest.Click
        ComboBox2.SelectedIndex = 6
        ComboBox2_DropDownClosed(Nothing, Nothing)
        mnuNord.Checked = False
        mnuSued.Checked = False
        mnuOst.Checked = False
    End Sub

    ''' <summary>
    ''' Each rotation entry sets the default label rotation and stores the degrees in xRotation,
    ''' which AuswKonto and EinstellungenLesen use.
    ''' </summary>
    Private Sub mnuRotation0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotation0.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.NoRotation
        mnuRotation90.Checked = False
        mnuRotation180.Checked = False
        mnuRotation270.Checked = False
        xRotation = 0
    End Sub

    Private Sub mnuRotation90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotation90.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate90
        mnuRotation0.Checked = False
        mnuRotation180.Checked = False
        mnuRotation270.Checked = False
        xRotation = 90

    End Sub
    Private Sub mnuRotation180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotation180.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate180
        mnuRotation0.Checked = False
        mnuRotation90.Checked = False
        mnuRotation270.Checked = False
        xRotation = 180
    End Sub

    Private Sub mnuRotation270_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRotation270.Click
        Diagr.ChartLabels.DefaultLabelStyle.Rotation = C1.Win.C1Chart.RotationEnum.Rotate270
        mnuRotation0.Checked = False
        mnuRotation90.Checked = False
        mnuRotation180.Checked = False
        xRotation = 270
    End Sub

    ''' <summary>
    ''' Each palette entry sets ColorGeneration; LadeDaten and AuswKonto restore whatever palette is
    ''' current after reloading, so the choice survives a reload.
    ''' </summary>
    Private Sub OfficeToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfficeToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Office

    End Sub

    Private Sub UrbanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrbanToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Urban
    End Sub

    Private Sub SolsticeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SolsticeToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Solstice
    End Sub

    Private Sub TechnikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnikToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Technic
    End Sub

    Private Sub PaperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaperToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Paper
    End Sub

    Private Sub OrielToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrielToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Oriel
    End Sub

    Private Sub OriginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OriginToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Origin
    End Sub

    Private Sub OpulentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpulentToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Opulent
    End Sub

    Private Sub ModuleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModuleToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.[Module]
    End Sub

    Private Sub MetroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Metro
    End Sub

    Private Sub MedianToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedianToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Median
    End Sub

    Private Sub ApexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApexToolStripMenuItem.Click
        Diagr.ColorGeneration = C1.Win.C1Chart.ColorGeneration.Apex
    End Sub
    Private Sub cboFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFormat.SelectedIndexChanged
        FormatLabel()
    End Sub

    ''' <summary>
    ''' Each label's text comes from the Kat column of the same index, which holds because LadeDaten
    ''' creates label x for category x. Formats: 0 rounded sum, 1 FormatNumber sum, 2 name and
    ''' rounded sum, 3 name only, 4 hidden. Math.Round on a Decimal rounds halves to even, so 12.5
    ''' shows 12 and 13.5 shows 14.
    ''' </summary>
    Private Sub FormatLabel()
        If cboFormat.SelectedIndex < 0 Then Exit Sub
        Dim x As Integer
        Dim xAus As String

        Select Case cboFormat.SelectedIndex
            Case 0
                For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                    Diagr.ChartLabels(x).Visible = True
                    Diagr.ChartLabels(x).Text = CStr(Math.Round(CDec(Kat(0, x))))
                Next x
            Case 1
                For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                    Diagr.ChartLabels(x).Visible = True
                    ' A digit count of -1 uses the regional default number of decimals, and the
                    ' TriState defaults take grouping and sign style from the regional settings as
                    ' well.
                    xAus = FormatNumber(CDec(Kat(0, x)), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Diagr.ChartLabels(x).Text = xAus
                Next x
            Case 2
                For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                    Diagr.ChartLabels(x).Visible = True
                    xAus = Kat(1, x) & " " & CStr(Math.Round(CDec(Kat(0, x))))
                    Diagr.ChartLabels(x).Text = xAus
                Next x
            Case 3
                For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                    Diagr.ChartLabels(x).Visible = True
                    xAus = Kat(1, x)
                    Diagr.ChartLabels(x).Text = xAus
                Next x
            Case 4
                For x = 0 To Diagr.ChartLabels.LabelsCollection.Count - 1
                    Diagr.ChartLabels(x).Visible = False
                Next x
        End Select
        ' Remembered so that LadeDaten can reapply the same format after a reload.
        formatW = cboFormat.SelectedIndex

    End Sub

    ''' <summary>
    ''' Landscape is set on the preview's document before the preview opens.
    ''' </summary>
    Private Sub DruckvorschauToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DruckvorschauToolStripMenuItem.Click
        PrintPreviewDialog1.Document.DefaultPageSettings.Landscape = True
        Vorschau(PrintPreviewDialog1)
    End Sub

    ''' <summary>
    ''' Prints the chart inside the page margins at no more than its screen width, keeping its
    ''' aspect ratio; the height is not capped by the margin height. Example: margin width 500 and
    ''' an 800 by 600 chart give width 500 and height 500 * 0.75 = 375, drawn as 495 by 370.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        Dim margin As Integer = 5
        Dim lm As Integer = 0
        Dim tm As Integer = 0
        Dim width As Integer = 0
        Dim height As Integer = 0

        lm = ev.MarginBounds.Left
        tm = ev.MarginBounds.Top
        width = ev.MarginBounds.Width
        height = ev.MarginBounds.Height

        If width > Diagr.Width Then
            width = Diagr.Width
        End If

        ' The division is floating point, so the ratio is not truncated before multiplying.
        height = width * (Diagr.Height / Diagr.Width)

        'Drucken des Diagramm
        Diagr.Draw(ev.Graphics, New Rectangle(lm, tm, width - margin, height - margin))
    End Sub

    ''' <summary>
    ''' Reads the sixteen values of Diagr.txt in a fixed order and applies them to controls and
    ''' chart; the file has to list them in exactly this order.
    ''' </summary>
    Public Sub EinstellungenLesen()
        Dim DateiNr As Integer
        Dim Depth As Short
        Dim Rotation As Short
        Dim FileAtt As Short
        Dim FontSiz As Short
        Dim Legende As Boolean
        Dim invert As Boolean
        Dim Colors As String
        Dim xSave As String
        Dim v3d As Boolean
        Dim xFformat As Short
        Dim xTextPos As String


        'Setzen Einstellungen in Variable vor laden von Datei open
        Depth = lblDepth.Value
        ' The locals start from the current control values, and the Input calls overwrite them.
        ' The fields among them keep whatever was read even if a later read fails, and DiagramTyp
        ' after the Catch still uses them.
        xElevation = lblElevation.Value
        Rotation = lblHorizSchat.Value
        FontSiz = updFSize.Value
        Legende = Diagr.Legend.Visible
        invert = chkInvert.Checked
        Colors = Diagr.ColorGeneration
        xSave = chkSaveEinst.Checked
        v3d = False
        xFformat = 0
        xTextPos = ""
        xAbstand = updAbstand.Value
        xDiagrTyp = ComboBox1.SelectedIndex

        ladeEinst = True
        'Aktuelles Directory für lesen setzen
        ChDir(PfadUser)
        'Schreibschutz aufheben
        'Datei öffnen und Einstellungen lesen
        'Gespeicherte Werte einsetzen
        FileAtt = GetAttr("Diagr.txt")
        ' Diagr.txt is addressed by its bare name after ChDir(PfadUser); its read-only attribute
        ' is lifted for reading and set again after closing.
        If (FileAtt And vbReadOnly) Then SetAttr("Diagr.txt", vbNormal)
        Try
            DateiNr = FreeFile()
            FileOpen(DateiNr, "Diagr.txt", OpenMode.Input)
            Input(DateiNr, xSave)
            Input(DateiNr, Depth)
            Input(DateiNr, xElevation)
            Input(DateiNr, Rotation)
            Input(DateiNr, xAbstand)
            Input(DateiNr, FontSiz)
            Input(DateiNr, xDiagrTyp)
            Input(DateiNr, xPostext)
            Input(DateiNr, Legende)
            Input(DateiNr, invert)
            Input(DateiNr, Colors)
            Input(DateiNr, v3d)
            Input(DateiNr, xRotation)
            Input(DateiNr, xRahmen)
            Input(DateiNr, xFformat)
            Input(DateiNr, xTextPos)
            FileClose(DateiNr)
            SetAttr("Diagr.txt", vbReadOnly)

            ComboBox1.SelectedIndex = xDiagrTyp
            ' The stored index is cast to the chart type enumeration here; DiagramTyp at the end
            ' sets the final type from ComboBox1.
            Diagr.ChartGroups(0).ChartType = xDiagrTyp
            lblDepth.Value = Depth
            lblElevation.Value = xElevation
            lblHorizSchat.Value = Rotation
            updAbstand.Value = xAbstand
            updFSize.Value = FontSiz
            ' Setting ComboBox2 in code does not reach the labels; DiagramTyp applies xPostext to
            ' them in the bar case.
            ComboBox2.SelectedIndex = xPostext
            Diagr.Legend.Visible = Legende
            ' A change here runs chkInvert_CheckedChanged, which flips the axes and overwrites
            ' xPostext and ComboBox2 with east or north.
            chkInvert.Checked = invert
            Diagr.ColorGeneration = Colors
            chkSaveEinst.Checked = xSave
            chk3D.Checked = v3d
            'Dreidimensional
            If v3d Then
                'Darstellungstext
                chk3D.Text = "Anzeige 2D"
                'Schatten einstellen
                Diagr.ChartArea.PlotArea.View3D.Depth = lblDepth.Value
                Diagr.ChartArea.PlotArea.View3D.Rotation = lblHorizSchat.Value
                Diagr.ChartArea.PlotArea.View3D.Elevation = lblElevation.Value

                Diagr.ChartGroups(0).Use3D = chk3D.Checked
                Schatten3DToolStripMenuItem.Enabled = chk3D.Checked
            Else
                chk3D.Text = "Anzeige 3D"
            End If
            ' Inverted charts always get unrotated labels, matching what chkInvert_CheckedChanged
            ' sets.
            If invert Then xRotation = 0

            ' Integer division maps 0, 90, 180 and 270 degrees to 0 to 3, for example 270 \ 90 =
            ' 3, which is then cast to the rotation enumeration.
            Diagr.ChartLabels.DefaultLabelStyle.Rotation = CType(xRotation \ 90, C1.Win.C1Chart.RotationEnum)
            ' chkOutlines reacts only to mouse clicks, so the outline is applied to the group
            ' explicitly on the next line.
            chkOutlines.Checked = xRahmen
            Diagr.ChartGroups.Group0.ShowOutline = xRahmen
            ' Setting the index runs FormatLabel only when it changes; the explicit call covers an
            ' unchanged index.
            cboFormat.SelectedIndex = xFformat
            FormatLabel()


        Catch ex As Exception
            MessageBox.Show("Fehler beim lesen der Einstellungen")
            FileClose(DateiNr)
        End Try
        ' Runs even when reading failed, so chart type and bar layout always follow ComboBox1.
        DiagramTyp()

    End Sub

    ' Einstellungen reset 
    Private Sub mnuResetEinst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetEinst.Click
        Try
            If My.Computer.FileSystem.FileExists(PfadUser & "Diagr.txt") Then
                Dim FileAtt As Short
                FileAtt = GetAttr(PfadUser & "Diagr.txt")
                ' The file is cleared of read-only first, since EinstellungenLesen leaves it
                ' read-only and Kill would fail on it.
                If (FileAtt And vbReadOnly) Then SetAttr(PfadUser & "Diagr.txt", vbNormal)
                Kill(PfadUser & "Diagr.txt")
                ' Saving is turned off and hidden before the message box takes the focus, so that
                ' deactivating the window does not write the file again in this session.
                chkSaveEinst.Checked = False
                chkSaveEinst.Visible = False
                MessageBox.Show("Die gespeicherten Einstellungen wurden gelöscht. Starten Sie jetzt die Diagrammansicht neu")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler beim löschen der Einstellungen!")

        End Try

    End Sub

    'Rahmen Bar zeichnen ja oder nein
    Private Sub chkOutlines_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutlines.MouseClick
        Diagr.ChartGroups.Group0.ShowOutline = chkOutlines.Checked
    End Sub

    ''' <summary>
    ''' For each category, scans all grid rows below the header row, adds numeric EinkPreis values
    ''' of matching rows to Kat(0, i) and records the name in Kat(1, i). Example: rows A 10.5, A "x"
    ''' and B 4 give A a sum of 10.5 and B a sum of 4; the non-numeric row still sets the name. Sums
    ''' add to what Kat holds, so Kat needs fresh dimensioning before each run.
    ''' </summary>
    Private Sub KategorienSummenErmitteln()

        Dim i As Integer = 0
        Dim n As Integer = 0
        Dim xKat As String = ""

        Try
            With grdTabelle
                For i = 0 To cboKategorie.Items.Count - 1
                    xKat = cboKategorie.Items(i).ToString
                    ' Redraw is off during the row scan so the grid is not repainted while it is
                    ' read.
                    .Redraw = False
                    For n = 1 To .Rows.Count - 1
                        If .GetData(n, Kategorie) = xKat Then
                            If IsNumeric(.GetData(n, EinkPreis)) Then
                                Kat(0, i) = CDec(Kat(0, i)) + .GetData(n, EinkPreis)
                            End If
                            Kat(1, i) = CStr(.GetData(n, Kategorie))
                        End If
                    Next
                    .Redraw = True
                Next
            End With
        Catch ex As Exception
            MessageBox.Show("Fehler in Modul Summen ermitteln!")
        End Try


    End Sub
End Class
