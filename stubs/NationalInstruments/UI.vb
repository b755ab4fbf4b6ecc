' Stand-in for National Instruments Measurement Studio (NationalInstruments.UI): only the members WaveCall calls.
Imports System.ComponentModel

Namespace Global.NationalInstruments.UI

    Public Enum ColorPrecedence
        UserColor = 0
        UserDefinedColor = 1
    End Enum
    Public Enum LineStyle
        Solid
        None
        Dash
        DashDot
        Dot
    End Enum
    Public Enum PointStyle
        None
        SolidTriangleUp
        SolidTriangleDown
        SolidDiamond
    End Enum
    Public Enum Border
        None
        Etched
    End Enum
    Public Enum CaptionPosition
        Inside = 0
        TopLeft = 1
        Left = 2
    End Enum
    Public Enum CursorCrosshairMode
        None = 0
        Never = 1
    End Enum
    Public Enum AxisMode
        AutoScale = 0
        GrowOnly = 1
        FixedFromZero = 3
        Fixed = 4
    End Enum
    Public Enum FillStyle
        None
    End Enum
    Public Enum PlotFillMode
        FillAndLines
        FillToBase
    End Enum
    Public Enum LineStep
        CenteredXYStep
        Histogram
    End Enum
    Public Enum FormatStringMode
        DateTime
    End Enum
    Public Enum CustomDivisionDisplayStyle
        ValueAndTick
    End Enum
    Public Enum XAxisPosition
        Bottom
    End Enum
    Public Enum YAxisPosition
        Left
    End Enum
    Public Enum ScaleType
        Linear
        Logarithmic
    End Enum
    Public Enum ImageType
        Png
    End Enum
    Public Enum LegendItemLayoutMode
        LeftToRight
        Horizontal
    End Enum

    Public Class Range
        ''' <summary>
        ''' Friend fields stand in for the public Minimum and Maximum properties of the NI Range, so
        ''' code outside this assembly cannot read the limits back.
        ''' </summary>
        Friend ReadOnly Min As Double, Max As Double
        Public Sub New(min As Double, max As Double)
            Me.Min = min : Me.Max = max
        End Sub
    End Class

    ''' <summary>With DateTime mode, axis values (OLE dates) are shown as dates in this format.</summary>
    Public Class FormatString
        Friend ReadOnly Mode As FormatStringMode, Format As String
        Public Sub New(mode As FormatStringMode, format As String)
            Me.Mode = mode : Me.Format = format
        End Sub
    End Class

    ''' <summary>A list kept in the order items are added; tells its owner of each addition.</summary>
    Public Class ItemCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Friend Added As Action(Of T)
        Public Sub AddRange(items As T())
            For Each one As T In items : Add(one) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If Added IsNot Nothing Then Added(item)
        End Sub
    End Class

    Public Class ScaleLabeledDivisions
        Public Property LabelFont As Font = System.Windows.Forms.Control.DefaultFont
    End Class

    Public Class ScaleMajorDivisions
        Inherits ScaleLabeledDivisions
        Public Property GridColor As Color = Color.Gray
        Public Property GridLineStyle As LineStyle
        Public Property GridVisible As Boolean
        Public Property Interval As Double
        Public Property LabelFormat As FormatString
        Public Property LabelVisible As Boolean = True
    End Class

    Public Class AxisCustomDivision
        Public Property DisplayStyle As CustomDivisionDisplayStyle
        Public Property GridColor As Color = Color.Gray
        Public Property TickColor As Color = Color.Black
        Public Property GridLineStyle As LineStyle
        Public Property GridVisible As Boolean
        Public Property Value As Double
    End Class

    ''' <summary>What XAxis and YAxis share.</summary>
    Public MustInherit Class Axis
        Public Property AutoSpacing As Boolean = True
        Public Property Caption As String = ""
        Public Property CaptionFont As Font = System.Windows.Forms.Control.DefaultFont
        Public Property Mode As AxisMode
        Public Property Range As New Range(0, 10)
        Public Property ScaleType As ScaleType
        Public ReadOnly Property CustomDivisions As New ItemCollection(Of AxisCustomDivision)
        Public ReadOnly Property MajorDivisions As New ScaleMajorDivisions
    End Class

    Public Class XAxis
        Inherits Axis
        Public Property Visible As Boolean = True
        Public Property CaptionPosition As XAxisPosition
        Public Property Position As XAxisPosition
    End Class

    Public Class YAxis
        Inherits Axis
        Public Property CaptionPosition As YAxisPosition
        Public Property Position As YAxisPosition
        Public Property CaptionForeColor As Color = Color.Black
        Public Property MinimumWidth As Integer
        Public Property OriginLineStyle As LineStyle
        Public Property OriginLineVisible As Boolean
    End Class

    Public Class XYPlotDataChangedEventArgs
        Inherits EventArgs
        Friend Sub New()
        End Sub
    End Class

    ''' <summary>Holds x/y data; keeps at most HistoryCapacity points (the newest).</summary>
    Public Class XYPlot
        Friend ReadOnly Xs As New List(Of Double), Ys As New List(Of Double)
        Friend Changed As Action
        Public Property XAxis As XAxis
        Public Property YAxis As YAxis
        Public Property HistoryCapacity As Integer = 1000

        Public Function GetXData() As Double()
            Return Xs.ToArray()
        End Function
        Public Function GetYData() As Double()
            Return Ys.ToArray()
        End Function
        Public Sub ClearData()
            Xs.Clear() : Ys.Clear()
            If Changed IsNot Nothing Then Changed()
        End Sub
        Friend Sub Append(x As Double(), y As Double())
            Dim n As Integer = System.Math.Min(x.Length, y.Length)
            Xs.AddRange(x.Take(n)) : Ys.AddRange(y.Take(n))
            If Xs.Count > HistoryCapacity Then
                Xs.RemoveRange(0, Xs.Count - HistoryCapacity) : Ys.RemoveRange(0, Ys.Count - HistoryCapacity)
            End If
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class ScatterPlot
        Inherits XYPlot
        Public Property LineColor As Color = Color.Red
        Public Property FillToBaseColor As Color
        Public Property LineToBaseColor As Color
        Public Property PointColor As Color = Color.Red
        Public Property LineWidth As Single = 1
        Public Property LineToBaseWidth As Single
        Public Property LineColorPrecedence As ColorPrecedence
        Public Property LineStyle As LineStyle
        Public Property LineStep As LineStep
        Public Property FillMode As PlotFillMode
        Public Property FillToBaseStyle As FillStyle
        Public Property PointStyle As PointStyle
        Public Property PointSize As New Size(5, 5)
        Public Property ToolTipsEnabled As Boolean

        Public Sub PlotXY(x As Double(), y As Double())
            Xs.Clear() : Ys.Clear()
            Append(x, y)
        End Sub
        Public Sub PlotXY(x As Double, y As Double)
            PlotXY({x}, {y})
        End Sub
        Public Sub PlotXYAppend(x As Double(), y As Double())
            Append(x, y)
        End Sub
        Public Sub PlotXYAppend(x As Double, y As Double)
            Append({x}, {y})
        End Sub
    End Class

    ''' <summary>A marker drawn at (XPosition, YPosition) on its plot's axes.</summary>
    Public Class XYCursor
        Implements ISupportInitialize
        Private _x As Double, _y As Double
        Friend Changed As Action
        Public Property HorizontalCrosshairMode As CursorCrosshairMode
        Public Property VerticalCrosshairMode As CursorCrosshairMode
        Public Property Plot As ScatterPlot
        Public Property PointStyle As PointStyle
        Public Property Visible As Boolean = True
        Public Property XPosition As Double
            Get
                Return _x
            End Get
            Set(value As Double)
                _x = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Property YPosition As Double
            Get
                Return _y
            End Get
            Set(value As Double)
                _y = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LegendItem
        Public Property Source As ScatterPlot
        Public Property Text As String = ""
    End Class

End Namespace
