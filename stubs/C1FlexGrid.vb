' Stand-in for the commercial grid control C1FlexGrid: a self-painting WinForms grid that keeps
' rows and columns of typed cells (row 0 / column 0 fixed), loads and saves tab-separated text,
' writes Excel files, sorts, sums, finds, paints with cell styles and images, selects rows in
' ListBox mode, resizes columns and prints through System.Drawing.Printing. Its public members are
' those src/ uses, with the behaviour the callers rely on.
Option Strict Off
Imports System.Collections
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports GRow = C1.Win.C1FlexGrid.Row
Namespace C1.Win.C1FlexGrid
  Public Class C1FlexGrid
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    ' layout of what is on screen: F* = fixed (and frozen) part, S* = scrolling part
    Private Class Lay
      Public Area As Rectangle
      Public FR As New List(Of Integer), SR As New List(Of Integer)
      Public FC As New List(Of Integer), SC As New List(Of Integer)
      Public FixH, FixW, ScW, MaxTop, MaxX, LastCol, ExtraW As Integer
    End Class

    Private ReadOnly _rows As RowCollection
    Private ReadOnly _cols As ColumnCollection
    Private ReadOnly _styles As CellStyleCollection
    Private _printer As GridPrinter
    Private ReadOnly _vs As New VScrollBar()
    Private ReadOnly _hs As New HScrollBar()
    Private _lay As Lay
    Private _dirty As Boolean = True
    Private _syncing, _init As Boolean
    Private _redraw As Boolean = True
    Private _row As Integer = -1, _col As Integer = -1, _rowSel As Integer = -1, _anchor As Integer = -1
    Private _topPos, _scrollX As Integer
    Private _mouseRow As Integer = -1, _mouseCol As Integer = -1
    Private _resizeCol As Integer = -1, _resizeX0, _resizeW0 As Integer
    Private _dragSel As Boolean, _downHeaderCol As Integer = -1
    Private _sortCol As Integer = -1, _sortDesc As Boolean
    Private _scrollBars As ScrollBars = ScrollBars.Both
    Private _extendLastCol As Boolean
    Private _border As Util.BaseControls.BorderStyleEnum = Util.BaseControls.BorderStyleEnum.FixedSingle
    Private _columnInfo As String = ""
    Private _drawMode As DrawModeEnum = DrawModeEnum.Normal

    Public Sub New()
      SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
               ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
      _styles = New CellStyleCollection(Me)
      _rows = New RowCollection(Me)
      _cols = New ColumnCollection(Me)
      _rows.DefaultSize = 17
      _cols.Count = 10 : _cols.Fixed = 1
      _rows.Count = 50 : _rows.Fixed = 1
      _col = 1
      BackColor = SystemColors.Window
      TabStop = True
      _vs.Visible = False : _hs.Visible = False
      _vs.TabStop = False : _hs.TabStop = False
      AddHandler _vs.ValueChanged, Sub(s, e)
                                     If Not _syncing Then _topPos = _vs.Value : Invalidate()
                                   End Sub
      AddHandler _hs.ValueChanged, Sub(s, e)
                                     If Not _syncing Then _scrollX = _hs.Value : Invalidate()
                                   End Sub
      Controls.Add(_vs) : Controls.Add(_hs)
      AllowResizing = AllowResizingEnum.Columns
      AllowSorting = AllowSortingEnum.SingleColumn
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
      _init = True
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
      _init = False
      LayoutChanged()
    End Sub

    ' ---------------- events ----------------
    Public Event OwnerDrawCell As OwnerDrawCellEventHandler
    Public Event AfterResizeColumn As RowColEventHandler
    Public Event AfterSort As SortColEventHandler
    ''' <summary>Raised whenever Row (the cursor row) changes: by mouse, keys, code, loading, sorting or removing rows.</summary>
    Public Event RowColChange As EventHandler

    Protected Overridable Sub OnRowColChange(e As EventArgs)
      RaiseEvent RowColChange(Me, e)
    End Sub

    ' ---------------- simple properties ----------------
    Public Property AllowDragging As AllowDraggingEnum
    ''' <summary>
    ''' Stored but never read: there is no cell editor, so no cell can be typed into, whereas the
    ''' real grid lets the user edit cells when this is True.
    ''' </summary>
    Public Property AllowEditing As Boolean = True
    Public Property AllowResizing As AllowResizingEnum
    Public Property AllowSorting As AllowSortingEnum
    ''' <summary>
    ''' Stored but never read: no template row for new records is shown, whereas the real grid adds
    ''' one at the bottom when this is True.
    ''' </summary>
    Public Property AllowAddNew As Boolean
    ''' <summary>
    ''' Stored only: the string is never parsed into cell styles, unlike the real grid, which
    ''' defines its styles from it.
    ''' </summary>
    Public Property StyleInfo As String = ""
    ''' <summary>
    ''' Stored but never read: clicks, drags and keys always select rows ListBox-style (Ctrl
    ''' toggles, Shift extends), whereas the real grid changes its selection behaviour according to
    ''' this property.
    ''' </summary>
    Public Property SelectionMode As SelectionModeEnum = SelectionModeEnum.ListBox
    Public Property FocusRect As FocusRectEnum = FocusRectEnum.Light
    Public Property HighLight As HighLightEnum = HighLightEnum.Always
    ''' <summary>
    ''' Stored but never read, like KeyActionEnter below: OnKeyDown handles only the arrow, page,
    ''' Home and End keys, so Tab and Enter do not move the cursor as the real grid's key actions
    ''' do.
    ''' </summary>
    Public Property KeyActionTab As KeyActionEnum
    Public Property KeyActionEnter As KeyActionEnum

    Public Property BorderStyle As Util.BaseControls.BorderStyleEnum
      Get
        Return _border
      End Get
      Set(value As Util.BaseControls.BorderStyleEnum)
        _border = value : LayoutChanged()
      End Set
    End Property

    ''' <summary>Designer string "cols,fixedCols,...,Columns:i{Width:w;}\t...": the two counts and per-column Width are applied.</summary>
    Public Property ColumnInfo As String
      Get
        Return _columnInfo
      End Get
      Set(value As String)
        _columnInfo = If(value, "")
        If _columnInfo = "" Then Return
        Dim head = _columnInfo, rest = ""
        Dim p = _columnInfo.IndexOf("Columns:", StringComparison.Ordinal)
        If p >= 0 Then head = _columnInfo.Substring(0, p) : rest = _columnInfo.Substring(p + 8)
        Dim nums = head.Split(","c)
        Dim n As Integer
        If nums.Length > 0 AndAlso Integer.TryParse(nums(0), n) AndAlso n >= 0 Then _cols.Count = n
        If nums.Length > 1 AndAlso Integer.TryParse(nums(1), n) AndAlso n >= 0 Then _cols.Fixed = n
        For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(rest, "(\d+)\{([^}]*)\}")
          Dim c = CInt(m.Groups(1).Value)
          If c >= _cols.Count Then Continue For
          For Each kv In m.Groups(2).Value.Split(";"c)
            Dim q = kv.IndexOf(":"c)
            If q < 0 Then Continue For
            Dim k = kv.Substring(0, q).Trim, v = kv.Substring(q + 1).Trim
            If k = "Width" AndAlso Integer.TryParse(v, n) Then _cols(c).Width = n
          Next
        Next
      End Set
    End Property

    Public ReadOnly Property Rows As RowCollection
      Get
        Return _rows
      End Get
    End Property
    Public ReadOnly Property Cols As ColumnCollection
      Get
        Return _cols
      End Get
    End Property
    Public ReadOnly Property Styles As CellStyleCollection
      Get
        Return _styles
      End Get
    End Property
    Public ReadOnly Property PrintParameters As GridPrinter
      Get
        If _printer Is Nothing Then _printer = New GridPrinter(Me)
        Return _printer
      End Get
    End Property

    Public Property ScrollBars As ScrollBars
      Get
        Return _scrollBars
      End Get
      Set(value As ScrollBars)
        _scrollBars = value : LayoutChanged()
      End Set
    End Property
    Public Property ExtendLastCol As Boolean
      Get
        Return _extendLastCol
      End Get
      Set(value As Boolean)
        _extendLastCol = value : LayoutChanged()
      End Set
    End Property
    Public Property DrawMode As DrawModeEnum
      Get
        Return _drawMode
      End Get
      Set(value As DrawModeEnum)
        _drawMode = value : Repaint()
      End Set
    End Property

    ''' <summary>False suspends repainting; True repaints.</summary>
    Public Property Redraw As Boolean
      Get
        Return _redraw
      End Get
      Set(value As Boolean)
        _redraw = value
        If value Then LayoutChanged()
      End Set
    End Property

    ' ---------------- cursor and selection ----------------
    ''' <summary>Cursor row; -1 = none. Setting it selects that onlyCur row, scrolls it into view and raises RowColChange when it changes.</summary>
    Public Property Row As Integer
      Get
        Return _row
      End Get
      Set(value As Integer)
        Dim old = _row
        value = ClampRow(value)
        ClearSel()
        _row = value : _rowSel = value : _anchor = value
        If value >= _rows.Fixed Then _rows.List(value).SetSel(True)
        If value >= 0 Then ShowRow(value)
        Notify(old)
      End Set
    End Property
    ''' <summary>Other end of the selected row range (Row..RowSel).</summary>
    Public Property RowSel As Integer
      Get
        Return _rowSel
      End Get
      Set(value As Integer)
        value = ClampRow(value)
        _rowSel = value
        SelectRange(_row, value, False)
        Notify(_row)
      End Set
    End Property
    ''' <summary>First scrollable row shown; setting it scrolls.</summary>
    Public Property TopRow As Integer
      Get
        EnsureLayout()
        If _lay.SR.Count = 0 Then Return _rows.Fixed
        Return _lay.SR(Math.Min(_topPos, _lay.SR.Count - 1))
      End Get
      Set(value As Integer)
        EnsureLayout()
        Dim p = 0
        While p < _lay.SR.Count AndAlso _lay.SR(p) < value
          p += 1
        End While
        SetTop(p)
      End Set
    End Property
    Public ReadOnly Property MouseRow As Integer
      Get
        Return _mouseRow
      End Get
    End Property
    Public ReadOnly Property MouseCol As Integer
      Get
        Return _mouseCol
      End Get
    End Property

    Public Overloads Sub [Select](row As Integer, col As Integer)
      If row < -1 OrElse row >= _rows.Count Then Return
      Me.Row = row
      If col >= 0 AndAlso col < _cols.Count Then _col = col : ShowCol(col)
      Repaint()
    End Sub
    ''' <summary>Selects the rows r1..r2 (fixed rows excluded); New CellRange() clears the selection.</summary>
    Public Overloads Sub [Select](rg As CellRange)
      Dim old = _row
      Dim r1 = Math.Min(rg.r1, rg.r2), r2 = Math.Max(rg.r1, rg.r2)
      r1 = ClampRow(r1) : r2 = ClampRow(r2)
      _row = r1 : _rowSel = r2 : _anchor = r1
      If rg.c1 >= 0 AndAlso rg.c1 < _cols.Count Then _col = rg.c1
      SelectRange(r1, r2, False)
      Notify(old)
    End Sub

    Private Function ClampRow(r As Integer) As Integer
      If r >= _rows.Count Then r = _rows.Count - 1
      If r < -1 Then r = -1
      Return r
    End Function
    Private Sub ClearSel()
      For Each r In _rows.List
        r.SetSel(False)
      Next
    End Sub
    Private Sub SelectRange(a As Integer, b As Integer, keep As Boolean)
      If Not keep Then ClearSel()
      If a < 0 OrElse b < 0 Then Return
      For i = Math.Max(Math.Min(a, b), _rows.Fixed) To Math.Min(Math.Max(a, b), _rows.Count - 1)
        _rows.List(i).SetSel(True)
      Next
    End Sub
    Private Sub Notify(oldRow As Integer)
      Repaint()
      If oldRow <> _row Then OnRowColChange(EventArgs.Empty)
    End Sub

    ' ---------------- data ----------------
    ''' <summary>Cell value (typed), or Nothing for an empty/never set cell or a cell outside the grid.</summary>
    Public Function GetData(row As Integer, col As Integer) As Object
      If row < 0 OrElse row >= _rows.Count OrElse col < 0 Then Return Nothing
      Return _rows.List(row).GetCell(col)
    End Function
    ''' <summary>Stores value converted to the column's DataType (current culture); text that does not convert is kept as given. False outside the grid.</summary>
    Public Function SetData(row As Integer, col As Integer, value As Object) As Boolean
      If row < 0 OrElse row >= _rows.Count OrElse col < 0 OrElse col >= _cols.Count Then Return False
      If row >= _rows.Fixed Then value = Coerce(value, _cols.List(col).DataType)
      _rows.List(row).SetCell(col, value)
      Repaint()
      Return True
    End Function
    Friend Function CellText(r As Integer, c As Integer) As String
      Dim v = _rows.List(r).GetCell(c)
      If r < _rows.Fixed Then Return If(v Is Nothing, "", Convert.ToString(v, CultureInfo.CurrentCulture))
      Return FormatValue(v, _cols.List(c).Format)
    End Function

    Friend Shared Function FormatValue(v As Object, fmt As String) As String
      If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
      If TypeOf v Is String Then Return v
      If TypeOf v Is Date Then
        Dim d As Date = v
        If fmt <> "" Then Return d.ToString(fmt, CultureInfo.CurrentCulture)
        Return If(d.TimeOfDay.Ticks = 0, d.ToString("d", CultureInfo.CurrentCulture), d.ToString(CultureInfo.CurrentCulture))
      End If
      If fmt <> "" AndAlso TypeOf v Is IFormattable Then
        Try
          Return DirectCast(v, IFormattable).ToString(fmt, CultureInfo.CurrentCulture)
        Catch
        End Try
      End If
      Return Convert.ToString(v, CultureInfo.CurrentCulture)
    End Function

    Friend Shared Function IsNumber(v As Object) As Boolean
      Select Case Type.GetTypeCode(If(v Is Nothing, GetType(Object), v.GetType()))
        Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
             TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
          Return True
      End Select
      Return False
    End Function

    ''' <summary>Converts v to type t where possible (current culture); empty text in a typed column gives Nothing.</summary>
    Friend Shared Function Coerce(v As Object, t As Type) As Object
      If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
      If t Is Nothing OrElse t Is GetType(Object) OrElse t.IsInstanceOfType(v) Then Return v
      Dim ci = CultureInfo.CurrentCulture
      If t Is GetType(String) Then Return Convert.ToString(v, ci)
      Dim s = TryCast(v, String)
      If s Is Nothing Then
        Try
          Return Convert.ChangeType(v, t, ci)
        Catch
          Return v
        End Try
      End If
      s = s.Trim()
      If s = "" Then Return Nothing
      Select Case Type.GetTypeCode(t)
        Case TypeCode.DateTime
          Dim d As Date
          If Date.TryParse(s, ci, DateTimeStyles.None, d) Then Return d
        Case TypeCode.Decimal, TypeCode.Int32
          Dim d As Decimal
          If Decimal.TryParse(s, NumberStyles.Any, ci, d) Then
            If t Is GetType(Decimal) Then Return d
            If d = Decimal.Truncate(d) Then
              Try
                Return Convert.ChangeType(d, t, ci)
              Catch
              End Try
            End If
          End If
      End Select
      Return v
    End Function

    Friend Shared Function TryNumber(v As Object, ByRef d As Double) As Boolean
      If v Is Nothing Then Return False
      If IsNumber(v) Then d = Convert.ToDouble(v) : Return True
      Dim s = TryCast(v, String)
      If s Is Nothing Then Return False
      s = s.Trim()
      If s = "" Then Return False
      Dim ci = CultureInfo.CurrentCulture
      If Double.TryParse(s, NumberStyles.Any, ci, d) Then Return True
      s = s.Replace(ci.NumberFormat.CurrencySymbol, "").Replace("€", "").Trim()
      Return Double.TryParse(s, NumberStyles.Any, ci, d)
    End Function

    Public Sub SetCellImage(row As Integer, col As Integer, img As Image)
      If row < 0 OrElse row >= _rows.Count OrElse col < 0 OrElse col >= _cols.Count Then Return
      _rows.List(row).SetImage(col, img)
      Repaint()
    End Sub

    Public Function GetCellRange(row As Integer, col As Integer) As CellRange
      Return GetCellRange(row, col, row, col)
    End Function
    Public Function GetCellRange(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer) As CellRange
      Dim rg As New CellRange()
      rg.r1 = Math.Min(r1, r2) : rg.r2 = Math.Max(r1, r2) : rg.c1 = Math.Min(c1, c2) : rg.c2 = Math.Max(c1, c2)
      rg.Grid = Me
      Return rg
    End Function

    ''' <summary>Get-or-create: the shared style of all cells in the range, or a new one (based on the first cell's style) given to every cell. Cells outside the grid are ignored.</summary>
    Friend Function RangeStyle(rg As CellRange) As CellStyle
      Dim r1 = Math.Max(0, rg.r1), r2 = Math.Min(_rows.Count - 1, rg.r2)
      Dim c1 = Math.Max(0, rg.c1), c2 = Math.Min(_cols.Count - 1, rg.c2)
      If r1 > r2 OrElse c1 > c2 Then Return New CellStyle(Nothing)
      Dim first = _rows.List(r1).GetStyle(c1), same = first IsNot Nothing
      For r = r1 To r2
        For c = c1 To c2
          If same AndAlso _rows.List(r).GetStyle(c) IsNot first Then same = False
        Next
      Next
      If same Then Return first
      Dim st = If(first Is Nothing, New CellStyle(Me), first.Clone())
      For r = r1 To r2
        For c = c1 To c2
          _rows.List(r).SetStyle(c, st)
        Next
      Next
      Repaint()
      Return st
    End Function

    ' ---------------- row operations ----------------
    Friend Sub SetRowCount(n As Integer)
      If n < 0 Then n = 0
      Dim L = _rows.List
      If n > L.Count Then
        For i = L.Count To n - 1
          L.Add(New GRow(Me, i))
        Next
      ElseIf n < L.Count Then
        L.RemoveRange(n, L.Count - n)
        If _rows.Fixed > n Then _rows.Fixed = n
        FixCursorAfterRemove(-1)
      End If
      LayoutChanged()
    End Sub

    Private Sub Reindex(from As Integer)
      For i = Math.Max(0, from) To _rows.List.Count - 1
        _rows.List(i).Idx = i
      Next
    End Sub

    Private Sub FixCursorAfterRemove(removed As Integer)
      Dim old = _row, n = _rows.Count
      If removed >= 0 AndAlso removed < _row Then
        _row -= 1 : old = _row ' same record, only the index moved
      End If
      If _rowSel >= n OrElse (removed >= 0 AndAlso removed < _rowSel) Then _rowSel = Math.Max(_rowSel - 1, -1)
      If _anchor >= n Then _anchor = n - 1
      If _row >= n Then _row = n - 1
      If _row >= 0 AndAlso _row < _rows.Fixed Then _row = -1
      If removed >= 0 AndAlso removed = old Then old = -2 ' the cursor record itself went away
      If _row <> old Then OnRowColChange(EventArgs.Empty)
    End Sub

    ''' <summary>Inserts a row at index (or appends); the Tab-separated item fills the cells from column 0.</summary>
    Public Sub AddItem(item As String, index As Integer)
      If index < 0 OrElse index > _rows.Count Then index = _rows.Count
      Dim r As New GRow(Me, index)
      _rows.List.Insert(index, r)
      Reindex(index)
      If _row >= index Then _row += 1
      If _rowSel >= index Then _rowSel += 1
      If item IsNot Nothing Then
        Dim f = item.Split(ControlChars.Tab)
        For c = 0 To Math.Min(f.Length, _cols.Count) - 1
          SetData(index, c, f(c))
        Next
      End If
      LayoutChanged()
    End Sub

    ''' <summary>Removes the row; later rows move up.</summary>
    Public Sub RemoveItem(row As Integer)
      If row < 0 OrElse row >= _rows.Count Then Return
      _rows.List.RemoveAt(row)
      Reindex(row)
      If _rows.Fixed > _rows.Count Then _rows.Fixed = _rows.Count
      FixCursorAfterRemove(row)
      LayoutChanged()
    End Sub

    ''' <summary>Clears contents, cell styles and images of all cells and resets row heights.</summary>
    Public Sub Clear()
      For Each r In _rows.List
        r.ClearCells()
        r.Height = -1
      Next
      LayoutChanged()
    End Sub

    ' ---------------- sort / aggregate / find ----------------
    ''' <summary>Stable typed sort of the scrollable rows (numbers and dates by value, text case-insensitive, empty first).</summary>
    Public Sub Sort(flags As SortFlags, col As Integer)
      Dim f = _rows.Fixed, n = _rows.Count - f
      If n < 2 OrElse col < 0 OrElse col >= _cols.Count Then Return
      Dim desc = (flags And SortFlags.Descending) <> 0
      Dim cur As GRow = If(_row >= f AndAlso _row < _rows.Count, _rows.List(_row), Nothing)
      ' a onlyCur selection on the cursor row stays on the cursor index; other selections move with their rows
      Dim onlyCur = cur IsNot Nothing AndAlso cur.Selected AndAlso _rows.List.FindAll(Function(x) x.Selected).Count = 1
      Dim part = _rows.List.GetRange(f, n).ToArray()
      Dim keys(n - 1) As Integer
      For i = 0 To n - 1
        keys(i) = i
      Next
      Array.Sort(keys, Function(a, b)
                         Dim res = CompareValues(part(a).GetCell(col), part(b).GetCell(col))
                         If desc Then res = -res
                         Return If(res <> 0, res, a.CompareTo(b))
                       End Function)
      For i = 0 To n - 1
        _rows.List(f + i) = part(keys(i))
      Next
      Reindex(f)
      If cur IsNot Nothing Then
        If onlyCur Then cur.SetSel(False) : _rows.List(_row).SetSel(True)
        _anchor = _row : _rowSel = _row
        If _rows.List(_row) IsNot cur Then OnRowColChange(EventArgs.Empty) ' same index, another record
      End If
      LayoutChanged()
    End Sub

    Friend Shared Function CompareValues(x As Object, y As Object) As Integer
      Dim ex = x Is Nothing OrElse TypeOf x Is DBNull OrElse (TypeOf x Is String AndAlso CStr(x) = "")
      Dim ey = y Is Nothing OrElse TypeOf y Is DBNull OrElse (TypeOf y Is String AndAlso CStr(y) = "")
      If ex OrElse ey Then Return If(ex, 0, 1) - If(ey, 0, 1)
      If IsNumber(x) AndAlso IsNumber(y) Then
        If TypeOf x Is Decimal OrElse TypeOf y Is Decimal Then
          Try
            Return Decimal.Compare(Convert.ToDecimal(x), Convert.ToDecimal(y))
          Catch
          End Try
        End If
        Return Convert.ToDouble(x).CompareTo(Convert.ToDouble(y))
      End If
      If TypeOf x Is Date AndAlso TypeOf y Is Date Then Return Date.Compare(x, y)
      If IsNumber(x) <> IsNumber(y) Then Return If(IsNumber(x), -1, 1)
      Return String.Compare(Convert.ToString(x, CultureInfo.CurrentCulture), Convert.ToString(y, CultureInfo.CurrentCulture),
                            StringComparison.CurrentCultureIgnoreCase)
    End Function

    Public Function Aggregate(fn As AggregateEnum, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer) As Double
      Return Aggregate(fn, r1, c1, r2, c2, AggregateFlags.None)
    End Function
    ''' <summary>Sum of the numeric cells (text parsed with the current culture, e.g. "1.234,56 €"); Count = non-empty cells. ExcludeHidden skips hidden rows.</summary>
    Public Function Aggregate(fn As AggregateEnum, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, flags As AggregateFlags) As Double
      Dim ra = Math.Max(0, Math.Min(r1, r2)), rb = Math.Min(_rows.Count - 1, Math.Max(r1, r2))
      Dim ca = Math.Max(0, Math.Min(c1, c2)), cb = Math.Min(_cols.Count - 1, Math.Max(c1, c2))
      Dim sum, d As Double, cnt As Integer
      For r = ra To rb
        Dim row = _rows.List(r)
        If (flags And AggregateFlags.ExcludeHidden) <> 0 AndAlso Not row.Visible Then Continue For
        For c = ca To cb
          Dim v = row.GetCell(c)
          If v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then Continue For
          cnt += 1
          If TryNumber(v, d) Then sum += d
        Next
      Next
      Return If(fn = AggregateEnum.Count, cnt, sum)
    End Function

    ''' <summary>First row from rowStart whose displayed text in col equals (fullMatch) or starts with s; with wrap the search goes on from the first scrollable row. -1 if none.</summary>
    Public Function FindRow(s As String, rowStart As Integer, col As Integer, caseSensitive As Boolean, fullMatch As Boolean, wrap As Boolean) As Integer
      If col < 0 OrElse col >= _cols.Count Then Return -1
      If s Is Nothing Then s = ""
      Dim cmp = If(caseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
      Dim start = Math.Max(0, rowStart)
      Dim match = Function(r As Integer)
                    Dim t = CellText(r, col)
                    Return If(fullMatch, String.Equals(t, s, cmp), t.StartsWith(s, cmp))
                  End Function
      For r = start To _rows.Count - 1
        If match(r) Then Return r
      Next
      If wrap Then
        For r = _rows.Fixed To Math.Min(start, _rows.Count) - 1
          If match(r) Then Return r
        Next
      End If
      Return -1
    End Function

    ' ---------------- auto size ----------------
    Private Function MeasureGraphics() As Graphics
      Return Graphics.FromImage(New Bitmap(1, 1))
    End Function

    Public Sub AutoSizeCol(col As Integer)
      AutoSizeCols(col, col, 0)
    End Sub
    ''' <summary>Sizes all columns to their widest text plus extraSpace.</summary>
    Public Sub AutoSizeCols(extraSpace As Integer)
      AutoSizeCols(0, _cols.Count - 1, extraSpace)
    End Sub
    Public Sub AutoSizeCols(col1 As Integer, col2 As Integer, extraSpace As Integer)
      Using g = MeasureGraphics()
        For c = Math.Max(0, col1) To Math.Min(col2, _cols.Count - 1)
          Dim w = 0
          Dim seen As New HashSet(Of String)
          For r = 0 To _rows.Count - 1
            Dim t = CellText(r, c)
            If t = "" Then Continue For
            Dim st = Resolve(r, c, True)
            If Not seen.Add(st.Font.GetHashCode().ToString() & ChrW(1) & t) Then Continue For
            For Each line In t.Replace(vbCrLf, vbLf).Split(ControlChars.Lf, ControlChars.Cr)
              w = Math.Max(w, CInt(Math.Ceiling(g.MeasureString(line, st.Font).Width)) + 7)
            Next
            Dim img = _rows.List(r).GetImage(c)
            If img IsNot Nothing Then w = Math.Max(w, Math.Min(img.Width, 400) + 4)
          Next
          If w > 0 Then _cols.List(c).Width = Math.Min(w + extraSpace, 4000)
        Next
      End Using
      LayoutChanged()
    End Sub
    ''' <summary>Sets the row height to fit the text of its visible cells (wrapped at the column width where the style wraps).</summary>
    Public Sub AutoSizeRow(row As Integer)
      If row < 0 OrElse row >= _rows.Count Then Return
      Dim h = _rows.DefaultSize
      Using g = MeasureGraphics()
        For c = 0 To _cols.Count - 1
          If Not _cols.List(c).Visible Then Continue For
          Dim t = CellText(row, c)
          If t = "" Then Continue For
          Dim st = Resolve(row, c, True)
          Dim sz = If(st.Wrap, g.MeasureString(t, st.Font, Math.Max(1, ColW(c) - 5)), g.MeasureString(t, st.Font))
          h = Math.Max(h, CInt(Math.Ceiling(sz.Height)) + 4)
        Next
      End Using
      _rows.List(row).Height = h
    End Sub

    ' ---------------- files ----------------
    ''' <summary>Tab-separated text: one line per scrollable row, fields = columns from Cols.Fixed; fields holding a tab, a quote or a line break are quoted CSV-style. Rows.Count becomes fixed + lines, Cols.Count grows to fit.</summary>
    Public Sub LoadGrid(fileName As String, format As FileFormatEnum, flags As FileFlags, encoding As Encoding)
      ' Both format and flags are ignored here. The file is always parsed as tab-separated text
      ' into the scrollable cells only, whereas the real grid also reads comma-separated text and
      ' Excel files and loads fixed cells under IncludeFixedCells.
      Dim text As String
      Using sr As New StreamReader(fileName, If(encoding, System.Text.Encoding.Default), True)
        text = sr.ReadToEnd()
      End Using
      Dim recs = ParseText(text, ControlChars.Tab)
      Dim r0 = _rows.Fixed, c0 = _cols.Fixed
      Dim maxF = 0
      For Each rec In recs
        maxF = Math.Max(maxF, rec.Count)
      Next
      If c0 + maxF > _cols.Count Then _cols.Count = c0 + maxF
      _rows.List.RemoveRange(r0, _rows.List.Count - r0)
      For j = 0 To recs.Count - 1
        Dim r As New GRow(Me, r0 + j)
        _rows.List.Add(r)
        For c = c0 To _cols.Count - 1
          Dim k = c - c0
          Dim v As Object = If(k < recs(j).Count, recs(j)(k), "")
          r.SetCell(c, Coerce(v, _cols.List(c).DataType))
        Next
      Next
      _topPos = 0
      _row = If(_rows.Count > r0, r0, -1) : _rowSel = _row : _anchor = _row
      If _row >= 0 Then _rows.List(_row).SetSel(True)
      LayoutChanged()
      OnRowColChange(EventArgs.Empty) ' the record under the cursor is new even if the index is the same
    End Sub

    Friend Shared Function ParseText(text As String, sep As Char) As List(Of List(Of String))
      Dim recs As New List(Of List(Of String))
      Dim cur As New List(Of String)
      Dim n = text.Length, i = 0
      If n = 0 Then Return recs
      Dim sb As New StringBuilder()
      Do
        Dim field As String = Nothing
        If i < n AndAlso text(i) = """"c Then
          sb.Length = 0
          Dim j = i + 1
          While j < n
            If text(j) = """"c Then
              If j + 1 < n AndAlso text(j + 1) = """"c Then
                sb.Append(""""c) : j += 2 : Continue While
              End If
              If j + 1 >= n OrElse text(j + 1) = sep OrElse text(j + 1) = ControlChars.Cr OrElse text(j + 1) = ControlChars.Lf Then
                field = sb.ToString() : i = j + 1
              End If
              Exit While ' a stray quote: not a quoted field, read it literally below
            End If
            sb.Append(text(j)) : j += 1
          End While
        End If
        If field Is Nothing Then
          Dim j = i
          While j < n AndAlso text(j) <> sep AndAlso text(j) <> ControlChars.Cr AndAlso text(j) <> ControlChars.Lf
            j += 1
          End While
          field = text.Substring(i, j - i) : i = j
        End If
        cur.Add(field)
        If i >= n Then recs.Add(cur) : Exit Do
        If text(i) = sep Then i += 1 : Continue Do
        If text(i) = ControlChars.Cr AndAlso i + 1 < n AndAlso text(i + 1) = ControlChars.Lf Then i += 2 Else i += 1
        recs.Add(cur) : cur = New List(Of String)
        If i >= n Then Exit Do
      Loop
      Return recs
    End Function

    Friend Shared Function QuoteField(s As String, sep As Char) As String
      If s.IndexOf(sep) >= 0 OrElse s.IndexOf(""""c) >= 0 OrElse s.IndexOf(ControlChars.Cr) >= 0 OrElse s.IndexOf(ControlChars.Lf) >= 0 Then
        Return """" & s.Replace("""", """""") & """"
      End If
      Return s
    End Function

    ''' <summary>Rows and columns written by SaveGrid/SaveExcel for the flags (hidden ones included).</summary>
    Friend Sub ExportRange(flags As FileFlags, rowsOut As List(Of Integer), colsOut As List(Of Integer))
      Dim incl = (flags And FileFlags.IncludeFixedCells) <> 0
      Dim selOnly = (flags And FileFlags.SelectedRowsOnly) <> 0
      For r = If(incl, 0, _rows.Fixed) To _rows.Count - 1
        If r >= _rows.Fixed AndAlso selOnly AndAlso Not _rows.List(r).Selected Then Continue For
        rowsOut.Add(r)
      Next
      For c = If(incl, 0, _cols.Fixed) To _cols.Count - 1
        colsOut.Add(c)
      Next
    End Sub

    Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags)
      SaveGrid(fileName, format, flags, System.Text.Encoding.Default)
    End Sub
    ''' <summary>Text formats write the displayed text, one CRLF-terminated line per row; Excel writes SpreadsheetML (.xls) or, with OpenXml or a .xlsx name, an .xlsx package.</summary>
    Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags, encoding As Encoding)
      If format = FileFormatEnum.Excel Then
        ExcelWriter.Save(Me, fileName, "Sheet1", flags)
        Return
      End If
      Dim sep = If(format = FileFormatEnum.TextComma, ","c, ControlChars.Tab)
      Dim rs As New List(Of Integer), cs As New List(Of Integer)
      ExportRange(flags, rs, cs)
      Using sw As New StreamWriter(fileName, False, If(encoding, System.Text.Encoding.Default))
        Dim line As New StringBuilder()
        For Each r In rs
          line.Length = 0
          For k = 0 To cs.Count - 1
            If k > 0 Then line.Append(sep)
            ' The formatted display text is always written and FileFlags.AsDisplayed is never
            ' consulted, whereas the real grid writes the raw cell values unless that flag is
            ' given.
            line.Append(QuoteField(CellText(r, cs(k)), sep))
          Next
          sw.Write(line.ToString())
          sw.Write(vbCrLf)
        Next
      End Using
    End Sub
    Public Sub SaveExcel(fileName As String, sheetName As String, flags As FileFlags)
      ExcelWriter.Save(Me, fileName, sheetName, flags)
    End Sub

    ' ---------------- printing ----------------
    ''' <summary>Prints visible rows/cols through PrintParameters.PrintDocument; header/footer parts split by Tab, {0} page, {1} page count.</summary>
    Public Function PrintGrid(docName As String, flags As PrintGridFlags, header As String, footer As String) As Boolean
      Return PrintParameters.Run(docName, flags, header, footer)
    End Function

    ' ---------------- styles ----------------
    Friend Class RStyle
      Public Font As Font
      Public Fore, Back, BColor As Color
      Public Wrap As Boolean
      Public Align As TextAlignEnum?
      Public BStyle As BorderStyleEnum
      Public BDir As BorderDirEnum
    End Class

    ''' <summary>Cascade: Normal, Fixed (fixed cells) or Alternate/column/row style, then the cell's own style, then highlight and focus (screen only).</summary>
    Friend Function Resolve(r As Integer, c As Integer, forPrint As Boolean) As RStyle
      Dim rs As New RStyle With {.Font = Font, .Fore = SystemColors.WindowText, .Back = SystemColors.Window, .BDir = BorderDirEnum.Both}
      Dim row = _rows.List(r), col = _cols.List(c)
      _styles.Normal.ApplyTo(rs)
      Dim fixedCell = r < _rows.Fixed OrElse c < _cols.Fixed
      If fixedCell Then
        _styles.Fixed.ApplyTo(rs)
        rs.Align = If(col.AlignFixedV, col.AlignV)
      Else
        If (r - _rows.Fixed) Mod 2 = 1 Then _styles.Alternate.ApplyTo(rs)
        rs.Align = col.AlignV
        If col.StyleV IsNot Nothing Then col.StyleV.ApplyTo(rs)
        If row.Style IsNot Nothing Then row.Style.ApplyTo(rs)
      End If
      If row.AlignV.HasValue Then rs.Align = row.AlignV
      Dim cs = row.GetStyle(c)
      If cs IsNot Nothing Then cs.ApplyTo(rs)
      If Not forPrint AndAlso Not fixedCell Then
        Dim fore = rs.Fore
        If row.Selected Then _styles("Highlight").ApplyTo(rs)
        If r = _row AndAlso c = _col AndAlso Not _styles.Focus.BackColor.IsEmpty Then
          rs.Fore = fore ' a focus colour without its own text colour keeps the normal text colour
          _styles.Focus.ApplyTo(rs)
        End If
      End If
      Return rs
    End Function

    ' ---------------- layout ----------------
    Friend Sub Repaint()
      If _redraw AndAlso Not _init AndAlso IsHandleCreated Then Invalidate()
    End Sub
    Friend Sub LayoutChanged()
      _dirty = True
      Repaint()
    End Sub

    Private Function BorderW() As Integer
      Select Case _border
        Case Util.BaseControls.BorderStyleEnum.None : Return 0
        Case Util.BaseControls.BorderStyleEnum.Fixed3D : Return 2
        Case Else : Return 1
      End Select
    End Function

    Friend Function ColW(c As Integer) As Integer
      Dim w = _cols.List(c).WidthDisplay
      If _lay IsNot Nothing AndAlso c = _lay.LastCol Then w += _lay.ExtraW
      Return w
    End Function

    Protected Overrides Sub OnResize(e As EventArgs)
      _dirty = True
      MyBase.OnResize(e)
    End Sub
    Protected Overrides Sub OnFontChanged(e As EventArgs)
      LayoutChanged()
      MyBase.OnFontChanged(e)
    End Sub

    Private Sub EnsureLayout()
      If Not _dirty AndAlso _lay IsNot Nothing Then Return
      _dirty = False
      Dim L As New Lay With {.LastCol = -1}
      Dim frozenEnd = _rows.Fixed + _rows.Frozen
      For Each r In _rows.List
        If Not r.Visible Then Continue For
        If r.Idx < frozenEnd Then L.FR.Add(r.Idx) : L.FixH += r.HeightDisplay Else L.SR.Add(r.Idx)
      Next
      For Each c In _cols.List
        If Not c.Visible Then Continue For
        If c.Idx < _cols.Fixed Then L.FC.Add(c.Idx) : L.FixW += c.WidthDisplay Else L.SC.Add(c.Idx) : L.ScW += c.WidthDisplay
      Next
      Dim bw = BorderW()
      Dim inner As New Rectangle(bw, bw, Math.Max(0, ClientSize.Width - 2 * bw), Math.Max(0, ClientSize.Height - 2 * bw))
      Dim vw = SystemInformation.VerticalScrollBarWidth, hh = SystemInformation.HorizontalScrollBarHeight
      Dim needV, needH As Boolean
      Dim wantV = _scrollBars = ScrollBars.Vertical OrElse _scrollBars = ScrollBars.Both
      Dim wantH = _scrollBars = ScrollBars.Horizontal OrElse _scrollBars = ScrollBars.Both
      For pass = 0 To 2
        L.Area = New Rectangle(inner.X, inner.Y, Math.Max(0, inner.Width - If(needV, vw, 0)), Math.Max(0, inner.Height - If(needH, hh, 0)))
        Dim availH = L.Area.Height - L.FixH, acc = 0, p = L.SR.Count
        While p > 0
          Dim h = _rows.List(L.SR(p - 1)).HeightDisplay
          If acc + h > availH Then Exit While
          acc += h : p -= 1
        End While
        L.MaxTop = p
        L.MaxX = Math.Max(0, L.ScW - (L.Area.Width - L.FixW))
        needV = wantV AndAlso L.MaxTop > 0
        needH = wantH AndAlso L.MaxX > 0
      Next
      If Not wantH Then L.MaxX = 0
      If _extendLastCol AndAlso L.FixW + L.ScW < L.Area.Width Then
        L.LastCol = If(L.SC.Count > 0, L.SC(L.SC.Count - 1), If(L.FC.Count > 0, L.FC(L.FC.Count - 1), -1))
        L.ExtraW = L.Area.Width - L.FixW - L.ScW
      End If
      _lay = L
      _topPos = Math.Max(0, Math.Min(_topPos, L.MaxTop))
      _scrollX = Math.Max(0, Math.Min(_scrollX, L.MaxX))
      _syncing = True
      Try
        _vs.Visible = needV
        If needV Then
          _vs.Bounds = New Rectangle(inner.Right - vw, inner.Top, vw, inner.Height - If(needH, hh, 0))
          _vs.Minimum = 0 : _vs.Maximum = Math.Max(0, L.SR.Count - 1)
          _vs.LargeChange = Math.Max(1, L.SR.Count - L.MaxTop) : _vs.SmallChange = 1
          _vs.Value = _topPos
        End If
        _hs.Visible = needH
        If needH Then
          _hs.Bounds = New Rectangle(inner.Left, inner.Bottom - hh, inner.Width - If(needV, vw, 0), hh)
          _hs.Minimum = 0 : _hs.Maximum = Math.Max(0, L.ScW - 1)
          _hs.LargeChange = Math.Max(1, L.Area.Width - L.FixW) : _hs.SmallChange = 20
          _hs.Value = _scrollX
        End If
      Finally
        _syncing = False
      End Try
    End Sub

    Private Sub SetTop(p As Integer)
      EnsureLayout()
      p = Math.Max(0, Math.Min(p, _lay.MaxTop))
      If p = _topPos Then Return
      _topPos = p
      _syncing = True
      If _vs.Visible AndAlso p <= _vs.Maximum Then _vs.Value = p
      _syncing = False
      Repaint()
    End Sub

    Private Sub ShowRow(r As Integer)
      EnsureLayout()
      Dim p = _lay.SR.IndexOf(r)
      If p < 0 Then Return
      If p < _topPos Then SetTop(p) : Return
      Dim availH = _lay.Area.Height - _lay.FixH, acc = 0, q = p
      While q >= 0
        Dim h = _rows.List(_lay.SR(q)).HeightDisplay
        If acc + h > availH AndAlso q < p Then Exit While
        acc += h : q -= 1
      End While
      If q + 1 > _topPos Then SetTop(q + 1)
    End Sub

    Private Sub ShowCol(c As Integer)
      EnsureLayout()
      Dim x = 0
      For Each k In _lay.SC
        If k = c Then
          Dim avail = _lay.Area.Width - _lay.FixW, w = ColW(c)
          If x < _scrollX Then
            _scrollX = x
          ElseIf x + w > _scrollX + avail Then
            _scrollX = Math.Min(x, x + w - avail)
          End If
          _scrollX = Math.Max(0, Math.Min(_scrollX, _lay.MaxX))
          _syncing = True
          If _hs.Visible AndAlso _scrollX <= _hs.Maximum Then _hs.Value = _scrollX
          _syncing = False
          Repaint()
          Return
        End If
        x += ColW(k)
      Next
    End Sub

    ' rows/cols on screen as {index, position, size}
    Private Function DispRows() As List(Of Integer())
      Dim res As New List(Of Integer()), y = _lay.Area.Top
      For Each r In _lay.FR
        Dim h = _rows.List(r).HeightDisplay
        res.Add({r, y, h}) : y += h
      Next
      For p = _topPos To _lay.SR.Count - 1
        If y >= _lay.Area.Bottom Then Exit For
        Dim h = _rows.List(_lay.SR(p)).HeightDisplay
        res.Add({_lay.SR(p), y, h}) : y += h
      Next
      Return res
    End Function
    Private Function DispCols() As List(Of Integer())
      Dim res As New List(Of Integer()), x = _lay.Area.Left
      For Each c In _lay.FC
        Dim w = ColW(c)
        res.Add({c, x, w}) : x += w
      Next
      x -= _scrollX
      For Each c In _lay.SC
        If x >= _lay.Area.Right Then Exit For
        Dim w = ColW(c)
        If x + w > _lay.Area.Left + _lay.FixW Then res.Add({c, x, w})
        x += w
      Next
      Return res
    End Function

    Private Sub HitTest(pt As Point, ByRef r As Integer, ByRef c As Integer)
      EnsureLayout()
      r = -1 : c = -1
      If Not _lay.Area.Contains(pt) Then Return
      For Each a In DispRows()
        If pt.Y >= a(1) AndAlso pt.Y < a(1) + a(2) Then r = a(0) : Exit For
      Next
      Dim fixRight = _lay.Area.Left + _lay.FixW
      For Each a In DispCols()
        If a(0) >= _cols.Fixed AndAlso pt.X < fixRight Then Continue For
        If pt.X >= a(1) AndAlso pt.X < a(1) + a(2) Then c = a(0) : Exit For
      Next
      If r < 0 OrElse c < 0 Then r = -1 : c = -1
    End Sub

    ' column whose right border (in the fixed rows) is under pt, or -1
    Private Function ResizeHit(pt As Point) As Integer
      If AllowResizing = AllowResizingEnum.None OrElse _rows.Fixed = 0 Then Return -1
      EnsureLayout()
      If pt.Y < _lay.Area.Top OrElse pt.Y >= _lay.Area.Top + _lay.FixH Then Return -1
      Dim best = -1
      For Each a In DispCols()
        If Math.Abs(pt.X - (a(1) + a(2))) <= 3 AndAlso _cols.List(a(0)).AllowResizing Then best = a(0)
      Next
      Return best
    End Function

    ' ---------------- painting ----------------
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
      EnsureLayout()
      Dim g = e.Graphics
      g.Clear(SystemColors.Control)
      Dim rows = DispRows(), cols = DispCols()
      Dim A = _lay.Area
      Dim fixBottom = A.Top + _lay.FixH, fixRight = A.Left + _lay.FixW
      Dim clips = {New Rectangle(fixRight, fixBottom, A.Right - fixRight, A.Bottom - fixBottom),
                   New Rectangle(A.Left, fixBottom, _lay.FixW, A.Bottom - fixBottom),
                   New Rectangle(fixRight, A.Top, A.Right - fixRight, _lay.FixH),
                   New Rectangle(A.Left, A.Top, _lay.FixW, _lay.FixH)}
      Dim frozenEnd = _rows.Fixed + _rows.Frozen
      Dim frc = Rectangle.Empty
      For k = 0 To 3
        Dim clip = Rectangle.Intersect(clips(k), e.ClipRectangle)
        If clip.Width <= 0 OrElse clip.Height <= 0 Then Continue For
        g.SetClip(clip)
        For Each ra In rows
          Dim topPart = ra(0) < frozenEnd
          If topPart <> (k >= 2) Then Continue For
          For Each ca In cols
            Dim leftPart = ca(0) < _cols.Fixed
            If leftPart <> (k = 1 OrElse k = 3) Then Continue For
            Dim rc As New Rectangle(ca(1), ra(1), ca(2), ra(2))
            PaintCell(g, ra(0), ca(0), rc, False)
            If ra(0) = _row AndAlso ca(0) = _col Then frc = Rectangle.Intersect(rc, clips(k))
          Next
        Next
      Next
      g.ResetClip()
      If Focused AndAlso frc.Width > 2 AndAlso frc.Height > 2 Then
        ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(frc, -1, -1))
      End If
      If _vs.Visible AndAlso _hs.Visible Then
        g.FillRectangle(SystemBrushes.Control, New Rectangle(_vs.Left, _hs.Top, _vs.Width, _hs.Height))
      End If
      Select Case BorderW()
        Case 1 : ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        Case 2 : ControlPaint.DrawBorder3D(g, ClientRectangle, Border3DStyle.Sunken)
      End Select
      MyBase.OnPaint(e)
    End Sub

    ''' <summary>Paints one cell (screen or print), raising OwnerDrawCell in OwnerDraw mode.</summary>
    Friend Sub PaintCell(g As Graphics, r As Integer, c As Integer, rc As Rectangle, forPrint As Boolean)
      Dim st = Resolve(r, c, forPrint)
      Dim text = CellText(r, c)
      If _drawMode = DrawModeEnum.OwnerDraw AndAlso Not forPrint Then
        Dim a As New OwnerDrawCellEventArgs(Me, g, r, c, rc, text, st)
        RaiseEvent OwnerDrawCell(Me, a)
        If a.Handled Then Return
      End If
      DrawParts(g, r, c, rc, st, text, DrawCellFlags.All)
    End Sub

    Friend Sub DrawParts(g As Graphics, r As Integer, c As Integer, rc As Rectangle, st As RStyle, text As String, flags As DrawCellFlags)
      If (flags And DrawCellFlags.Background) <> 0 Then
        Using b As New SolidBrush(st.Back)
          g.FillRectangle(b, rc)
        End Using
      End If
      If (flags And DrawCellFlags.Border) <> 0 AndAlso st.BStyle <> BorderStyleEnum.None Then
        Dim vert = st.BDir <> BorderDirEnum.Horizontal
        If st.BStyle = BorderStyleEnum.Raised Then
          g.DrawLine(SystemPens.ControlLightLight, rc.Left, rc.Top, rc.Right - 1, rc.Top)
          If vert Then g.DrawLine(SystemPens.ControlLightLight, rc.Left, rc.Top, rc.Left, rc.Bottom - 1)
          g.DrawLine(SystemPens.ControlDark, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
          If vert Then g.DrawLine(SystemPens.ControlDark, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
        Else
          Using p As New Pen(If(st.BColor.IsEmpty, Color.FromArgb(208, 212, 218), st.BColor))
            g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            If vert Then g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
          End Using
        End If
      End If
      If (flags And DrawCellFlags.Content) = 0 Then Return
      Dim inner = Rectangle.Inflate(rc, -2, -1)
      inner.Width -= 1
      If inner.Width <= 0 OrElse inner.Height <= 0 Then Return
      Dim img = If(r >= 0 AndAlso r < _rows.Count, _rows.List(r).GetImage(c), Nothing)
      If img IsNot Nothing Then
        Dim ir As Rectangle
        If c >= 0 AndAlso c < _cols.Count AndAlso _cols.List(c).ImageAlign = ImageAlignEnum.Scale Then
          Dim f = Math.Min(inner.Width / img.Width, inner.Height / img.Height)
          Dim w = CInt(img.Width * f), h = CInt(img.Height * f)
          ir = New Rectangle(inner.X + (inner.Width - w) \ 2, inner.Y + (inner.Height - h) \ 2, w, h)
        Else
          ir = New Rectangle(inner.X + (inner.Width - img.Width) \ 2, inner.Y + (inner.Height - img.Height) \ 2, img.Width, img.Height)
        End If
        Dim state = g.Save()
        g.IntersectClip(inner)
        g.DrawImage(img, ir)
        g.Restore(state)
      End If
      If text = "" Then Return
      Using sf As New StringFormat(), b As New SolidBrush(st.Fore)
        Dim al = If(st.Align, If(IsNumber(GetData(r, c)), TextAlignEnum.RightCenter, TextAlignEnum.LeftCenter))
        Select Case al
          Case TextAlignEnum.LeftTop : sf.Alignment = StringAlignment.Near : sf.LineAlignment = StringAlignment.Near
          Case TextAlignEnum.CenterCenter : sf.Alignment = StringAlignment.Center : sf.LineAlignment = StringAlignment.Center
          Case TextAlignEnum.RightCenter : sf.Alignment = StringAlignment.Far : sf.LineAlignment = StringAlignment.Center
          Case Else : sf.Alignment = StringAlignment.Near : sf.LineAlignment = StringAlignment.Center
        End Select
        If Not st.Wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
        ' NoClip: libgdiplus cuts the dots of Ä/Ö/Ü off above the layout rectangle; the clip below keeps the text in its cell
        sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoClip
        sf.Trimming = StringTrimming.None
        If sf.LineAlignment <> StringAlignment.Near AndAlso (st.Wrap OrElse text.IndexOf(ControlChars.Lf) >= 0) AndAlso
           g.MeasureString(text, st.Font, inner.Width, sf).Height > inner.Height Then sf.LineAlignment = StringAlignment.Near
        Dim state = g.Save()
        g.IntersectClip(New Rectangle(inner.X, rc.Top - rc.Height \ 2, inner.Width, inner.Bottom - rc.Top + rc.Height \ 2))
        g.DrawString(text, st.Font, b, New RectangleF(inner.X, inner.Y, inner.Width, inner.Height), sf)
        g.Restore(state)
      End Using
    End Sub

    ' ---------------- input ----------------
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
      If CanFocus AndAlso Not Focused Then Focus()
      _downHeaderCol = -1
      If e.Button = MouseButtons.Left Then
        Dim rc = ResizeHit(e.Location)
        If rc >= 0 Then
          _resizeCol = rc : _resizeX0 = e.X : _resizeW0 = _cols.List(rc).WidthDisplay
          Capture = True
        Else
          Dim r, c As Integer
          HitTest(e.Location, r, c)
          If r >= _rows.Fixed AndAlso r >= 0 Then
            ClickRow(r, c, ModifierKeys)
            _dragSel = True
          ElseIf r >= 0 AndAlso c >= _cols.Fixed Then
            _downHeaderCol = c
          End If
        End If
      End If
      MyBase.OnMouseDown(e)
    End Sub

    Private Sub ClickRow(r As Integer, c As Integer, mods As Keys)
      Dim old = _row
      Dim ctrl = (mods And Keys.Control) <> 0
      Dim shift = (mods And Keys.Shift) <> 0
      If shift AndAlso _anchor >= _rows.Fixed Then
        SelectRange(_anchor, r, ctrl)
      ElseIf ctrl Then
        _rows.List(r).SetSel(Not _rows.List(r).Selected)
        _anchor = r
      Else
        ClearSel()
        _rows.List(r).SetSel(True)
        _anchor = r
      End If
      _row = r : _rowSel = r
      If c >= _cols.Fixed Then _col = c : ShowCol(c)
      ShowRow(r)
      Notify(old)
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
      Dim r, c As Integer
      HitTest(e.Location, r, c)
      _mouseRow = r : _mouseCol = c
      If _resizeCol >= 0 Then
        _cols.List(_resizeCol).Width = Math.Max(1, _resizeW0 + e.X - _resizeX0)
      ElseIf _dragSel AndAlso e.Button = MouseButtons.Left AndAlso r >= _rows.Fixed AndAlso r <> _row Then
        Dim old = _row
        SelectRange(_anchor, r, False)
        _row = r : _rowSel = r
        ShowRow(r)
        Notify(old)
      ElseIf e.Button = MouseButtons.None Then
        Cursor = If(ResizeHit(e.Location) >= 0, Cursors.VSplit, Cursors.Default)
      End If
      MyBase.OnMouseMove(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
      _dragSel = False
      If _resizeCol >= 0 Then
        Dim c = _resizeCol
        _resizeCol = -1 : Capture = False
        RaiseEvent AfterResizeColumn(Me, New RowColEventArgs(c))
      ElseIf _downHeaderCol >= 0 AndAlso e.Button = MouseButtons.Left AndAlso AllowSorting <> AllowSortingEnum.None Then
        Dim r, c As Integer
        HitTest(e.Location, r, c)
        If c = _downHeaderCol AndAlso r >= 0 AndAlso r < _rows.Fixed Then
          _sortDesc = (c = _sortCol) AndAlso Not _sortDesc
          _sortCol = c
          Dim fl = If(_sortDesc, SortFlags.Descending, SortFlags.Ascending)
          Sort(fl, c)
          RaiseEvent AfterSort(Me, New SortColEventArgs(c))
        End If
      End If
      _downHeaderCol = -1
      MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
      If _resizeCol < 0 Then _mouseRow = -1 : _mouseCol = -1
      MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
      EnsureLayout()
      Dim lines = Math.Max(1, SystemInformation.MouseWheelScrollLines)
      SetTop(_topPos - Math.Sign(e.Delta) * lines * Math.Max(1, Math.Abs(e.Delta) \ 120))
      MyBase.OnMouseWheel(e)
    End Sub

    Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
      Select Case keyData And Keys.KeyCode
        Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
          Return True
      End Select
      Return MyBase.IsInputKey(keyData)
    End Function

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
      MyBase.OnKeyDown(e)
      If e.Handled Then Return
      EnsureLayout()
      Dim nav As New List(Of Integer)
      For Each r In _rows.List
        If r.Visible AndAlso r.Idx >= _rows.Fixed Then nav.Add(r.Idx)
      Next
      Dim p = nav.IndexOf(_row)
      Dim page = Math.Max(1, _lay.SR.Count - _lay.MaxTop - 1)
      Dim target = -2
      Select Case e.KeyCode
        Case Keys.Up : target = If(p > 0, p - 1, 0)
        Case Keys.Down : target = If(p < 0, 0, p + 1)
        Case Keys.PageUp : target = If(p < 0, 0, p - page)
        Case Keys.PageDown : target = If(p < 0, 0, p + page)
        Case Keys.Home : target = 0
        Case Keys.End : target = nav.Count - 1
        Case Keys.Left, Keys.Right
          Dim vc As New List(Of Integer)
          For Each c In _cols.List
            If c.Visible AndAlso c.Idx >= _cols.Fixed Then vc.Add(c.Idx)
          Next
          Dim q = vc.IndexOf(_col) + If(e.KeyCode = Keys.Left, -1, 1)
          If vc.Count > 0 Then
            ' A column move changes only _col and raises no RowColChange, whereas the real grid
            ' raises that event whenever the cursor cell changes, including a change of column.
            _col = vc(Math.Max(0, Math.Min(q, vc.Count - 1)))
            ShowCol(_col) : Repaint()
          End If
          e.Handled = True
          Return
        Case Else : Return
      End Select
      e.Handled = True
      If nav.Count = 0 Then Return
      Dim r0 = nav(Math.Max(0, Math.Min(target, nav.Count - 1)))
      Dim old = _row
      If e.Shift AndAlso _anchor >= _rows.Fixed Then
        SelectRange(_anchor, r0, False)
      Else
        ClearSel()
        _rows.List(r0).SetSel(True)
        _anchor = r0
      End If
      _row = r0 : _rowSel = r0
      ShowRow(r0)
      Notify(old)
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
      Repaint()
      MyBase.OnGotFocus(e)
    End Sub
    Protected Overrides Sub OnLostFocus(e As EventArgs)
      Repaint()
      MyBase.OnLostFocus(e)
    End Sub
  End Class

  ' ================= Excel export =================
  Friend NotInheritable Class ExcelWriter
    Private Sub New()
    End Sub

    ''' <summary>.xlsx (OpenXml flag or .xlsx name): minimal OOXML package; otherwise SpreadsheetML 2003 XML, which Excel and LibreOffice open as .xls.</summary>
    Public Shared Sub Save(grid As C1FlexGrid, fileName As String, sheetName As String, flags As FileFlags)
      Dim rs As New List(Of Integer), cs As New List(Of Integer)
      grid.ExportRange(flags, rs, cs)
      sheetName = CleanSheet(sheetName)
      If (flags And FileFlags.OpenXml) <> 0 OrElse fileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
        SaveXlsx(grid, fileName, sheetName, rs, cs)
      Else
        SaveXml2003(grid, fileName, sheetName, rs, cs)
      End If
    End Sub

    Private Shared Function CleanSheet(s As String) As String
      If String.IsNullOrEmpty(s) Then s = "Sheet1"
      For Each ch In "[]:*?/\"
        s = s.Replace(ch, "_"c)
      Next
      Return If(s.Length > 31, s.Substring(0, 31), s)
    End Function

    Private Shared Function Esc(s As String) As String
      Dim sb As New StringBuilder(s.Length)
      For Each ch In s
        Select Case ch
          Case "&"c : sb.Append("&amp;")
          Case "<"c : sb.Append("&lt;")
          Case ">"c : sb.Append("&gt;")
          Case """"c : sb.Append("&quot;")
          Case ControlChars.Cr : sb.Append("&#13;")
          Case ControlChars.Lf : sb.Append("&#10;")
          Case ControlChars.Tab : sb.Append(ch)
          Case Else
            If AscW(ch) >= 32 Then sb.Append(ch)
        End Select
      Next
      Return sb.ToString()
    End Function

    ' kind: 0 text, 1 number, 2 date, 3 number #,##0.00
    Private Shared Function CellValue(grid As C1FlexGrid, r As Integer, c As Integer, ByRef kind As Integer) As String
      Dim v = grid.GetData(r, c)
      kind = 0
      If r >= grid.Rows.Fixed Then
        If C1FlexGrid.IsNumber(v) Then
          kind = If(grid.Cols(c).Format.Contains(".00"), 3, 1) ' 3: number shown with two decimals
          Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End If
        If TypeOf v Is Date Then kind = 2 : Return CDate(v).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
      End If
      Return grid.CellText(r, c)
    End Function

    Private Shared Sub SaveXml2003(grid As C1FlexGrid, fileName As String, sheet As String, rs As List(Of Integer), cs As List(Of Integer))
      Dim sb As New StringBuilder()
      sb.AppendLine("<?xml version=""1.0"" encoding=""utf-8""?>")
      sb.AppendLine("<?mso-application progid=""Excel.Sheet""?>")
      sb.AppendLine("<Workbook xmlns=""urn:schemas-microsoft-com:office:spreadsheet"" xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet"">")
      sb.AppendLine("<Styles><Style ss:ID=""h""><Font ss:Bold=""1""/></Style><Style ss:ID=""d""><NumberFormat ss:Format=""Short Date""/></Style><Style ss:ID=""n""><NumberFormat ss:Format=""#,##0.00""/></Style>" &
                    "<Style ss:ID=""w""><Alignment ss:Vertical=""Top"" ss:WrapText=""1""/></Style></Styles>")
      sb.AppendFormat("<Worksheet ss:Name=""{0}""><Table>", Esc(sheet)).AppendLine()
      For Each c In cs
        sb.AppendFormat(CultureInfo.InvariantCulture, "<Column ss:Width=""{0}""{1}/>", grid.Cols(c).WidthDisplay * 0.75,
                        If(grid.Cols(c).Visible, "", " ss:Hidden=""1""")).AppendLine()
      Next
      For Each r In rs
        sb.Append(If(grid.Rows(r).Visible, "<Row>", "<Row ss:Hidden=""1"">"))
        For Each c In cs
          Dim kind As Integer
          Dim v = CellValue(grid, r, c, kind)
          Dim st = If(r < grid.Rows.Fixed, " ss:StyleID=""h""", If(kind = 2, " ss:StyleID=""d""", If(kind = 3, " ss:StyleID=""n""", If(v.Contains(vbLf), " ss:StyleID=""w""", ""))))
          sb.AppendFormat("<Cell{0}><Data ss:Type=""{1}"">{2}</Data></Cell>", st, If(kind = 1 OrElse kind = 3, "Number", If(kind = 2, "DateTime", "String")), Esc(v))
        Next
        sb.AppendLine("</Row>")
      Next
      sb.AppendLine("</Table></Worksheet></Workbook>")
      File.WriteAllText(fileName, sb.ToString(), New UTF8Encoding(False))
    End Sub

    Private Shared Function ColName(i As Integer) As String
      Dim s = ""
      i += 1
      While i > 0
        Dim m = (i - 1) Mod 26
        s = ChrW(65 + m) & s
        i = (i - 1) \ 26
      End While
      Return s
    End Function

    Private Shared Sub SaveXlsx(grid As C1FlexGrid, fileName As String, sheet As String, rs As List(Of Integer), cs As List(Of Integer))
      Dim ws As New StringBuilder()
      ws.Append("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>")
      ws.Append("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><cols>")
      For k = 0 To cs.Count - 1
        ws.AppendFormat(CultureInfo.InvariantCulture, "<col min=""{0}"" max=""{0}"" width=""{1:0.##}"" customWidth=""1""{2}/>", k + 1,
                        Math.Max(1, grid.Cols(cs(k)).WidthDisplay / 7.0), If(grid.Cols(cs(k)).Visible, "", " hidden=""1"""))
      Next
      ws.Append("</cols><sheetData>")
      For i = 0 To rs.Count - 1
        Dim r = rs(i)
        ws.AppendFormat("<row r=""{0}""{1}>", i + 1, If(grid.Rows(r).Visible, "", " hidden=""1"""))
        For k = 0 To cs.Count - 1
          Dim kind As Integer
          Dim v = CellValue(grid, r, cs(k), kind)
          Dim ref = ColName(k) & (i + 1).ToString()
          Select Case kind
            Case 1, 3 : ws.AppendFormat("<c r=""{0}""{1}><v>{2}</v></c>", ref, If(kind = 3, " s=""4""", ""), v)
            Case 2
              ws.AppendFormat(CultureInfo.InvariantCulture, "<c r=""{0}"" s=""2""><v>{1}</v></c>", ref, CDate(grid.GetData(r, cs(k))).ToOADate())
            Case Else
              If v = "" Then Continue For
              ws.AppendFormat("<c r=""{0}"" t=""inlineStr""{1}><is><t xml:space=""preserve"">{2}</t></is></c>", ref,
                              If(r < grid.Rows.Fixed, " s=""1""", If(v.Contains(vbLf), " s=""3""", "")), Esc(v))
          End Select
        Next
        ws.Append("</row>")
      Next
      ws.Append("</sheetData></worksheet>")
      Dim parts As New Dictionary(Of String, String) From {
        {"[Content_Types].xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types"">" &
          "<Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/>" &
          "<Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/>" &
          "<Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/>" &
          "<Override PartName=""/xl/styles.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.styles+xml""/></Types>"},
        {"_rels/.rels", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
          "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
        {"xl/workbook.xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" " &
          "xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""" & Esc(sheet) & """ sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
        {"xl/_rels/workbook.xml.rels", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
          "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/>" &
          "<Relationship Id=""rId2"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/styles"" Target=""styles.xml""/></Relationships>"},
        {"xl/styles.xml", "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><styleSheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"">" &
          "<fonts count=""2""><font><sz val=""11""/><name val=""Calibri""/></font><font><b/><sz val=""11""/><name val=""Calibri""/></font></fonts>" &
          "<fills count=""2""><fill><patternFill patternType=""none""/></fill><fill><patternFill patternType=""gray125""/></fill></fills>" &
          "<borders count=""1""><border><left/><right/><top/><bottom/><diagonal/></border></borders>" &
          "<cellStyleXfs count=""1""><xf numFmtId=""0"" fontId=""0"" fillId=""0"" borderId=""0""/></cellStyleXfs>" &
          "<cellXfs count=""5""><xf numFmtId=""0"" fontId=""0"" fillId=""0"" borderId=""0"" xfId=""0""/>" &
          "<xf numFmtId=""0"" fontId=""1"" fillId=""0"" borderId=""0"" xfId=""0"" applyFont=""1""/>" &
          "<xf numFmtId=""14"" fontId=""0"" fillId=""0"" borderId=""0"" xfId=""0"" applyNumberFormat=""1""/>" &
          "<xf numFmtId=""0"" fontId=""0"" fillId=""0"" borderId=""0"" xfId=""0"" applyAlignment=""1""><alignment wrapText=""1"" vertical=""top""/></xf>" &
          "<xf numFmtId=""4"" fontId=""0"" fillId=""0"" borderId=""0"" xfId=""0"" applyNumberFormat=""1""/></cellXfs>" &
          "</styleSheet>"},
        {"xl/worksheets/sheet1.xml", ws.ToString()}}
      If File.Exists(fileName) Then File.Delete(fileName)
      Using zip = System.IO.Compression.ZipFile.Open(fileName, System.IO.Compression.ZipArchiveMode.Create)
        For Each kv In parts
          Using w As New StreamWriter(zip.CreateEntry(kv.Key).Open(), New UTF8Encoding(False))
            w.Write(kv.Value)
          End Using
        Next
      End Using
    End Sub
  End Class

  Public Delegate Sub OwnerDrawCellEventHandler(sender As Object, e As OwnerDrawCellEventArgs)
  Public Delegate Sub RowColEventHandler(sender As Object, e As RowColEventArgs)
  Public Delegate Sub SortColEventHandler(sender As Object, e As SortColEventArgs)

  Public Class RowColEventArgs
    Inherits EventArgs
    Public Sub New(col As Integer)
      Me.Col = col
    End Sub
    Public ReadOnly Property Col As Integer
  End Class

  Public Class SortColEventArgs
    Inherits EventArgs
    Public Sub New(col As Integer)
      Me.Col = col
    End Sub
    Public ReadOnly Property Col As Integer
  End Class

  Public Class OwnerDrawCellEventArgs
    Inherits EventArgs
    Private ReadOnly _grid As C1FlexGrid
    Private ReadOnly _st As C1FlexGrid.RStyle
    ''' <summary>
    ''' Text is read-only here, so an OwnerDrawCell handler cannot replace the displayed text as it
    ''' can through the real grid's settable Text. DrawCell always paints the text captured at this
    ''' point, with the style resolved before the event.
    ''' </summary>
    Friend Sub New(grid As C1FlexGrid, g As Graphics, r As Integer, c As Integer, bounds As Rectangle, text As String, st As C1FlexGrid.RStyle)
      _grid = grid : _st = st
      Me.Graphics = g : Me.Row = r : Me.Col = c : Me.Bounds = bounds : Me.Text = If(text, "")
    End Sub
    Public ReadOnly Property Row As Integer
    Public ReadOnly Property Col As Integer
    ''' <summary>The displayed text of the cell; never Nothing.</summary>
    Public ReadOnly Property Text As String
    Public ReadOnly Property Graphics As Graphics
    Public ReadOnly Property Bounds As Rectangle
    Public Property Handled As Boolean
    ''' <summary>Paints the given parts of the cell with its resolved style.</summary>
    Public Sub DrawCell(flags As DrawCellFlags)
      _grid?.DrawParts(Graphics, Row, Col, Bounds, _st, Text, flags)
    End Sub
  End Class

  Public Structure CellRange
    Public r1 As Integer
    Public c1 As Integer
    Public r2 As Integer
    Public c2 As Integer
    Friend Grid As C1FlexGrid
    ''' <summary>Get-or-create: one style shared by all cells of the range.</summary>
    Public ReadOnly Property StyleNew As CellStyle
      Get
        If Grid Is Nothing Then Return New CellStyle(Nothing)
        Return Grid.RangeStyle(Me)
      End Get
    End Property
  End Structure

  Public Class RowCollection
    Implements IEnumerable(Of Row)
    Friend ReadOnly List As New List(Of Row)
    Private ReadOnly _grid As C1FlexGrid
    Private _fixed, _frozen As Integer
    Private _defSize As Integer = 17
    Friend Sub New(grid As C1FlexGrid)
      _grid = grid
    End Sub
    ''' <summary>Number of rows including the fixed ones; setting it adds or removes rows at the end.</summary>
    Public Property Count As Integer
      Get
        Return List.Count
      End Get
      Set(value As Integer)
        If _grid IsNot Nothing Then _grid.SetRowCount(value)
      End Set
    End Property
    Public Property Fixed As Integer
      Get
        Return _fixed
      End Get
      Set(value As Integer)
        If _grid Is Nothing Then Return
        _fixed = Math.Max(0, value)
        If List.Count < _fixed Then _grid.SetRowCount(_fixed)
        _grid.LayoutChanged()
      End Set
    End Property
    Public Property Frozen As Integer
      Get
        Return _frozen
      End Get
      Set(value As Integer)
        _frozen = Math.Max(0, value)
        If _grid IsNot Nothing Then _grid.LayoutChanged()
      End Set
    End Property
    Public Property DefaultSize As Integer
      Get
        Return _defSize
      End Get
      Set(value As Integer)
        _defSize = Math.Max(1, value)
        If _grid IsNot Nothing Then _grid.LayoutChanged()
      End Set
    End Property
    Default Public ReadOnly Property Item(index As Integer) As Row
      Get
        Return List(index)
      End Get
    End Property
    ''' <summary>The selected rows (a snapshot).</summary>
    Public ReadOnly Property Selected As RowCollection
      Get
        Dim rc As New RowCollection(Nothing)
        For Each r In List
          If r.Selected Then rc.List.Add(r)
        Next
        Return rc
      End Get
    End Property
    Public Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
      Return New List(Of Row)(List).GetEnumerator()
    End Function
    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
      Return GetEnumerator()
    End Function
  End Class

  Public Class ColumnCollection
    Friend ReadOnly List As New List(Of Column)
    Private ReadOnly _grid As C1FlexGrid
    Private _fixed As Integer
    Friend Sub New(grid As C1FlexGrid)
      _grid = grid
    End Sub
    ''' <summary>Number of columns including the fixed ones; setting it adds or removes columns at the end.</summary>
    Public Property Count As Integer
      Get
        Return List.Count
      End Get
      Set(value As Integer)
        value = Math.Max(0, value)
        While List.Count < value
          List.Add(New Column(_grid, List.Count))
        End While
        If List.Count > value Then
          List.RemoveRange(value, List.Count - value)
          If _grid IsNot Nothing Then
            For Each r In _grid.Rows.List
              r.Truncate(value)
            Next
          End If
          If _fixed > value Then _fixed = value
        End If
        _grid?.LayoutChanged()
      End Set
    End Property
    Public Property Fixed As Integer
      Get
        Return _fixed
      End Get
      Set(value As Integer)
        _fixed = Math.Max(0, value)
        If List.Count < _fixed Then Count = _fixed
        _grid?.LayoutChanged()
      End Set
    End Property
    Default Public ReadOnly Property Item(index As Integer) As Column
      Get
        Return List(index)
      End Get
    End Property
  End Class

  Public Class Row
    Private ReadOnly _grid As C1FlexGrid
    Friend Idx As Integer
    Private _data() As Object, _styles() As CellStyle, _images() As Image
    Private _visible As Boolean = True, _selected As Boolean, _height As Integer = -1
    Private _style As CellStyle
    Friend AlignV As TextAlignEnum?
    Friend Sub New(grid As C1FlexGrid, index As Integer)
      _grid = grid : Idx = index
    End Sub

    Private Shared Function GetAt(Of T As Class)(arr() As T, i As Integer) As T
      If arr Is Nothing OrElse i < 0 OrElse i >= arr.Length Then Return Nothing
      Return arr(i)
    End Function
    Private Shared Sub PutAt(Of T As Class)(ByRef arr() As T, i As Integer, v As T)
      If arr Is Nothing OrElse i >= arr.Length Then
        If v Is Nothing Then Return
        ReDim Preserve arr(i)
      End If
      arr(i) = v
    End Sub
    Friend Function GetCell(c As Integer) As Object
      Return GetAt(_data, c)
    End Function
    Friend Sub SetCell(c As Integer, v As Object)
      PutAt(_data, c, v)
    End Sub
    Friend Function GetStyle(c As Integer) As CellStyle
      Return GetAt(_styles, c)
    End Function
    Friend Sub SetStyle(c As Integer, v As CellStyle)
      PutAt(_styles, c, v)
    End Sub
    Friend Function GetImage(c As Integer) As Image
      Return GetAt(_images, c)
    End Function
    Friend Sub SetImage(c As Integer, v As Image)
      PutAt(_images, c, v)
    End Sub
    Friend Sub Truncate(n As Integer)
      If _data IsNot Nothing AndAlso _data.Length > n Then ReDim Preserve _data(n - 1)
      If _styles IsNot Nothing AndAlso _styles.Length > n Then ReDim Preserve _styles(n - 1)
      If _images IsNot Nothing AndAlso _images.Length > n Then ReDim Preserve _images(n - 1)
    End Sub
    Friend Sub ClearCells()
      _data = Nothing : _images = Nothing : _styles = Nothing
    End Sub
    Friend Sub SetSel(v As Boolean)
      _selected = v
    End Sub

    Public ReadOnly Property Index As Integer
      Get
        Return Idx
      End Get
    End Property
    Public Property Visible As Boolean
      Get
        Return _visible
      End Get
      Set(value As Boolean)
        If _visible = value Then Return
        _visible = value : _grid?.LayoutChanged()
      End Set
    End Property
    Public Property Selected As Boolean
      Get
        Return _selected
      End Get
      Set(value As Boolean)
        If _selected = value Then Return
        _selected = value : _grid?.Repaint()
      End Set
    End Property
    ''' <summary>Height in pixels; -1 = Rows.DefaultSize.</summary>
    Public Property Height As Integer
      Get
        Return _height
      End Get
      Set(value As Integer)
        _height = If(value < 0, -1, value) : _grid?.LayoutChanged()
      End Set
    End Property
    Public Property HeightDisplay As Integer
      Get
        Return If(_height >= 0, _height, If(_grid Is Nothing, 17, _grid.Rows.DefaultSize))
      End Get
      Set(value As Integer)
        Height = value
      End Set
    End Property
    Public Property Style As CellStyle
      Get
        Return _style
      End Get
      Set(value As CellStyle)
        _style = value : _grid?.Repaint()
      End Set
    End Property
    Public Property TextAlign As TextAlignEnum
      Get
        Return AlignV.GetValueOrDefault(TextAlignEnum.LeftCenter)
      End Get
      Set(value As TextAlignEnum)
        AlignV = value : _grid?.Repaint()
      End Set
    End Property
  End Class

  Public Class Column
    Private ReadOnly _grid As C1FlexGrid
    Friend Idx As Integer
    Private _caption As String = ""
    Private _visible As Boolean = True
    Private _width As Integer = -1
    Private _dataType As Type
    Private _format As String = ""
    Friend AlignV, AlignFixedV As TextAlignEnum?
    Friend StyleV As CellStyle
    Friend Sub New(grid As C1FlexGrid, index As Integer)
      _grid = grid : Idx = index
    End Sub
    ''' <summary>The text of the column's cell in row 0 (kept apart when there is no fixed row).</summary>
    Public Property Caption As String
      Get
        If _grid IsNot Nothing AndAlso _grid.Rows.Fixed > 0 Then Return Convert.ToString(_grid.GetData(0, Idx))
        Return _caption
      End Get
      Set(value As String)
        If _grid IsNot Nothing AndAlso _grid.Rows.Fixed > 0 Then _grid.SetData(0, Idx, value) Else _caption = value
      End Set
    End Property
    Public Property Visible As Boolean
      Get
        Return _visible
      End Get
      Set(value As Boolean)
        If _visible = value Then Return
        _visible = value : _grid?.LayoutChanged()
      End Set
    End Property
    ''' <summary>Width in pixels (at least 1); -1 = 75.</summary>
    Public Property Width As Integer
      Get
        Return _width
      End Get
      Set(value As Integer)
        _width = If(value < 0, -1, Math.Max(1, value)) : _grid?.LayoutChanged()
      End Set
    End Property
    Public Property WidthDisplay As Integer
      Get
        Return If(_width >= 0, _width, 75)
      End Get
      Set(value As Integer)
        Width = value
      End Set
    End Property
    ''' <summary>Type the cells are converted to by SetData/LoadGrid; setting it converts the existing cells.</summary>
    Public Property DataType As Type
      Get
        Return _dataType
      End Get
      Set(value As Type)
        _dataType = value
        If _grid Is Nothing Then Return
        For r = _grid.Rows.Fixed To _grid.Rows.Count - 1
          Dim row = _grid.Rows.List(r)
          Dim v = row.GetCell(Idx)
          If v IsNot Nothing Then row.SetCell(Idx, C1FlexGrid.Coerce(v, value))
        Next
        _grid?.Repaint()
      End Set
    End Property
    Public Property Format As String
      Get
        Return _format
      End Get
      Set(value As String)
        _format = If(value, "") : _grid?.Repaint()
      End Set
    End Property
    Public Property TextAlign As TextAlignEnum
      Get
        Return AlignV.GetValueOrDefault(TextAlignEnum.LeftCenter)
      End Get
      Set(value As TextAlignEnum)
        AlignV = value : _grid?.Repaint()
      End Set
    End Property
    Public Property TextAlignFixed As TextAlignEnum
      Get
        Return AlignFixedV.GetValueOrDefault(TextAlign)
      End Get
      Set(value As TextAlignEnum)
        AlignFixedV = value : _grid?.Repaint()
      End Set
    End Property
    Public Property ImageAlign As ImageAlignEnum = ImageAlignEnum.CenterCenter
    Public Property Sort As SortFlags
    Public Property AllowResizing As Boolean = True
    ''' <summary>The column's own style if it has one, else Styles.Normal.</summary>
    Public ReadOnly Property StyleDisplay As CellStyle
      Get
        Return If(StyleV, If(_grid Is Nothing, StyleNew, _grid.Styles.Normal))
      End Get
    End Property
    ''' <summary>The column's own style, created on first use.</summary>
    Public ReadOnly Property StyleNew As CellStyle
      Get
        If StyleV Is Nothing Then StyleV = New CellStyle(_grid)
        Return StyleV
      End Get
    End Property
  End Class

  ''' <summary>A style; properties left unset fall through to the next style of the cascade.</summary>
  Public Class CellStyle
    Friend ReadOnly Grid As C1FlexGrid
    Private _font As Font
    Private _fore As Color = Color.Empty, _back As Color = Color.Empty
    Private _wrap As Boolean?
    Private ReadOnly _border As CellBorder
    Friend Sub New(grid As C1FlexGrid)
      Me.Grid = grid : _border = New CellBorder(Me)
    End Sub
    Friend Function Clone() As CellStyle
      Dim s As New CellStyle(Grid)
      s._font = _font : s._fore = _fore : s._back = _back : s._wrap = _wrap
      _border.CopyTo(s._border)
      Return s
    End Function
    Friend Sub Changed()
      If Grid IsNot Nothing Then Grid.Repaint()
    End Sub
    Public Property Font As Font
      Get
        Return _font
      End Get
      Set(value As Font)
        _font = value : Changed()
      End Set
    End Property
    Public Property WordWrap As Boolean
      Get
        Return _wrap.GetValueOrDefault(False)
      End Get
      Set(value As Boolean)
        _wrap = value : Changed()
      End Set
    End Property
    Public Property ForeColor As Color
      Get
        Return _fore
      End Get
      Set(value As Color)
        _fore = value : Changed()
      End Set
    End Property
    ''' <summary>Color.Empty (or a transparent colour) = unset.</summary>
    Public Property BackColor As Color
      Get
        Return _back
      End Get
      Set(value As Color)
        _back = value : Changed()
      End Set
    End Property
    Public ReadOnly Property Border As CellBorder
      Get
        Return _border
      End Get
    End Property
    Friend Sub ApplyTo(rs As C1FlexGrid.RStyle)
      If _font IsNot Nothing Then rs.Font = _font
      If Not _fore.IsEmpty AndAlso _fore.A > 0 Then rs.Fore = _fore
      If Not _back.IsEmpty AndAlso _back.A > 0 Then rs.Back = _back
      If _wrap.HasValue Then rs.Wrap = _wrap.Value
      _border.ApplyTo(rs)
    End Sub
  End Class

  Public Class CellBorder
    Private ReadOnly _owner As CellStyle
    Private _style As BorderStyleEnum, _dir As BorderDirEnum = BorderDirEnum.Both, _color As Color = Color.Empty
    Private _set As Boolean
    Friend Sub New(owner As CellStyle)
      _owner = owner
    End Sub
    Friend Sub CopyTo(b As CellBorder)
      b._style = _style : b._dir = _dir : b._color = _color : b._set = _set
    End Sub
    Friend Sub ApplyTo(rs As C1FlexGrid.RStyle)
      If Not _set Then Return
      rs.BStyle = _style : rs.BDir = _dir
      If Not _color.IsEmpty Then rs.BColor = _color
    End Sub
    ''' <summary>None, Flat (thin line) or Raised; unknown numbers draw as Flat.</summary>
    Public Property Style As BorderStyleEnum
      Get
        Return _style
      End Get
      Set(value As BorderStyleEnum)
        _style = value : _set = True : _owner?.Changed()
      End Set
    End Property
    Public Property Direction As BorderDirEnum
      Get
        Return _dir
      End Get
      Set(value As BorderDirEnum)
        _dir = value : _set = True : _owner?.Changed()
      End Set
    End Property
    Public Property Color As Color
      Get
        Return _color
      End Get
      Set(value As Color)
        _color = value : _set = True : _owner?.Changed()
      End Set
    End Property
  End Class

  Public Class CellStyleCollection
    Private ReadOnly _grid As C1FlexGrid
    Private ReadOnly _map As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)
    Friend Sub New(grid As C1FlexGrid)
      _grid = grid
      Add("Normal").Border.Style = BorderStyleEnum.Flat
      Dim fx = Add("Fixed")
      fx.BackColor = SystemColors.Control : fx.ForeColor = SystemColors.ControlText
      fx.Border.Style = BorderStyleEnum.Flat : fx.Border.Color = Color.FromArgb(160, 160, 160)
      Add("Alternate")
      Dim hl = Add("Highlight")
      hl.BackColor = SystemColors.Highlight : hl.ForeColor = SystemColors.HighlightText
      Add("Focus")
    End Sub
    ''' <summary>The named style, or Nothing.</summary>
    Default Public ReadOnly Property Item(name As String) As CellStyle
      Get
        Dim s As CellStyle = Nothing
        _map.TryGetValue(If(name, ""), s)
        Return s
      End Get
    End Property
    Public ReadOnly Property Normal As CellStyle
      Get
        Return _map("Normal")
      End Get
    End Property
    Public ReadOnly Property Alternate As CellStyle
      Get
        Return _map("Alternate")
      End Get
    End Property
    Public ReadOnly Property Fixed As CellStyle
      Get
        Return _map("Fixed")
      End Get
    End Property
    Public ReadOnly Property Focus As CellStyle
      Get
        Return _map("Focus")
      End Get
    End Property
    ''' <summary>Adds an empty style, or returns the existing one of that name.</summary>
    Public Function Add(name As String) As CellStyle
      Dim s = Item(name)
      If s Is Nothing Then s = New CellStyle(_grid) : _map(If(name, "")) = s
      Return s
    End Function
  End Class

  ''' <summary>Print settings of a grid: the same PrintDocument and PrintPreviewDialog on every call.</summary>
  Public Class GridPrinter
    Private ReadOnly _grid As C1FlexGrid
    Private ReadOnly _doc As New PrintDocument()
    Private _preview As PrintPreviewDialog
    Private _flags As PrintGridFlags
    Private _header As String = "", _footer As String = ""
    ' job state, built on the first page
    Private _pages As List(Of Integer())   ' {first flow row index, count, col page}
    Private _fixedRows, _flowRows As List(Of Integer)
    Private _colPages As List(Of List(Of Integer))
    Private _widths, _heights As Dictionary(Of Integer, Integer)
    Private _scale As Single
    Private _page As Integer

    Friend Sub New(grid As C1FlexGrid)
      _grid = grid
      AddHandler _doc.BeginPrint, Sub(s, e)
                                    _pages = Nothing : _page = 0
                                  End Sub
      AddHandler _doc.PrintPage, AddressOf PrintPage
    End Sub
    Public ReadOnly Property PrintDocument As PrintDocument
      Get
        Return _doc
      End Get
    End Property
    Public ReadOnly Property PrintPreviewDialog As PrintPreviewDialog
      Get
        If _preview Is Nothing Then _preview = New PrintPreviewDialog()
        Return _preview
      End Get
    End Property
    Public Property HeaderFont As Font = New Font("Arial", 10.0!)
    Public Property FooterFont As Font = New Font("Arial", 8.0!)
    Friend Property Header As String
      Get
        Return _header
      End Get
      Set(value As String)
        _header = If(value, "")
      End Set
    End Property
    Friend Property Footer As String
      Get
        Return _footer
      End Get
      Set(value As String)
        _footer = If(value, "")
      End Set
    End Property

    Friend Function Run(docName As String, flags As PrintGridFlags, header As String, footer As String) As Boolean
      _doc.DocumentName = If(docName, "")
      _flags = flags : Me.Header = header : Me.Footer = footer
      Try
        If (flags And PrintGridFlags.ShowPageSetupDialog) <> 0 Then
          Using d As New PageSetupDialog()
            d.Document = _doc
            If d.ShowDialog() <> DialogResult.OK Then Return False
          End Using
        End If
        If (flags And PrintGridFlags.ShowPreviewDialog) <> 0 Then
          PrintPreviewDialog.Document = _doc
          ' the preview's print button prints the way a call without preview would
          Vorschau(PrintPreviewDialog, Sub() Run(docName, flags And Not (PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPageSetupDialog), header, footer))
          Return True
        End If
        If (flags And PrintGridFlags.ShowPrintDialog) <> 0 Then
          Using d As New PrintDialog()
            d.Document = _doc
            If d.ShowDialog() <> DialogResult.OK Then Return False
          End Using
        End If
        Drucke(_doc)
        Return True
      Catch ex As Exception
        MessageBox.Show(ex.Message, _doc.DocumentName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return False
      End Try
    End Function

    Private Function PartsHeight(g As Graphics, text As String, f As Font, width As Integer) As Integer
      If String.IsNullOrEmpty(text) Then Return 0
      Dim h = 0
      For Each p In text.Split(ControlChars.Tab)
        If p <> "" Then h = Math.Max(h, CInt(Math.Ceiling(g.MeasureString(p.Replace("{0}", "00").Replace("{1}", "00"), f, width).Height)))
      Next
      Return h
    End Function
    Private Sub DrawParts(g As Graphics, text As String, f As Font, rc As Rectangle)
      If String.IsNullOrEmpty(text) Then Return
      Dim parts = text.Replace("{0}", (_page + 1).ToString()).Replace("{1}", _pages.Count.ToString()).Split(ControlChars.Tab)
      For k = 0 To Math.Min(parts.Length, 3) - 1
        Using sf As New StringFormat()
          sf.Alignment = If(k = 0, StringAlignment.Near, If(k = 1, StringAlignment.Center, StringAlignment.Far))
          sf.FormatFlags = StringFormatFlags.NoClip
          g.DrawString(parts(k), f, Brushes.Black, rc, sf)
        End Using
      Next
    End Sub

    Private Sub Paginate(g As Graphics, mb As Rectangle, tableH As Integer)
      Dim k0 As Single = 100.0F / 96.0F
      _fixedRows = New List(Of Integer) : _flowRows = New List(Of Integer)
      For r = 0 To _grid.Rows.Count - 1
        If Not _grid.Rows(r).Visible Then Continue For
        If r < _grid.Rows.Fixed Then _fixedRows.Add(r) Else _flowRows.Add(r)
      Next
      Dim fixedCols As New List(Of Integer), cols As New List(Of Integer)
      _widths = New Dictionary(Of Integer, Integer)
      Dim total = 0
      For c = 0 To _grid.Cols.Count - 1
        If Not _grid.Cols(c).Visible Then Continue For
        If c < _grid.Cols.Fixed Then fixedCols.Add(c) Else cols.Add(c)
        _widths(c) = _grid.Cols(c).WidthDisplay : total += _widths(c)
      Next
      Dim availW = CInt(mb.Width / k0)
      Dim last = If(cols.Count > 0, cols(cols.Count - 1), If(fixedCols.Count > 0, fixedCols(fixedCols.Count - 1), -1))
      If (_flags And PrintGridFlags.ExtendLastCol) <> 0 AndAlso last >= 0 AndAlso total - _widths(last) < availW Then
        _widths(last) = availW - (total - _widths(last)) : total = availW
      End If
      Dim fit = 1.0F
      If (_flags And (PrintGridFlags.FitToPageWidth Or PrintGridFlags.FitToPage)) <> 0 AndAlso total > availW Then fit = CSng(availW / total)
      _heights = RowHeights(g, k0 * fit)
      If (_flags And PrintGridFlags.FitToPage) <> 0 Then ' the whole grid on one page, at its heights on paper
        Dim totalH = _heights.Values.Sum()
        If totalH * k0 * fit > tableH Then
          fit = CSng(tableH / (totalH * k0))
          If (_flags And PrintGridFlags.ExtendLastCol) <> 0 AndAlso last >= 0 Then _widths(last) += CInt(availW / fit) - total : _heights = RowHeights(g, k0 * fit)
        End If
      End If
      _scale = k0 * fit
      Dim wpx = CInt(availW / fit), hpx = CInt(tableH / _scale)
      ' column pages (fixed columns repeat)
      _colPages = New List(Of List(Of Integer))
      Dim fixW = 0
      For Each c In fixedCols
        fixW += _widths(c)
      Next
      Dim cur As New List(Of Integer)(fixedCols), curW = fixW
      For Each c In cols
        If curW + _widths(c) > wpx AndAlso cur.Count > fixedCols.Count Then
          _colPages.Add(cur) : cur = New List(Of Integer)(fixedCols) : curW = fixW
        End If
        cur.Add(c) : curW += _widths(c)
      Next
      _colPages.Add(cur)
      For Each r In _heights.Keys.ToList()
        _heights(r) = Math.Min(_heights(r), Math.Max(1, hpx))
      Next
      Dim fixH = 0
      For Each r In _fixedRows
        fixH += _heights(r)
      Next
      Dim rowPages As New List(Of Integer())
      Dim i = 0
      Do
        Dim startI = i, acc = fixH
        While i < _flowRows.Count AndAlso (i = startI OrElse acc + _heights(_flowRows(i)) <= hpx)
          acc += _heights(_flowRows(i)) : i += 1
        End While
        rowPages.Add({startI, i - startI})
      Loop While i < _flowRows.Count
      _pages = New List(Of Integer())
      For Each rp In rowPages
        For cp = 0 To _colPages.Count - 1
          _pages.Add({rp(0), rp(1), cp})
        Next
      Next
    End Sub

    ' row heights: wrapped text may need more room on paper
    Private Function RowHeights(g As Graphics, scale As Single) As Dictionary(Of Integer, Integer)
      Dim heights As New Dictionary(Of Integer, Integer)
      Dim st = g.Save()
      g.ScaleTransform(scale, scale)
      For Each r In _fixedRows.Concat(_flowRows)
        Dim h = _grid.Rows(r).HeightDisplay
        For Each c In _widths.Keys
          Dim rs = _grid.Resolve(r, c, True)
          If Not rs.Wrap Then Continue For
          Dim t = _grid.CellText(r, c)
          If t <> "" Then h = Math.Max(h, CInt(Math.Ceiling(g.MeasureString(t, rs.Font, Math.Max(1, _widths(c) - 5)).Height)) + 4)
        Next
        heights(r) = h
      Next
      g.Restore(st)
      Return heights
    End Function

    Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
      Dim g = e.Graphics, mb = e.MarginBounds
      Dim hh = PartsHeight(g, _header, HeaderFont, mb.Width), fh = PartsHeight(g, _footer, FooterFont, mb.Width)
      Dim top = mb.Top + If(hh > 0, hh + 8, 0), bottom = mb.Bottom - If(fh > 0, fh + 8, 0)
      If _pages Is Nothing Then Paginate(g, mb, Math.Max(10, bottom - top))
      If _page >= _pages.Count Then e.HasMorePages = False : Return
      Dim pg = _pages(_page)
      DrawParts(g, _header, HeaderFont, New Rectangle(mb.Left, mb.Top, mb.Width, hh))
      Dim st = g.Save()
      g.TranslateTransform(mb.Left, top)
      g.ScaleTransform(_scale, _scale)
      g.IntersectClip(New RectangleF(0, 0, mb.Width / _scale + 1, (bottom - top) / _scale + 1))
      Dim y = 0
      For Each r In _fixedRows.Concat(_flowRows.GetRange(pg(0), pg(1)))
        Dim x = 0
        For Each c In _colPages(pg(2))
          _grid.PaintCell(g, r, c, New Rectangle(x, y, _widths(c), _heights(r)), True)
          x += _widths(c)
        Next
        y += _heights(r)
      Next
      g.Restore(st)
      DrawParts(g, _footer, FooterFont, New Rectangle(mb.Left, mb.Bottom - fh, mb.Width, fh))
      _page += 1
      e.HasMorePages = _page < _pages.Count
    End Sub
  End Class

  Public Enum AllowDraggingEnum
    None
  End Enum
  Public Enum AllowResizingEnum
    None
    Columns
  End Enum
  Public Enum AllowSortingEnum
    None
    SingleColumn
  End Enum
  ''' <summary>ListBox: Ctrl toggles and Shift extends the row selection.</summary>
  Public Enum SelectionModeEnum
    ListBox
  End Enum
  Public Enum TextAlignEnum
    LeftTop
    LeftCenter
    CenterCenter
    RightCenter
  End Enum
  Public Enum ImageAlignEnum
    CenterCenter
    Scale
  End Enum
  Public Enum FocusRectEnum
    Light
  End Enum
  Public Enum HighLightEnum
    Always
  End Enum
  Public Enum KeyActionEnum
    MoveDown
    MoveAcross
  End Enum
  <Flags> Public Enum SortFlags
    Ascending = 1
    Descending = 2
  End Enum
  Public Enum FileFormatEnum
    TextTab
    Excel
    TextComma
  End Enum
  <Flags> Public Enum FileFlags
    None = 0
    IncludeFixedCells = 1
    SelectedRowsOnly = 4
    AsDisplayed = 8
    OpenXml = 64
  End Enum
  <Flags> Public Enum PrintGridFlags
    FitToPageWidth = 2
    FitToPage = 4
    ShowPreviewDialog = 8
    ShowPrintDialog = 16
    ShowPageSetupDialog = 32
    ExtendLastCol = 64
  End Enum
  Public Enum BorderStyleEnum
    None
    Flat
    Raised
  End Enum
  Public Enum BorderDirEnum
    Horizontal
    Both
  End Enum
  Public Enum AggregateEnum
    Sum
    Count
  End Enum
  <Flags> Public Enum AggregateFlags
    None = 0
    ExcludeHidden = 2
  End Enum
  Public Enum DrawModeEnum
    Normal
    OwnerDraw
  End Enum
  <Flags> Public Enum DrawCellFlags
    Background = 1
    Border = 2
    Content = 4
    All = 7
  End Enum
  Namespace Util.BaseControls
    Public Enum BorderStyleEnum
      None
      XpThemes
      FixedSingle
      Flat
      Fixed3D
    End Enum
  End Namespace
End Namespace
