' Working stand-in for the third-party 2D chart control that frmDiagramme shows (the only user). It
' keeps the type and member names the program calls and draws itself with GDI+: one bar or pie slice
' per series, header, legend, value labels, outlines, colour schemes and a plain 3D look. Copy to the
' clipboard, save as image, page setup, printing and a property dialog go through WinForms.
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Windows.Forms
Namespace C1.Win.C1Chart
  Public Class C1Chart
    Inherits Control
    Implements ISupportInitialize

    ' One space-separated row of colours per ColorGeneration value, in enum order.
    Private Shared ReadOnly Palettes As String() = {
      "D62728 1F77B4 2CA02C FFBF00 9467BD 17BECF FF7F0E 8C564B",
      "3A6EA5 E07B39 7F8C8D E8B83E 4A9A8A 8E5EA2 B84A4A 6A9A3E",
      "2E4057 D1495B 00798C EDAE49 66A182 8E7DBE 52489C A23B72",
      "F26419 33658A F6AE2D 758E4F 86BBD8 2F4858 C9485B 81B29A",
      "495057 17A2B8 FFC107 6C757D 28A745 DC3545 343A40 ADB5BD",
      "A68A64 656D4A 936639 B6AD90 7F4F24 8A9A5B 582F0E C2A878",
      "FE4A49 1982C4 FED000 8AC926 6A4C93 FF924C 2AB7CA B5179E",
      "264653 2A9D8F E9C46A F4A261 E76F51 8AB17D 287271 B5838D",
      "7B2CBF FF6D00 C77DFF FFB703 5A189A E85D75 9D4EDD 3C096C",
      "0077B6 FB8500 00B4D8 219EBC 03045E FFB703 48CAE4 8D99AE",
      "0099CC 99CC00 FF6600 CC0066 6633CC 00CC99 FFCC00 666666",
      "5B8E7D DF7861 3E7CB1 ECB390 76549A 94B49F BC4B51 F4A259",
      "B08968 588157 7F5539 A3B18A 9C6644 3A5A40 DDB892 6B705C"}

    Private ReadOnly _groups As New ChartGroups
    Private ReadOnly _labels As New ChartLabels
    Private ReadOnly _area As New Area
    Private ReadOnly _legend As New Legend
    Private ReadOnly _header As New Title With {.Visible = True}
    Private ReadOnly _footer As New Title
    Private _colors As ColorGeneration = ColorGeneration.Standard
    Private WithEvents _doc As New PrintDocument

    ''' <summary>A point where a value label is attached, with the direction pointing away from the
    ''' bar or pie (used by Radial, Orthogonal and Auto).</summary>
    Private Structure Spot
      Public P As PointF
      Public Dx, Dy As Single
    End Structure

    Public Sub New()
      SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
      BackColor = Color.White
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    Public Property ColorGeneration As ColorGeneration
      Get
        Return _colors
      End Get
      Set(value As ColorGeneration)
        _colors = value
        Invalidate()
      End Set
    End Property

    ' The parts below are plain objects that do not tell the chart when they change. Every change
    ' goes through one of these getters first (Diagr.ChartLabels(x).Text = …), so handing a part
    ' out schedules a repaint, which runs after the caller has made its change. Render reads the
    ' fields, never these getters.
    Public ReadOnly Property ChartGroups As ChartGroups
      Get
        Invalidate()
        Return _groups
      End Get
    End Property
    Public ReadOnly Property ChartLabels As ChartLabels
      Get
        Invalidate()
        Return _labels
      End Get
    End Property
    Public ReadOnly Property ChartArea As Area
      Get
        Invalidate()
        Return _area
      End Get
    End Property
    Public ReadOnly Property Legend As Legend
      Get
        Invalidate()
        Return _legend
      End Get
    End Property
    Public ReadOnly Property Header As Title
      Get
        Invalidate()
        Return _header
      End Get
    End Property
    Public ReadOnly Property Footer As Title
      Get
        Invalidate()
        Return _footer
      End Get
    End Property

    ''' <summary>Stored only; the designer assigns it from the resources.</summary>
    Public Property PropBag As String

    ''' <summary>Puts the chart as a bitmap of the control's size on the clipboard.</summary>
    Public Sub SaveImage(fmt As ImageFormat)
      Clipboard.SetImage(RenderBitmap(Drawing.Size.Empty))
    End Sub

    ''' <summary>Saves the chart at size sz (the control's size when sz is empty). Emf is recorded as
    ''' a metafile; where the platform cannot record one (Mono), a PNG is written instead.</summary>
    Public Sub SaveImage(fileName As String, fmt As ImageFormat, sz As Size)
      If sz.Width <= 0 OrElse sz.Height <= 0 Then sz = Drawing.Size.Empty
      If fmt.Guid = ImageFormat.Emf.Guid Then
        Dim rc As New Rectangle(Point.Empty, If(sz.IsEmpty, ImageSize(), sz))
        Try
          Using ref As New Bitmap(1, 1), rg As Graphics = Graphics.FromImage(ref)
            Dim hdc = rg.GetHdc()
            Try
              Using mf As New Metafile(fileName, hdc, rc, MetafileFrameUnit.Pixel, EmfType.EmfPlusDual), g As Graphics = Graphics.FromImage(mf)
                Render(g, rc)
              End Using
            Finally
              rg.ReleaseHdc(hdc)
            End Try
          End Using
        Catch ex As Exception When TypeOf ex Is NotImplementedException OrElse TypeOf ex Is Runtime.InteropServices.ExternalException
        End Try
        If IO.File.Exists(fileName) AndAlso New IO.FileInfo(fileName).Length > 0 Then Return
        fmt = ImageFormat.Png
      End If
      Using bmp = RenderBitmap(sz)
        bmp.Save(fileName, fmt)
      End Using
    End Sub

    ''' <summary>Prints the chart on one page, as large as the margins allow at its aspect ratio.</summary>
    Public Sub PrintChart(scale As PrintScaleEnum)
      _doc.DocumentName = If(String.IsNullOrEmpty(_header.Text), "Diagramm", _header.Text)
      _doc.Print()
    End Sub

    Public Sub PageSetup()
      Using dlg As New PageSetupDialog With {.Document = _doc}
        dlg.ShowDialog(FindForm())
      End Using
    End Sub

    Public Sub ShowProperties()
      Using f As New Form With {.Text = "Diagramm - Eigenschaften", .Size = New Size(420, 560), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
        Dim grid As New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = Me}
        AddHandler grid.PropertyValueChanged, Sub() Invalidate()
        f.Controls.Add(grid)
        f.ShowDialog(FindForm())
      End Using
      Invalidate()
    End Sub

    Public Sub Draw(g As Graphics, rc As Rectangle)
      Render(g, rc)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
      Render(e.Graphics, ClientRectangle)
      MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
      If disposing Then _doc.Dispose()
      MyBase.Dispose(disposing)
    End Sub

    Private Sub Doc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles _doc.PrintPage
      Dim m = e.MarginBounds, sz = ImageSize()
      Dim f = Math.Min(m.Width / sz.Width, m.Height / sz.Height)
      Dim w = CInt(sz.Width * f), h = CInt(sz.Height * f)
      Render(e.Graphics, New Rectangle(m.X + (m.Width - w) \ 2, m.Y + (m.Height - h) \ 2, w, h))
    End Sub

    Private Function ImageSize() As Size
      Return If(Width > 0 AndAlso Height > 0, Size, New Size(640, 400))
    End Function

    Private Function RenderBitmap(sz As Size) As Bitmap
      If sz.IsEmpty Then sz = ImageSize()
      Dim bmp As New Bitmap(sz.Width, sz.Height)
      Using g = Graphics.FromImage(bmp)
        Render(g, New Rectangle(Point.Empty, sz))
      End Using
      Return bmp
    End Function

    ''' <summary>Colour of series i; past the end of the row the colours repeat lighter, then darker.</summary>
    Private Function SeriesColor(i As Integer) As Color
      Dim row = Palettes(If(_colors >= 0 AndAlso _colors < Palettes.Length, _colors, 0)).Split(" "c)
      Dim c = ColorTranslator.FromHtml("#" & row(i Mod row.Length)), round = i \ row.Length
      Return If(round = 0, c, Blend(c, If(round Mod 2 = 1, Color.White, Color.Black), Math.Min(0.6, 0.3 * ((round + 1) \ 2))))
    End Function

    Private Shared Function Blend(c As Color, target As Color, t As Double) As Color
      Return Color.FromArgb(CInt(c.R + (CInt(target.R) - c.R) * t), CInt(c.G + (CInt(target.G) - c.G) * t), CInt(c.B + (CInt(target.B) - c.B) * t))
    End Function

    ''' <summary>Colour of the top (isTop) or side face of a 3D bar or pie.</summary>
    Private Function Shade(c As Color, isTop As Boolean) As Color
      Select Case _area.PlotArea.View3D.Shading
        Case ShadingEnum.None : Return c
        Case ShadingEnum.ColorLight : Return If(isTop, Blend(c, Color.White, 0.35), Blend(c, Color.Black, 0.2))
        Case Else : Return Blend(c, Color.Black, If(isTop, 0.2, 0.4))
      End Select
    End Function

    Private Function LabelFont() As Font
      Return If(_labels.DefaultLabelStyle.Font, Font)
    End Function

    ''' <summary>Label text angle for GDI+ (clockwise): RotationEnum counts quarter turns
    ''' anticlockwise, so Rotate270 reads from top to bottom.</summary>
    Private Function LabelAngle() As Integer
      Return ((4 - (CInt(_labels.DefaultLabelStyle.Rotation) And 3)) Mod 4) * 90
    End Function

    ''' <summary>Largest size of the visible label texts after rotation, and the largest offset.</summary>
    Private Function LabelRoom(g As Graphics, ByRef offset As Single) As SizeF
      Dim room As SizeF, f = LabelFont(), turned = LabelAngle() Mod 180 <> 0
      offset = 0
      For Each lab In _labels.LabelsCollection.Items
        If Not lab.Visible OrElse String.IsNullOrEmpty(lab.Text) Then Continue For
        Dim sz = g.MeasureString(lab.Text, f)
        If turned Then sz = New SizeF(sz.Height, sz.Width)
        room = New SizeF(Math.Max(room.Width, sz.Width), Math.Max(room.Height, sz.Height))
        offset = Math.Max(offset, lab.Offset)
      Next
      Return room
    End Function

    Private Sub Render(g As Graphics, rc As Rectangle)
      If rc.Width < 20 OrElse rc.Height < 20 Then Return
      Dim saved = g.Save()
      g.IntersectClip(rc)
      g.SmoothingMode = SmoothingMode.AntiAlias
      Using bg As New SolidBrush(BackColor)
        g.FillRectangle(bg, rc)
      End Using
      Dim area = RectangleF.Inflate(rc, -8, -8)
      DrawTitle(g, _header, area, True)
      DrawTitle(g, _footer, area, False)
      Dim grp = _groups(0), list = grp.ChartData.SeriesList
      If _legend.Visible AndAlso list.Count > 0 Then DrawLegend(g, area, list)
      Dim spots As New Dictionary(Of Point, Spot)
      If grp.ChartType = Chart2DTypeEnum.Pie Then DrawPie(g, area, grp, spots) Else DrawBars(g, area, grp, spots)
      DrawLabels(g, spots)
      g.Restore(saved)
    End Sub

    ''' <summary>Draws a header (at the top) or footer and takes its height off area.</summary>
    Private Sub DrawTitle(g As Graphics, t As Title, ByRef area As RectangleF, top As Boolean)
      If Not t.Visible OrElse String.IsNullOrEmpty(t.Text) Then Return
      Using f As New Font(Font.FontFamily, Font.Size * 1.25F, If(top, FontStyle.Bold, FontStyle.Regular)), sf As New StringFormat With {.Alignment = StringAlignment.Center}
        Dim h = g.MeasureString(t.Text, f, CInt(area.Width)).Height
        g.DrawString(t.Text, f, Brushes.Black, New RectangleF(area.X, If(top, area.Y, area.Bottom - h), area.Width, h), sf)
        area.Height -= h + 6
        If top Then area.Y += h + 6
      End Using
    End Sub

    ''' <summary>Draws the legend box (colour swatch and label per series) at the right and takes its
    ''' width off area.</summary>
    Private Sub DrawLegend(g As Graphics, ByRef area As RectangleF, list As ChartDataSeriesCollection)
      Dim f = If(_legend.Style.Font, Font), lh = f.GetHeight(g) + 4, tw = 0F
      For i = 0 To list.Count - 1
        tw = Math.Max(tw, g.MeasureString(If(list(i).Label, ""), f).Width)
      Next
      Dim w = tw + lh + 14, h = list.Count * lh + 8
      Dim box As New RectangleF(area.Right - w, area.Y + Math.Max(0, (area.Height - h) / 2), w, h)
      Using b As New SolidBrush(_legend.Style.BackColor)
        g.FillRectangle(b, box)
      End Using
      If _legend.Style.Border.BorderStyle <> BorderStyleEnum.None Then g.DrawRectangle(Pens.Black, box.X, box.Y, box.Width, box.Height)
      For i = 0 To list.Count - 1
        Dim y = box.Y + 4 + i * lh
        Using b As New SolidBrush(SeriesColor(i))
          g.FillRectangle(b, box.X + 5, y + 3, lh - 6, lh - 6)
        End Using
        g.DrawRectangle(Pens.DimGray, box.X + 5, y + 3, lh - 6, lh - 6)
        g.DrawString(If(list(i).Label, ""), f, Brushes.Black, box.X + lh + 4, y + 2)
      Next
      area.Width -= w + 10
    End Sub

    Private Shared Function NiceStep(raw As Double) As Double
      Dim mag = Math.Pow(10, Math.Floor(Math.Log10(raw))), f = raw / mag
      Return mag * If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10)))
    End Function

    ''' <summary>Bar chart: the points with the same index form a cluster, one bar per series, on a
    ''' value axis with grid lines. Inverted turns the bars horizontal (series 0 at the bottom).</summary>
    Private Sub DrawBars(g As Graphics, area As RectangleF, grp As ChartGroup, spots As Dictionary(Of Point, Spot))
      Dim list = grp.ChartData.SeriesList, n = list.Count, pts = 1, inv = _area.Inverted
      Dim vmin = 0.0, vmax = 0.0
      For s = 0 To n - 1
        pts = Math.Max(pts, list(s).Y.Values.Length)
        For Each v In list(s).Y.Values
          If Not Double.IsNaN(v) Then vmin = Math.Min(vmin, v) : vmax = Math.Max(vmax, v)
        Next
      Next
      If vmax <= vmin Then vmax = vmin + 1
      Dim stp = NiceStep((vmax - vmin) / Math.Max(2, If(inv, area.Width, area.Height) / 50))
      Dim lo = Math.Floor(vmin / stp) * stp, hi = Math.Ceiling(vmax / stp) * stp
      Dim fmt = If(stp >= 1, "N0", "N" & Math.Min(6, CInt(Math.Ceiling(-Math.Log10(stp)))))
      Dim tickW = Math.Max(g.MeasureString(lo.ToString(fmt), Font).Width, g.MeasureString(hi.ToString(fmt), Font).Width)
      Dim fh = Font.GetHeight(g), off As Single, room = LabelRoom(g, off)
      If room.IsEmpty Then off = 0

      ' 3D: bars get a top and a side face shifted by (dx, -dy).
      Dim dx = 0F, dy = 0F, v3 = _area.PlotArea.View3D
      If grp.Use3D AndAlso v3.Depth > 0 AndAlso n > 0 Then
        Dim d = Math.Min(v3.Depth * Math.Min(area.Width, area.Height) / 100, If(inv, area.Height, area.Width) * 0.8F / (pts * n))
        Dim ang = Math.Atan2(Math.Max(v3.Elevation, 1), Math.Max(v3.Rotation, 1))
        dx = CSng(d * Math.Cos(ang)) : dy = CSng(d * Math.Sin(ang))
      End If
      Dim plot = If(inv, RectangleF.FromLTRB(area.Left + 6, area.Top + dy + 4, area.Right - dx - room.Width - off - 4, area.Bottom - fh - 6),
                         RectangleF.FromLTRB(area.Left + tickW + 6, area.Top + dy + room.Height + off + 4, area.Right - dx - 4, area.Bottom - 6))
      If plot.Width < 10 OrElse plot.Height < 10 Then Return
      Dim pos = Function(v As Double) CSng(If(inv, plot.Left + (v - lo) / (hi - lo) * plot.Width, plot.Bottom - (v - lo) / (hi - lo) * plot.Height))

      ' Grid lines and value annotations.
      Using sf As New StringFormat With {.Alignment = If(inv, StringAlignment.Center, StringAlignment.Far)}
        For k = 0 To CInt((hi - lo) / stp)
          Dim v = lo + k * stp, p = pos(v), txt = v.ToString(fmt)
          If inv Then
            g.DrawLine(Pens.Gainsboro, p, plot.Top, p, plot.Bottom)
            g.DrawString(txt, Font, Brushes.Black, p, plot.Bottom + 3, sf)
          Else
            g.DrawLine(Pens.Gainsboro, plot.Left, p, plot.Right, p)
            g.DrawString(txt, Font, Brushes.Black, plot.Left - 3, p - fh / 2, sf)
          End If
        Next
      End Using
      Dim zero = pos(Math.Max(lo, Math.Min(0, hi)))
      If inv Then
        g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
        g.DrawLine(Pens.Black, zero, plot.Top, zero, plot.Bottom)
      Else
        g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
        g.DrawLine(Pens.Black, plot.Left, zero, plot.Right, zero)
      End If

      ' Bars, drawn left to right (bottom to top when inverted) so nearer faces cover farther ones.
      Dim cat = If(inv, plot.Height, plot.Width) / pts, bw = cat * 0.8F / Math.Max(n, 1)
      For p = 0 To pts - 1
        For s = 0 To n - 1
          Dim ys = list(s).Y.Values
          If p >= ys.Length OrElse Double.IsNaN(ys(p)) Then Continue For
          Dim a = p * cat + cat * 0.1F + s * bw, e = pos(ys(p)), up = ys(p) >= 0
          Dim r = If(inv, RectangleF.FromLTRB(Math.Min(zero, e), plot.Bottom - a - bw, Math.Max(zero, e), plot.Bottom - a),
                          RectangleF.FromLTRB(plot.Left + a, Math.Min(zero, e), plot.Left + a + bw, Math.Max(zero, e)))
          DrawBox(g, r, SeriesColor(s), dx, dy, grp.ShowOutline)
          Dim sp As New Spot
          If inv Then
            sp.P = New PointF(If(up, r.Right, r.Left) + dx / 2, r.Y + r.Height / 2 - dy / 2) : sp.Dx = If(up, 1, -1)
          Else
            sp.P = New PointF(r.X + r.Width / 2 + dx / 2, If(up, r.Top, r.Bottom) - dy / 2) : sp.Dy = If(up, -1, 1)
          End If
          spots(New Point(s, p)) = sp
        Next
      Next
    End Sub

    Private Sub DrawBox(g As Graphics, r As RectangleF, c As Color, dx As Single, dy As Single, outline As Boolean)
      Dim faces As New List(Of PointF())
      If dx <> 0 OrElse dy <> 0 Then
        faces.Add({New PointF(r.Left, r.Top), New PointF(r.Left + dx, r.Top - dy), New PointF(r.Right + dx, r.Top - dy), New PointF(r.Right, r.Top)})
        faces.Add({New PointF(r.Right, r.Top), New PointF(r.Right + dx, r.Top - dy), New PointF(r.Right + dx, r.Bottom - dy), New PointF(r.Right, r.Bottom)})
      End If
      faces.Add({New PointF(r.Left, r.Top), New PointF(r.Right, r.Top), New PointF(r.Right, r.Bottom), New PointF(r.Left, r.Bottom)})
      For i = 0 To faces.Count - 1
        Using b As New SolidBrush(If(i = faces.Count - 1, c, Shade(c, i = 0)))
          g.FillPolygon(b, faces(i))
        End Using
        If outline Then g.DrawPolygon(Pens.Black, faces(i))
      Next
    End Sub

    ''' <summary>Pie chart: one slice per series (sum of its positive values), clockwise from twelve
    ''' o'clock. Use3D tilts the pie by Elevation and gives it a rim Depth thick.</summary>
    Private Sub DrawPie(g As Graphics, area As RectangleF, grp As ChartGroup, spots As Dictionary(Of Point, Spot))
      Dim list = grp.ChartData.SeriesList, n = list.Count, vals(n - 1) As Double, total = 0.0
      For s = 0 To n - 1
        For Each v In list(s).Y.Values
          If v > 0 Then vals(s) += v
        Next
        total += vals(s)
      Next
      Dim off As Single, room = LabelRoom(g, off), v3 = _area.PlotArea.View3D
      If room.IsEmpty Then off = 0
      Dim ratio = 1.0F, depth = 0F
      If grp.Use3D Then
        ratio = CSng(Math.Sin(Math.Max(20, Math.Min(90, v3.Elevation)) * Math.PI / 180))
        depth = Math.Max(0, v3.Depth) / 60.0F
      End If
      Dim rx = Math.Min((area.Width - 2 * (room.Width + off)) / 2, (area.Height - 2 * (room.Height + off)) / (2 * ratio + depth))
      If rx < 5 Then Return
      Dim ry = rx * ratio, dpx = CInt(rx * depth)
      Dim box As New RectangleF(area.X + area.Width / 2 - rx, area.Y + (area.Height - dpx) / 2 - ry, 2 * rx, 2 * ry)
      If total <= 0 Then Return
      Dim pen = If(grp.ShowOutline, Pens.Black, Nothing)
      Dim start(n - 1), sweep(n - 1) As Single, a = -90.0F
      For s = 0 To n - 1
        start(s) = a : sweep(s) = CSng(360 * vals(s) / total) : a += sweep(s)
      Next
      ' The rim: the slices are stacked from the bottom up, each layer covering the one below.
      For k = dpx To 1 Step -1
        For s = 0 To n - 1
          If sweep(s) <= 0 Then Continue For
          Using b As New SolidBrush(Shade(SeriesColor(s), False))
            g.FillPie(b, box.X, box.Y + k, box.Width, box.Height, start(s), sweep(s))
          End Using
        Next
      Next
      If pen IsNot Nothing AndAlso dpx > 0 Then
        g.DrawArc(pen, box.X, box.Y + dpx, box.Width, box.Height, 0, 180)
        g.DrawLine(pen, box.Left, box.Y + ry, box.Left, box.Y + ry + dpx)
        g.DrawLine(pen, box.Right, box.Y + ry, box.Right, box.Y + ry + dpx)
      End If
      For s = 0 To n - 1
        If sweep(s) <= 0 Then Continue For
        Using b As New SolidBrush(SeriesColor(s))
          g.FillPie(b, box.X, box.Y, box.Width, box.Height, start(s), sweep(s))
        End Using
        If pen IsNot Nothing Then g.DrawPie(pen, box.X, box.Y, box.Width, box.Height, start(s), sweep(s))
        ' Anchor: where the ray through the middle of the slice leaves the ellipse.
        Dim m = (start(s) + sweep(s) / 2) * Math.PI / 180, cx = Math.Cos(m), cy = Math.Sin(m)
        Dim t = 1 / Math.Sqrt((cx / rx) ^ 2 + (cy / ry) ^ 2)
        Dim sp As New Spot With {.P = New PointF(CSng(box.X + rx + t * cx), CSng(box.Y + ry + t * cy)), .Dx = CSng(cx), .Dy = CSng(cy)}
        For p = 0 To Math.Max(0, list(s).Y.Values.Length - 1)
          spots(New Point(s, p)) = sp
        Next
      Next
    End Sub

    ''' <summary>Draws the visible labels attached by DataIndex (group 0) at their spots.</summary>
    Private Sub DrawLabels(g As Graphics, spots As Dictionary(Of Point, Spot))
      Dim cx = {0, 1, 1, 1, 0, -1, -1, -1}, cy = {-1, -1, 0, 1, 1, 1, 0, -1}
      Dim f = LabelFont(), angle = LabelAngle()
      For Each lab In _labels.LabelsCollection.Items
        Dim sp As Spot, am = lab.AttachMethodData
        If Not lab.Visible OrElse String.IsNullOrEmpty(lab.Text) Then Continue For
        If am.GroupIndex <> 0 OrElse Not spots.TryGetValue(New Point(am.SeriesIndex, am.PointIndex), sp) Then Continue For
        Dim dx = sp.Dx, dy = sp.Dy, off As Single = lab.Offset
        Select Case lab.Compass
          Case LabelCompassEnum.North To LabelCompassEnum.NorthWest
            dx = cx(lab.Compass) : dy = cy(lab.Compass)
          Case LabelCompassEnum.Orthogonal
            If Math.Abs(dx) >= Math.Abs(dy) Then dx = Math.Sign(dx) : dy = 0 Else dx = 0 : dy = Math.Sign(dy)
          Case LabelCompassEnum.Auto
            off = 4
        End Select
        ' Offset moves the label along the direction; the direction is then scaled onto the label's
        ' outline, so North puts its bottom centre and NorthEast its bottom-left corner there.
        Dim len = CSng(Math.Sqrt(dx * dx + dy * dy)), big = Math.Max(Math.Abs(dx), Math.Abs(dy))
        Dim q As New PointF(sp.P.X + dx / len * off, sp.P.Y + dy / len * off)
        If lab.Connected AndAlso off > 0 Then g.DrawLine(Pens.DimGray, sp.P, q)
        Dim sz = g.MeasureString(lab.Text, f)
        Dim w = If(angle Mod 180 = 0, sz.Width, sz.Height), h = If(angle Mod 180 = 0, sz.Height, sz.Width)
        Dim state = g.Save()
        g.TranslateTransform(q.X + dx / big * w / 2, q.Y + dy / big * h / 2)
        g.RotateTransform(angle)
        g.DrawString(lab.Text, f, Brushes.Black, -sz.Width / 2, -sz.Height / 2)
        g.Restore(state)
      Next
    End Sub
  End Class

  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class ChartGroups
    ''' <summary>Only one group; it is the one drawn.</summary>
    Public ReadOnly Property ChartGroupsCollection As New ChartGroupsCollection
    Default Public ReadOnly Property Item(index As Integer) As ChartGroup
      Get
        Return ChartGroupsCollection(index)
      End Get
    End Property
    Public ReadOnly Property Group0 As ChartGroup
      Get
        Return ChartGroupsCollection(0)
      End Get
    End Property
  End Class
  Public Class ChartGroupsCollection
    Private ReadOnly _items As ChartGroup() = {New ChartGroup}
    Default Public ReadOnly Property Item(index As Integer) As ChartGroup
      Get
        Return _items(index)
      End Get
    End Property
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class ChartGroup
    Public ReadOnly Property ChartData As New ChartData
    Public Property ChartType As Chart2DTypeEnum = Chart2DTypeEnum.Bar
    Public Property Use3D As Boolean
    Public Property ShowOutline As Boolean
  End Class
  Public Class ChartData
    Public ReadOnly Property SeriesList As New ChartDataSeriesCollection
  End Class
  Public Class ChartDataSeriesCollection
    Private ReadOnly _items As New List(Of ChartDataSeries)
    Default Public ReadOnly Property Item(index As Integer) As ChartDataSeries
      Get
        Return _items(index)
      End Get
    End Property
    Friend ReadOnly Property Count As Integer
      Get
        Return _items.Count
      End Get
    End Property
    Public Sub Clear()
      _items.Clear()
    End Sub
    Public Function AddNewSeries() As ChartDataSeries
      AddNewSeries = New ChartDataSeries
      _items.Add(AddNewSeries)
    End Function
  End Class
  Public Class ChartDataSeries
    Public ReadOnly Property X As New ChartDataArray
    Public ReadOnly Property Y As New ChartDataArray
    ''' <summary>X and Y together: its Length resizes both.</summary>
    Public ReadOnly Property PointData As ChartDataArray
    Public Property Label As String = ""
    Public Sub New()
      PointData = New ChartDataArray With {.Pair = {X, Y}}
    End Sub
  End Class
  Public Class ChartDataArray
    Friend Values As Double() = {}
    Friend Pair As ChartDataArray()
    Public Property Length As Integer
      Get
        Return If(Pair Is Nothing, Values.Length, Pair(1).Length)
      End Get
      Set(value As Integer)
        If Pair IsNot Nothing Then
          Pair(0).Length = value : Pair(1).Length = value
        Else
          ReDim Preserve Values(Math.Max(value, 0) - 1)
        End If
      End Set
    End Property
    ''' <summary>Replaces the values with those of an array of numbers (PointF for PointData).</summary>
    Public Sub CopyDataIn(data As Object)
      Dim a As New List(Of Double), b As New List(Of Double)
      For Each v In CType(data, IEnumerable)
        If TypeOf v Is PointF Then a.Add(CType(v, PointF).X) : b.Add(CType(v, PointF).Y) Else a.Add(Convert.ToDouble(v))
      Next
      If Pair Is Nothing Then
        Values = a.ToArray()
      Else
        Pair(0).Values = a.ToArray() : Pair(1).Values = b.ToArray()
      End If
    End Sub
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class ChartLabels
    Public ReadOnly Property LabelsCollection As New LabelsCollection
    Default Public ReadOnly Property Item(index As Integer) As Label
      Get
        Return LabelsCollection.Items(index)
      End Get
    End Property
    Public ReadOnly Property DefaultLabelStyle As New Style
  End Class
  Public Class LabelsCollection
    Friend ReadOnly Items As New List(Of Label)
    Public ReadOnly Property Count As Integer
      Get
        Return Items.Count
      End Get
    End Property
    Public Sub RemoveAll()
      Items.Clear()
    End Sub
    Public Function AddNewLabel() As Label
      AddNewLabel = New Label
      Items.Add(AddNewLabel)
    End Function
  End Class
  Public Class Label
    Public Property Compass As LabelCompassEnum = LabelCompassEnum.North
    ''' <summary>Distance in pixels from the attach point.</summary>
    Public Property Offset As Integer
    Public Property Visible As Boolean = True
    Public Property Text As String = ""
    ''' <summary>Draws a line from the attach point to the label.</summary>
    Public Property Connected As Boolean
    ''' <summary>Stored only: labels are attached by DataIndex.</summary>
    Public Property AttachMethod As AttachMethodEnum
    Public ReadOnly Property AttachMethodData As New AttachMethodData
  End Class
  Public Class AttachMethodData
    Public Property GroupIndex As Integer
    Public Property SeriesIndex As Integer
    Public Property PointIndex As Integer
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class Area
    Public Property Inverted As Boolean
    Public ReadOnly Property PlotArea As New PlotArea
    ''' <summary>Stored only: the category axis is drawn without annotations.</summary>
    Public ReadOnly Property AxisX As New Axis
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class PlotArea
    Public ReadOnly Property View3D As New View3D
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class View3D
    ''' <summary>Depth of the 3D look: for bars in percent of the chart's smaller side (at most one
    ''' bar width), for pies relative to the radius (60 = one radius).</summary>
    Public Property Depth As Integer = 5
    ''' <summary>Rotation and Elevation (degrees) set the direction of the bars' 3D faces;
    ''' Elevation also tilts the pie.</summary>
    Public Property Rotation As Integer = 10
    Public Property Elevation As Integer = 10
    Public Property Shading As ShadingEnum = ShadingEnum.ColorLight
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class Axis
    Public Property AnnoMethod As AnnotationMethodEnum
    Public Property AutoMax As Boolean = True
    Public Property AutoMin As Boolean = True
    Public Property UnitMajor As Double
    Public Property UnitMinor As Double
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class Legend
    Public Property Visible As Boolean = True
    Public ReadOnly Property Style As New Style
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class Title
    Public Property Visible As Boolean
    Public Property Text As String = ""
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class Style
    Public Property BackColor As Color = Color.Transparent
    Public ReadOnly Property Border As New Border
    Public Property Rotation As RotationEnum
    ''' <summary>Nothing means the chart's font.</summary>
    Public Property Font As Font
  End Class
  <TypeConverter(GetType(ExpandableObjectConverter))>
  Public Class Border
    Public Property BorderStyle As BorderStyleEnum
  End Class
  Public Enum ColorGeneration
    Standard
    Office
    Urban
    Solstice
    Technic
    Paper
    Oriel
    Origin
    Opulent
    [Module]
    Metro
    Median
    Apex
  End Enum
  Public Enum RotationEnum
    NoRotation = 0   ' CType(degrees \ 90, RotationEnum) in frmDiagramme relies on 0-3
    Rotate90 = 1
    Rotate180 = 2
    Rotate270 = 3
  End Enum
  Public Enum Chart2DTypeEnum
    Bar = 0   ' numbering chosen so frmDiagramme.vb:819 (ChartType = ComboBox1 index 0/1) is right
    Pie = 1
  End Enum
  ''' <summary>Same order as the items of frmDiagramme's ComboBox2, whose index is assigned directly.</summary>
  Public Enum LabelCompassEnum
    North
    NorthEast
    East
    SouthEast
    South
    SouthWest
    West
    NorthWest
    Radial
    Orthogonal
    Auto
  End Enum
  Public Enum AttachMethodEnum
    DataIndex
  End Enum
  Public Enum AnnotationMethodEnum
    ValueLabels
  End Enum
  Public Enum ShadingEnum
    None
    ColorLight
    ColorDark
  End Enum
  Public Enum PrintScaleEnum
    PageBest
  End Enum
  Public Enum BorderStyleEnum
    None
    Solid
  End Enum
End Namespace
