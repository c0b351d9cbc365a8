' Stand-in for the chart library's scene graph and primitives, which no package registry serves.
' Only the members the program uses are here.

Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.UltraChart.Core

    ''' <summary>The primitives of one drawing of the chart, in drawing order.</summary>
    Public Class SceneGraph
        Inherits List(Of Primitive)
    End Class

End Namespace

Namespace Infragistics.UltraChart.Core.Primitives

    <Flags()>
    Public Enum PCaps
        None = 0
        HitTest = 1
    End Enum

    ''' <summary>Something drawn by the chart, with the data it stands for.</summary>
    Public MustInherit Class Primitive
        Public Property Series As ISeries
        Public Property DataPoint As Object
        Public Property Tags As Hashtable
        Public Property Caps As PCaps
        Public Property PE As New PaintElement

        Friend Overridable Sub Draw(ByVal g As Graphics)
        End Sub
    End Class

    ''' <summary>A filled rectangle.</summary>
    Public Class Box
        Inherits Primitive

        Public rect As Rectangle
        Public lineStyle As LineStyle

        Public Sub New(ByVal point As Point, ByVal width As Integer, ByVal height As Integer, ByVal lineStyle As LineStyle)
            Me.rect = New Rectangle(point, New Size(width, height))
            Me.lineStyle = lineStyle
        End Sub

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using brush As New SolidBrush(Color.FromArgb(PE.FillOpacity, PE.Fill))
                g.FillRectangle(brush, rect)
            End Using
            If PE.StrokeWidth > 0 Then
                Using pen As New Pen(Color.FromArgb(PE.StrokeOpacity, PE.Stroke), PE.StrokeWidth)
                    g.DrawRectangle(pen, rect)
                End Using
            End If
        End Sub
    End Class

End Namespace
