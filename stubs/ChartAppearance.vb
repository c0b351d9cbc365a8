' Stand-in for the chart library's appearance settings, which no package registry serves.
' They keep the values the designer gives them; the chart stand-in reads only the X axis range
' and label format, the tooltip settings and the paint elements of its primitives.

Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.UltraChart.Resources.Appearance

    ''' <summary>How a primitive is filled and outlined.</summary>
    Public Class PaintElement
        ''' <summary>
        ''' Kept but never read in this stub, where boxes get one solid fill; the library draws a
        ''' gradient fill when this is Gradient.
        ''' </summary>
        Public Property ElementType As PaintElementType
        Public Property Fill As Color
        Public Property FillOpacity As Byte = 255
        Public Property Stroke As Color = Color.Black
        Public Property StrokeWidth As Integer = 1
        Public Property StrokeOpacity As Byte = 255
    End Class

    ''' <summary>
    ''' Has no members in this stub, so effects added to the chart change nothing drawn, whereas the
    ''' library shades items with a gradient.
    ''' </summary>
    Public Class GradientEffect
    End Class

    Public Class EffectsAppearance
        Public ReadOnly Property Effects As New List(Of GradientEffect)
    End Class

    Public Class ColorAppearance
        Public Property AlphaLevel As Byte
        Public Property ColorBegin As Color
        Public Property ColorEnd As Color
    End Class

    Public Class LabelStyle
        Public Property Font As Font
    End Class

    Public Class GanttChartAppearance
        Public Property CompletePercentagesPE As PaintElement
        Public Property EmptyPercentagesPE As PaintElement
        Public ReadOnly Property LinkLineStyle As New LineStyle
        Public ReadOnly Property OwnersLabelStyle As New LabelStyle
        Public Property SeriesSpacing As Integer
        ''' <summary>
        ''' Stored only: this stub draws no link lines, whereas the library joins linked time
        ''' entries with lines when this is True.
        ''' </summary>
        Public Property ShowLinks As Boolean
    End Class

    ''' <summary>The chart's own tooltip: FormatString's "&lt;NAME&gt;" tokens come from LabelHash.</summary>
    Public Class TooltipsAppearance
        Public Property Display As TooltipDisplay = TooltipDisplay.MouseMove
        Public Property FormatString As String = ""
        Public Property HighlightFillColor As Color
        Public Property HighlightOutlineColor As Color
    End Class

    Public Class AxisAppearance
        Public Property BackColor As Color
        Public Property PE As PaintElement
        Public ReadOnly Property X As New AxisItem
        Public ReadOnly Property X2 As New AxisItem
        Public ReadOnly Property Y As New AxisItem
        Public ReadOnly Property Y2 As New AxisItem
        Public ReadOnly Property Z As New AxisItem
        Public ReadOnly Property Z2 As New AxisItem
    End Class

    ''' <summary>An axis; setting the range of the chart's X axis draws the chart anew.</summary>
    Public Class AxisItem
        Private _RangeMin As Double
        Private _RangeMax As Double
        Friend Owner As Control

        Public Property RangeMin As Double
            Get
                Return _RangeMin
            End Get
            Set(ByVal value As Double)
                _RangeMin = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property RangeMax As Double
            Get
                Return _RangeMax
            End Get
            Set(ByVal value As Double)
                _RangeMax = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public ReadOnly Property Labels As New AxisLabelAppearance
        Public Property LineColor As Color
        Public Property LineThickness As Integer
        Public ReadOnly Property MajorGridLines As New GridLinesAppearance
        Public ReadOnly Property MinorGridLines As New GridLinesAppearance
        Public Property RangeType As AxisRangeType
        Public Property TickmarkInterval As Double
        Public Property TickmarkIntervalType As AxisIntervalType
        Public Property TickmarkPercentage As Double
        Public Property TickmarkStyle As AxisTickStyle
        Public Property Visible As Boolean
    End Class

    Public Class GridLinesAppearance
        Public Property AlphaLevel As Byte
        Public Property Color As Color
        Public Property DrawStyle As LineDrawStyle
        Public Property Visible As Boolean
    End Class

    Public Class LabelLayoutAppearance
        Public Property Behavior As AxisLabelLayoutBehaviors
    End Class

    Public Class LabelsAppearanceBase
        Public Property Font As Font = Control.DefaultFont
        Public Property FontColor As Color = Color.Black
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public ReadOnly Property Layout As New LabelLayoutAppearance
        Public Property Orientation As TextOrientation
    End Class

    Public Class AxisSeriesLabelAppearance
        Inherits LabelsAppearanceBase
        Public Property FormatString As String
    End Class

    ''' <summary>An axis's labels; ItemFormatString's "&lt;ITEM_LABEL:format&gt;" gives the text of a value.</summary>
    Public Class AxisLabelAppearance
        Inherits LabelsAppearanceBase
        Public Property ItemFormatString As String = "<ITEM_LABEL>"
        Public ReadOnly Property SeriesLabels As New AxisSeriesLabelAppearance
        Public Property Visible As Boolean = True
    End Class

End Namespace
