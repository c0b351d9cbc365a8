' Stand-in for the chart library's Gantt chart control, which no package registry serves.
' It is no renderer: it lays the Gantt data out as plain boxes, raises the events the program
' handles and draws what the scene graph then holds.

Imports System.Text.RegularExpressions
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.Win.UltraWinChart

    Public Class UltraChart
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _ToolTip As New ToolTip
        Private ReadOnly _BoxLine As New LineStyle(LineCapStyle.Triangle, LineCapStyle.Triangle, LineDrawStyle.Solid)
        Private _SceneGraph As New SceneGraph
        Private _ItemOver As Primitive

        Public Event FillSceneGraph(ByVal sender As Object, ByVal e As FillSceneGraphEventArgs)
        Public Event DataItemOver(ByVal sender As Object, ByVal e As ChartDataEventArgs)
        Public Event DataItemOut(ByVal sender As Object, ByVal e As ChartDataEventArgs)

        Public Sub New()
            Series = New SeriesCollection(Me)
            Axis.X.Owner = Me
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Property ChartType As ChartType
        Public ReadOnly Property Axis As New AxisAppearance
        Public ReadOnly Property ColorModel As New ColorAppearance
        Public ReadOnly Property Effects As New EffectsAppearance
        Public Property EmptyChartText As String
        Public Property GanttChart As GanttChartAppearance
        Public ReadOnly Property Tooltips As New TooltipsAppearance
        Public Property LabelHash As Hashtable
        Public ReadOnly Property Series As SeriesCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Builds the scene graph: a row for each item of each series, a box for each of its
        ''' time entries that overlaps the X range, clipped to the plot area. Writes the row and
        ''' range labels as it goes.
        ''' </summary>
        Private Function BuildSceneGraph(ByVal g As Graphics) As SceneGraph
            Dim graph As New SceneGraph
            ' In this stub the plot area is a fixed inset of the control and only the two range
            ' ends get X labels, whereas the library sizes its plot to its axes and labels each
            ' tickmark.
            Dim plot As New Rectangle(60, 10, Math.Max(1, Width - 70), Math.Max(1, Height - 40))
            Dim rows = (From s In Series.OfType(Of GanttSeries)() From item In s.Items Select s, item).ToList()
            Dim min As Double = Axis.X.RangeMin
            Dim max As Double = Axis.X.RangeMax
            If rows.Count = 0 OrElse max <= min Then Return graph

            Dim labels As AxisLabelAppearance = Axis.X.Labels
            Using brush As New SolidBrush(labels.FontColor)
                g.DrawString(AxisLabel(min), labels.Font, brush, plot.Left, plot.Bottom + 4)
                Dim maxLabel As String = AxisLabel(max)
                g.DrawString(maxLabel, labels.Font, brush, plot.Right - g.MeasureString(maxLabel, labels.Font).Width, plot.Bottom + 4)

                Dim rowHeight As Double = plot.Height / rows.Count
                For r As Integer = 0 To rows.Count - 1
                    Dim item As GanttItem = rows(r).item
                    Dim top As Integer = plot.Top + CInt(r * rowHeight + rowHeight / 4)
                    g.DrawString(item.Key, Axis.Y.Labels.Font, brush, 4, top)
                    For i As Integer = 0 To item.Times.Count - 1
                        Dim entry As GanttTimeEntry = item.Times(i)
                        If entry.Start.Ticks < max AndAlso entry.End.Ticks > min Then
                            Dim x1 As Integer = plot.Left + CInt((Math.Max(entry.Start.Ticks, min) - min) / (max - min) * plot.Width)
                            Dim x2 As Integer = plot.Left + CInt((Math.Min(entry.End.Ticks, max) - min) / (max - min) * plot.Width)
                            Dim box As New Box(New Point(x1, top), x2 - x1, CInt(rowHeight / 2), _BoxLine)
                            box.Series = rows(r).s
                            box.DataPoint = item
                            box.Tags = New Hashtable From {{"TIME_ENTRY_INDEX", i}}
                            box.Caps = PCaps.HitTest
                            ' In this stub every box gets the same colours and no completion bar,
                            ' whereas the library colours items from the chart's color model and
                            ' shows each entry's percentage complete.
                            box.PE.Fill = Color.SteelBlue
                            box.PE.Stroke = Color.Navy
                            graph.Add(box)
                        End If
                    Next
                Next
            End Using
            Return graph
        End Function

        Private Function AxisLabel(ByVal ticks As Double) As String
            Dim value As New DateTime(CLng(ticks))
            Return Regex.Replace(Axis.X.Labels.ItemFormatString, "<ITEM_LABEL(?::([^>]*))?>", Function(m) value.ToString(m.Groups(1).Value))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            _SceneGraph = BuildSceneGraph(e.Graphics)
            RaiseEvent FillSceneGraph(Me, New FillSceneGraphEventArgs(_SceneGraph))
            For Each prim As Primitive In _SceneGraph
                If prim IsNot Nothing Then prim.Draw(e.Graphics)
            Next
        End Sub

        ''' <summary>The topmost data box under the pointer raises DataItemOver; leaving it, DataItemOut.</summary>
        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim over As Primitive = _SceneGraph.LastOrDefault(Function(p) TypeOf p Is Box AndAlso p.DataPoint IsNot Nothing AndAlso CType(p, Box).rect.Contains(e.Location))
            If over Is _ItemOver Then Return
            LeaveItem()
            If over Is Nothing Then Return
            _ItemOver = over
            RaiseEvent DataItemOver(Me, New ChartDataEventArgs(over, CType(over.DataPoint, GanttItem).Key))
            If Tooltips.Display = TooltipDisplay.Never Then Return
            Dim rect As Rectangle = CType(over, Box).rect
            _ToolTip.Show(TooltipText(over), Me, rect.Left, rect.Bottom + 2)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            LeaveItem()
        End Sub

        Private Sub LeaveItem()
            If _ItemOver Is Nothing Then Return
            Dim item As Primitive = _ItemOver
            _ItemOver = Nothing
            _ToolTip.Hide(Me)
            RaiseEvent DataItemOut(Me, New ChartDataEventArgs(item, CType(item.DataPoint, GanttItem).Key))
        End Sub

        ''' <summary>Tooltips.FormatString with each token that LabelHash holds as a renderer replaced by its text.</summary>
        Private Function TooltipText(ByVal box As Primitive) As String
            Dim context As New Hashtable(box.Tags)
            context("SERIES_LABEL") = box.Series.Key
            context("ITEM_LABEL") = CType(box.DataPoint, GanttItem).Key
            Return Regex.Replace(Tooltips.FormatString, "<(\w+)>",
                Function(m)
                    Dim renderer As IRenderLabel = If(LabelHash Is Nothing, Nothing, TryCast(LabelHash(m.Groups(1).Value), IRenderLabel))
                    Return If(renderer Is Nothing, m.Value, renderer.ToString(context))
                End Function)
        End Function

    End Class

End Namespace
