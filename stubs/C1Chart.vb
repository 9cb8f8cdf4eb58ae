' Signatures only (empty bodies) of the grid and chart members that src/ calls. Built as a separate
' assembly (empty RootNamespace, net48, Option Strict Off), the program shows no compile error on
' these types. Not an implementation: see c1-api.md beside this file.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Namespace C1.Win.C1Chart
  Public Class C1Chart
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
    Public Property ColorGeneration As ColorGeneration
    Public ReadOnly Property ChartGroups As ChartGroups
    Public ReadOnly Property ChartLabels As ChartLabels
    Public ReadOnly Property ChartArea As Area
    Public ReadOnly Property Legend As Legend
    Public ReadOnly Property Header As Title
    Public ReadOnly Property Footer As Title
    Public Property PropBag As String
    Public Sub SaveImage(fmt As System.Drawing.Imaging.ImageFormat)
    End Sub
    Public Sub SaveImage(fileName As String, fmt As System.Drawing.Imaging.ImageFormat, sz As Size)
    End Sub
    Public Sub PrintChart(scale As PrintScaleEnum)
    End Sub
    Public Sub PageSetup()
    End Sub
    Public Sub ShowProperties()
    End Sub
    Public Sub Draw(g As Graphics, rc As Rectangle)
    End Sub
  End Class
  Public Class ChartGroups
    Default Public ReadOnly Property Item(index As Integer) As ChartGroup
      Get
        Return Nothing
      End Get
    End Property
    Public ReadOnly Property Group0 As ChartGroup
    Public ReadOnly Property ChartGroupsCollection As ChartGroupsCollection
  End Class
  Public Class ChartGroupsCollection
    Default Public ReadOnly Property Item(index As Integer) As ChartGroup
      Get
        Return Nothing
      End Get
    End Property
  End Class
  Public Class ChartGroup
    Public ReadOnly Property ChartData As ChartData
    Public Property ChartType As Chart2DTypeEnum
    Public Property Use3D As Boolean
    Public Property ShowOutline As Boolean
  End Class
  Public Class ChartData
    Public ReadOnly Property SeriesList As ChartDataSeriesCollection
  End Class
  Public Class ChartDataSeriesCollection
    Default Public ReadOnly Property Item(index As Integer) As ChartDataSeries
      Get
        Return Nothing
      End Get
    End Property
    Public Sub Clear()
    End Sub
    Public Function AddNewSeries() As ChartDataSeries
      Return Nothing
    End Function
  End Class
  Public Class ChartDataSeries
    Public ReadOnly Property PointData As ChartDataArray
    Public ReadOnly Property X As ChartDataArray
    Public ReadOnly Property Y As ChartDataArray
    Public Property Label As String
  End Class
  Public Class ChartDataArray
    Public Property Length As Integer
    Public Sub CopyDataIn(data As Object)
    End Sub
  End Class
  Public Class ChartLabels
    Public ReadOnly Property LabelsCollection As LabelsCollection
    Default Public ReadOnly Property Item(index As Integer) As Label
      Get
        Return Nothing
      End Get
    End Property
    Public ReadOnly Property DefaultLabelStyle As Style
  End Class
  Public Class LabelsCollection
    Public ReadOnly Property Count As Integer
    Public Sub RemoveAll()
    End Sub
    Public Function AddNewLabel() As Label
      Return Nothing
    End Function
  End Class
  Public Class Label
    Public Property Compass As LabelCompassEnum
    Public Property Offset As Integer
    Public Property Visible As Boolean
    Public Property Text As String
    Public Property Connected As Boolean
    Public Property AttachMethod As AttachMethodEnum
    Public ReadOnly Property AttachMethodData As AttachMethodData
  End Class
  Public Class AttachMethodData
    Public Property GroupIndex As Integer
    Public Property SeriesIndex As Integer
    Public Property PointIndex As Integer
  End Class
  Public Class Area
    Public Property Inverted As Boolean
    Public ReadOnly Property PlotArea As PlotArea
    Public ReadOnly Property AxisX As Axis
  End Class
  Public Class PlotArea
    Public ReadOnly Property View3D As View3D
  End Class
  Public Class View3D
    Public Property Depth As Integer
    Public Property Rotation As Integer
    Public Property Elevation As Integer
    Public Property Shading As ShadingEnum
  End Class
  Public Class Axis
    Public Property AnnoMethod As AnnotationMethodEnum
    Public Property AutoMax As Boolean
    Public Property AutoMin As Boolean
    Public Property UnitMajor As Double
    Public Property UnitMinor As Double
  End Class
  Public Class Legend
    Public Property Visible As Boolean
    Public ReadOnly Property Style As Style
  End Class
  Public Class Title
    Public Property Visible As Boolean
    Public Property Text As String
  End Class
  Public Class Style
    Public Property BackColor As Color
    Public ReadOnly Property Border As Border
    Public Property Rotation As RotationEnum
    Public Property Font As Font
  End Class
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
    NoRotation
    Rotate90
    Rotate180
    Rotate270
  End Enum
  Public Enum Chart2DTypeEnum
    Bar = 0   ' numbering chosen so frmDiagramme.vb:819 (ChartType = ComboBox1 index 0/1) is right
    Pie = 1
  End Enum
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
    Coordinate
    DataCoordinate
    DataIndex
  End Enum
  Public Enum AnnotationMethodEnum
    Values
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
