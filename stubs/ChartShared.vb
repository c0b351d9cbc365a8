' Stand-in for the chart library's shared styles, event arguments and label renderer interface,
' which no package registry serves. Only the members the program uses are here.

Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Primitives

Namespace Infragistics.UltraChart.[Shared].Styles

    Public Enum ChartType
        GanttChart
    End Enum

    Public Enum TooltipDisplay
        MouseMove
        Never
    End Enum

    Public Enum AxisIntervalType
        Days
        Months
    End Enum

    Public Enum AxisLabelLayoutBehaviors
        Auto
    End Enum

    Public Enum AxisRangeType
        Custom
    End Enum

    Public Enum AxisTickStyle
        Smart
    End Enum

    Public Enum LineCapStyle
        Triangle
        OpenArrow
    End Enum

    Public Enum LineDrawStyle
        Solid
        Dot
    End Enum

    Public Enum PaintElementType
        Gradient
    End Enum

    Public Enum TextOrientation
        Horizontal
        VerticalLeftFacing
    End Enum

    ''' <summary>How a line's ends and body are drawn.</summary>
    Public Class LineStyle
        Public Sub New()
        End Sub

        Public Sub New(ByVal startStyle As LineCapStyle, ByVal endStyle As LineCapStyle, ByVal drawStyle As LineDrawStyle)
            Me.StartStyle = startStyle
            Me.EndStyle = endStyle
            Me.DrawStyle = drawStyle
        End Sub

        Public Property StartStyle As LineCapStyle
        Public Property EndStyle As LineCapStyle
        Public Property DrawStyle As LineDrawStyle
    End Class

End Namespace

Namespace Infragistics.UltraChart.[Shared].Events

    ''' <summary>Carries the scene graph the chart is about to draw.</summary>
    Public Class FillSceneGraphEventArgs
        Inherits EventArgs

        Public Sub New(ByVal sceneGraph As SceneGraph)
            Me.SceneGraph = sceneGraph
        End Sub

        Public ReadOnly Property SceneGraph As SceneGraph
    End Class

    ''' <summary>Carries the data box the pointer entered or left.</summary>
    Public Class ChartDataEventArgs
        Inherits EventArgs

        Public Sub New(ByVal primitive As Primitive, ByVal columnLabel As String)
            Me.Primitive = primitive
            Me.ColumnLabel = columnLabel
        End Sub

        Public ReadOnly Property Primitive As Primitive
        Public ReadOnly Property ColumnLabel As String
    End Class

End Namespace

Namespace Infragistics.UltraChart.Resources

    ''' <summary>Gives the text of a "&lt;NAME&gt;" token in a chart's format string.</summary>
    Public Interface IRenderLabel
        Function ToString(ByVal context As Hashtable) As String
    End Interface

End Namespace
