' Signatures only (empty bodies) of the grid and chart members that src/ calls. Built as a separate
' assembly (empty RootNamespace, net48, Option Strict Off), the program shows no compile error on
' these types. Not an implementation: see c1-api.md beside this file.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Namespace C1.Win.C1FlexGrid
  Public Class C1FlexGrid
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
    Public Event OwnerDrawCell As OwnerDrawCellEventHandler
    Public Event AfterResizeColumn As RowColEventHandler
    Public Event AfterSort As SortColEventHandler
    Public Property AllowDragging As AllowDraggingEnum
    Public Property AllowEditing As Boolean
    Public Property AllowResizing As AllowResizingEnum
    Public Property AllowSorting As AllowSortingEnum
    Public Property AllowAddNew As Boolean
    Public Property BorderStyle As Util.BaseControls.BorderStyleEnum
    Public Property ColumnInfo As String
    Public Property StyleInfo As String
    Public ReadOnly Property Rows As RowCollection
    Public ReadOnly Property Cols As ColumnCollection
    Public Property SelectionMode As SelectionModeEnum
    Public Property ScrollBars As ScrollBars
    Public Property ExtendLastCol As Boolean
    Public ReadOnly Property Styles As CellStyleCollection
    Public Property FocusRect As FocusRectEnum
    Public Property HighLight As HighLightEnum
    Public Property KeyActionTab As KeyActionEnum
    Public Property KeyActionEnter As KeyActionEnum
    Public Property Redraw As Boolean
    Public Property Row As Integer
    Public Property RowSel As Integer
    Public Property TopRow As Integer
    Public ReadOnly Property MouseRow As Integer
    Public ReadOnly Property MouseCol As Integer
    Public Property DrawMode As DrawModeEnum
    Public ReadOnly Property PrintParameters As GridPrinter
    Public Sub LoadGrid(fileName As String, format As FileFormatEnum, flags As FileFlags, encoding As System.Text.Encoding)
    End Sub
    Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags, encoding As System.Text.Encoding)
    End Sub
    Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags)
    End Sub
    Public Sub SaveExcel(fileName As String, sheetName As String, flags As FileFlags)
    End Sub
    Public Function GetData(row As Integer, col As Integer) As Object
      Return Nothing
    End Function
    Public Function SetData(row As Integer, col As Integer, value As Object) As Boolean
      Return True
    End Function
    Public Sub Sort(flags As SortFlags, col As Integer)
    End Sub
    Public Function Aggregate(fn As AggregateEnum, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, flags As AggregateFlags) As Double
      Return 0
    End Function
    Public Function Aggregate(fn As AggregateEnum, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer) As Double
      Return 0
    End Function
    Public Sub AutoSizeCols(col1 As Integer, col2 As Integer, extraSpace As Integer)
    End Sub
    Public Sub AutoSizeCols(extraSpace As Integer)
    End Sub
    Public Sub AutoSizeCol(col As Integer)
    End Sub
    Public Sub AutoSizeRow(row As Integer)
    End Sub
    Public Function GetCellRange(row As Integer, col As Integer) As CellRange
      Return New CellRange()
    End Function
    Public Function GetCellRange(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer) As CellRange
      Return New CellRange()
    End Function
    Public Sub SetCellImage(row As Integer, col As Integer, img As Image)
    End Sub
    Public Sub RemoveItem(row As Integer)
    End Sub
    Public Sub AddItem(item As String, index As Integer)
    End Sub
    Public Function FindRow(s As String, rowStart As Integer, col As Integer, caseSensitive As Boolean, fullMatch As Boolean, wrap As Boolean) As Integer
      Return -1
    End Function
    Public Function PrintGrid(docName As String, flags As PrintGridFlags, header As String, footer As String) As Boolean
      Return True
    End Function
    Public Sub Clear()
    End Sub
    Public Overloads Sub [Select](row As Integer, col As Integer)
    End Sub
    Public Overloads Sub [Select](rg As CellRange)
    End Sub
  End Class
  Public Delegate Sub OwnerDrawCellEventHandler(sender As Object, e As OwnerDrawCellEventArgs)
  Public Delegate Sub RowColEventHandler(sender As Object, e As RowColEventArgs)
  Public Delegate Sub SortColEventHandler(sender As Object, e As SortColEventArgs)
  Public Class RowColEventArgs
    Inherits EventArgs
    Public ReadOnly Property Row As Integer
    Public ReadOnly Property Col As Integer
  End Class
  Public Class SortColEventArgs
    Inherits EventArgs
    Public ReadOnly Property Col As Integer
  End Class
  Public Class OwnerDrawCellEventArgs
    Inherits EventArgs
    Public ReadOnly Property Row As Integer
    Public ReadOnly Property Col As Integer
    Public ReadOnly Property Text As String
    Public ReadOnly Property Graphics As Graphics
    Public ReadOnly Property Bounds As Rectangle
    Public Property Handled As Boolean
    Public Sub DrawCell(flags As DrawCellFlags)
    End Sub
  End Class
  Public Structure CellRange
    Public r1 As Integer
    Public c1 As Integer
    Public r2 As Integer
    Public c2 As Integer
    Public ReadOnly Property StyleNew As CellStyle
      Get
        Return Nothing
      End Get
    End Property
  End Structure
  Public Class RowCollection
    Implements IEnumerable(Of Row)
    Public Property Count As Integer
    Public Property Fixed As Integer
    Public Property Frozen As Integer
    Public Property DefaultSize As Integer
    Default Public ReadOnly Property Item(index As Integer) As Row
      Get
        Return Nothing
      End Get
    End Property
    Public ReadOnly Property Selected As RowCollection
    Public Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
      Return Nothing
    End Function
    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
      Return Nothing
    End Function
  End Class
  Public Class ColumnCollection
    Public Property Count As Integer
    Public Property Fixed As Integer
    Default Public ReadOnly Property Item(index As Integer) As Column
      Get
        Return Nothing
      End Get
    End Property
  End Class
  Public Class Row
    Public ReadOnly Property Index As Integer
    Public Property Visible As Boolean
    Public Property Selected As Boolean
    Public Property Height As Integer
    Public Property HeightDisplay As Integer
    Public Property Style As CellStyle
    Public Property TextAlign As TextAlignEnum
  End Class
  Public Class Column
    Public Property Caption As String
    Public Property Visible As Boolean
    Public Property Width As Integer
    Public Property WidthDisplay As Integer
    Public Property DataType As Type
    Public Property Format As String
    Public Property TextAlign As TextAlignEnum
    Public Property TextAlignFixed As TextAlignEnum
    Public Property ImageAlign As ImageAlignEnum
    Public Property Sort As SortFlags
    Public Property AllowResizing As Boolean
    Public ReadOnly Property StyleDisplay As CellStyle
    Public ReadOnly Property StyleNew As CellStyle
  End Class
  Public Class CellStyle
    Public Property Font As Font
    Public Property WordWrap As Boolean
    Public Property ForeColor As Color
    Public Property BackColor As Color
    Public ReadOnly Property Border As CellBorder
  End Class
  Public Class CellBorder
    Public Property Style As BorderStyleEnum
    Public Property Direction As BorderDirEnum
    Public Property Color As Color
  End Class
  Public Class CellStyleCollection
    Default Public ReadOnly Property Item(name As String) As CellStyle
      Get
        Return Nothing
      End Get
    End Property
    Public ReadOnly Property Normal As CellStyle
    Public ReadOnly Property Alternate As CellStyle
    Public ReadOnly Property Fixed As CellStyle
    Public ReadOnly Property Focus As CellStyle
    Public Function Add(name As String) As CellStyle
      Return Nothing
    End Function
  End Class
  Public Class GridPrinter
    Public ReadOnly Property PrintDocument As PrintDocument
    Public ReadOnly Property PrintPreviewDialog As PrintPreviewDialog
    Public Property HeaderFont As Font
    Public Property FooterFont As Font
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
    None = 0
    Ascending = 1
  End Enum
  Public Enum FileFormatEnum
    TextTab
    Excel
  End Enum
  <Flags> Public Enum FileFlags
    None = 0
    IncludeFixedCells = 1
    SelectedRowsOnly = 4
    AsDisplayed = 8
    OpenXml = 64
  End Enum
  <Flags> Public Enum PrintGridFlags
    None = 0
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
