Imports System.Text
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data

''' <summary>
''' Implements a label renderer used to display tooltips.
''' </summary>
Friend Class GanttTimeEntryLabelRenderer
    Implements Infragistics.UltraChart.Resources.IRenderLabel

    Private _GanttChart As Infragistics.Win.UltraWinChart.UltraChart = Nothing

    ''' <summary>
    ''' Creates a new GanttTimeEntryLabelRenderer instance.
    ''' </summary>
    ''' <param name="chart">A reference to the gantt chart.</param>
    Public Sub New(ByVal chart As Infragistics.Win.UltraWinChart.UltraChart)
        _GanttChart = chart
    End Sub

    ''' <summary>
    ''' Called when a tooltip needs to be displayed for a primitive.
    ''' </summary>
    ''' <param name="context">
    ''' <list type="bullet">
    ''' <item>The hashtable contains the information about the primitive being labelled.</item>
    ''' </list>
    ''' </param>
    ''' <returns>The text to display in the tooltip.</returns>
    Public Overloads Function ToString(ByVal context As Hashtable) As String Implements Infragistics.UltraChart.Resources.IRenderLabel.ToString
        ' The builder stays empty, giving an empty tooltip, when tooltips are set to Never or
        ' the series key is missing or not found.
        Dim buf As New StringBuilder()

        ' Only show the tooltip if not hidden already
        If (Me._GanttChart.Tooltips.Display <> Infragistics.UltraChart.Shared.Styles.TooltipDisplay.Never) Then
            ' Any failure while reading the context or looking up the series lands in the
            ' catch, so the chart gets a short error string instead of an exception.
            Try
                ' Get the tooltip text from the primitive.
                Dim timeEntryIndex As Integer = CInt(context.Item("TIME_ENTRY_INDEX"))
                Dim seriesKey As String = CStr(context.Item("SERIES_LABEL"))
                Dim dataPointKey As String = CStr(context.Item("ITEM_LABEL"))

                If _GanttChart IsNot Nothing AndAlso _GanttChart.Series IsNot Nothing AndAlso seriesKey IsNot Nothing AndAlso seriesKey.Length > 0 Then
                    ' CType throws if the series under this key is not a GanttSeries.
                    Dim series As GanttSeries = CType(_GanttChart.Series.FromKey(seriesKey), GanttSeries)
                    If series IsNot Nothing Then
                        buf.AppendLine(String.Format("Series Key = '{0}'", series.Key))

                        Dim dataPoint As GanttItem = series.Items.FromKey(dataPointKey)
                        If dataPoint IsNot Nothing Then
                            buf.AppendLine(String.Format("Item Key = '{0}'", dataPoint.Key))
                        End If
                        If dataPoint IsNot Nothing AndAlso dataPoint.Times.Count >= timeEntryIndex Then
                            Dim timeEntry As GanttTimeEntry = dataPoint.Times(timeEntryIndex)

                            buf.AppendLine(String.Format("ID = '{0}'", timeEntry.ID))
                            ' Hours are on a 12-hour clock with an AM/PM marker, and the month
                            ' name follows the current culture.
                            buf.AppendLine(String.Format("From = '{0}'", timeEntry.Start.ToString("d MMM yyyy hh:mm tt")))
                            buf.AppendLine(String.Format("To   = '{0}'", timeEntry.End.ToString("d MMM yyyy hh:mm tt")))
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Append keeps any lines already written ahead of the error text.
                buf.Append("GanttTimeEntryLabelRenderer.ToString Error")
                ' The exception message goes only to the debug output.
                System.Diagnostics.Debug.WriteLine(String.Format("GanttTimeEntryLabelRenderer.ToString Error : {0}", ex.Message))
            End Try
        End If

        Return buf.ToString
    End Function
End Class
