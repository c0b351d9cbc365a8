' Builds a demo form around a Gantt chart. It generates series, items and time entries from three
' numeric inputs, lists every Box primitive the chart draws, and overlays a few custom boxes. It
' also logs mouse and data-item events and shows a formatted tooltip for the hovered time entry.
' Load configures the axis, label renderer and tooltip appearance before Shown fills the chart.
' FillSceneGraph then runs on each render and reads the custom-box list that CreateChartData
' rebuilds. The zoom buttons and scroll bar pan or resize the X axis window, whose bounds are
' DateTime tick counts held as numbers.
Imports System.Text
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Win
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Resources.Appearance


Public Class Form1

    ''' <summary>
    ''' Rebuilt by CreateChartData and read on every FillSceneGraph pass, so changes here only
    ''' appear after the chart redraws.
    ''' </summary>
    Private _CustomPrimitives As New List(Of CustomPrimitive)
    Private _LineColor As Color = Color.Red
    ''' <summary>
    ''' Solid line with triangle caps at both ends, shared by every overlay box.
    ''' </summary>
    Private _LineStyle As New Infragistics.UltraChart.Shared.Styles.LineStyle(Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle, Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle, Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid)
    ''' <summary>
    ''' A single appearance object shared by every tooltip shown; ShowItemToolTip sets its image
    ''' each time.
    ''' </summary>
    Private _ToolTipAppearance As New Appearance

#Region "EventListColumnKey"

    ''' <summary>
    ''' Member names double as the column keys of the event list, so renaming a member breaks the
    ''' SubItems lookups in AddEvent.
    ''' </summary>
    Public Enum EventListColumnKey As Short
        Time
        Name
    End Enum

#End Region ' EventListColumnKey


#Region "PrimitiveListColumnKey"

    ''' <summary>
    ''' Member names are used as column keys in the primitive list, so they must match the list's
    ''' column keys exactly.
    ''' </summary>
    Public Enum PrimitiveListColumnKey As Short
        Type
        X
        Y
        W
        H
        GanttSeries
        GanttItem
    End Enum

#End Region ' PrimitiveListColumnKey


#Region "Page Event Handlers"

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupControls()
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Chart data is filled only after Load has set the axis range and label renderer.
        CreateChartData()
    End Sub

#End Region ' Page Event Handlers


#Region "Chart Event Handlers"

    Private Sub UltraChart1_FillSceneGraph(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.FillSceneGraphEventArgs) Handles UltraChart1.FillSceneGraph

        ' Skips the pass while the form's window handle does not yet exist, so neither the list
        ' nor the overlay boxes are touched then.
        If Not Me.IsHandleCreated Then Exit Sub

        ' Counts every scene-graph entry, including Nothing and non-Box entries. The listed
        ' numbers are therefore positions in the whole scene graph, not a count of boxes.
        Dim primIndex As Integer = 0
        Me.ulvwPrimitives.Items.Clear()
        For Each prim As Primitive In e.SceneGraph
            If Not prim Is Nothing Then
                If TypeOf prim Is Box Then

                    Dim prim_item As New UltraListViewItem(primIndex.ToString)
                    prim_item.Value = primIndex
                    Me.ulvwPrimitives.Items.Add(prim_item)

                    prim_item.SubItems(PrimitiveListColumnKey.Type.ToString).Value = prim.GetType.Name
                    If Not prim.Series Is Nothing Then prim_item.SubItems(PrimitiveListColumnKey.GanttSeries.ToString).Value = prim.Series.Key
                    ' DataPoint is checked before the cast because boxes such as axis or
                    ' background shapes carry no GanttItem.
                    If Not prim.DataPoint Is Nothing AndAlso TypeOf prim.DataPoint Is GanttItem Then prim_item.SubItems(PrimitiveListColumnKey.GanttItem.ToString).Value = CType(prim.DataPoint, GanttItem).Key

                    Dim box As Box = CType(prim, Box)
                    prim_item.SubItems(PrimitiveListColumnKey.X.ToString).Value = box.rect.X
                    prim_item.SubItems(PrimitiveListColumnKey.Y.ToString).Value = box.rect.Y
                    prim_item.SubItems(PrimitiveListColumnKey.W.ToString).Value = box.rect.Width
                    prim_item.SubItems(PrimitiveListColumnKey.H.ToString).Value = box.rect.Height
                End If
            End If
            primIndex = primIndex + 1
        Next

        ' Overlay boxes are appended after listing, so they never appear in the primitive list.
        For Each prim As CustomPrimitive In _CustomPrimitives
            Dim point As New System.Drawing.Point(prim.X, prim.Y)
            Dim b As Box = New Box(point, prim.Width, prim.Height, _LineStyle)
            b.lineStyle = _LineStyle
            b.PE.Fill = _LineColor
            ' Opacity 200 of 255 keeps the fill partly see-through over the Gantt bars.
            b.PE.FillOpacity = 200
            b.PE.StrokeWidth = 1
            b.PE.StrokeOpacity = 255
            b.PE.Stroke = _LineColor
            ' HitTest caps let the chart include these boxes in mouse hit testing.
            b.Caps = PCaps.HitTest
            e.SceneGraph.Add(b)
        Next


    End Sub

#Region "Tooltips"

    Private Sub UltraChart1_DataItemOut(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles UltraChart1.DataItemOut
        AddEvent("DataItemOut")
        UltraToolTipManager1.HideToolTip()
        ' Clearing the tooltip info makes the next ShowItemToolTip build a fresh UltraToolTipInfo.
        UltraToolTipManager1.SetUltraToolTip(UltraChart1, Nothing)
    End Sub

    Private Sub UltraChart1_DataItemOver(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles UltraChart1.DataItemOver
        AddEvent("DataItemOver")
        ' The data point's column label is used as the Gantt item key for the lookup in
        ' ShowItemToolTip.
        ShowItemToolTip(e.Primitive.Series.Key, e.ColumnLabel, Module1.TimeEntryIndex(e.Primitive))
    End Sub


    Private Sub UltraChart1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraChart1.MouseEnter
        AddEvent("MouseEnter")
    End Sub

    Private Sub UltraChart1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraChart1.MouseHover
        AddEvent("MouseHover")
    End Sub

    Private Sub UltraChart1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraChart1.MouseLeave
        AddEvent("MouseLeave")
    End Sub

#End Region ' Tooltips

#End Region ' Chart Event Handlers


#Region "Control Event Handlers"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close alone would only dispose the form; End then terminates the whole process.
        Me.Close()
        End
    End Sub

    Private Sub btnFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFill.Click
        Try
            CreateChartData()
        Catch ex As Exception
            ' CreateChartData wraps every failure in an outer exception, so the original message
            ' is on InnerException.
            Dim msg As String = ex.InnerException.Message
            Dim title As String = String.Format("{0}.Fill Error", Me.GetType.Name)
            MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnZoomLeftIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomLeftIn.Click
        ' Moving the start one hour later narrows the window from the left. For example, a
        ' 9:00–15:00 view becomes 10:00–15:00.
        UltraChart1.Axis.X.RangeMin = New DateTime(CType(UltraChart1.Axis.X.RangeMin, Long)).AddHours(1).Ticks
    End Sub

    Private Sub btnZoomLeftOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomLeftOut.Click
        UltraChart1.Axis.X.RangeMin = New DateTime(CType(UltraChart1.Axis.X.RangeMin, Long)).AddHours(-1).Ticks
    End Sub

    Private Sub btnZoomRightOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomRightOut.Click
        UltraChart1.Axis.X.RangeMax = New DateTime(CType(UltraChart1.Axis.X.RangeMax, Long)).AddHours(1).Ticks
    End Sub

    Private Sub btnZoomRightIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomRightIn.Click
        UltraChart1.Axis.X.RangeMax = New DateTime(CType(UltraChart1.Axis.X.RangeMax, Long)).AddHours(-1).Ticks
    End Sub

    Private Sub UltraScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles UltraScrollBar1.Scroll
        ' Only values inside the bar's range move the chart.
        If UltraScrollBar1.Minimum <= e.NewValue And e.NewValue <= UltraScrollBar1.Maximum Then
            Dim sv As DateTime = New DateTime(CType(UltraChart1.Axis.X.RangeMin, Long))
            ' Window width in ticks, kept so panning moves both ends and preserves the zoom.
            Dim spacing As Double = UltraChart1.Axis.X.RangeMax - UltraChart1.Axis.X.RangeMin

            ' Large steps move by whole days and small steps or thumb drags by hours, each by the
            ' change in scroll value. A LargeIncrement from 10 to 20 shifts the start 10 days.
            ' Other event types, such as EndScroll, leave the start unchanged.
            Select Case e.Type
                Case System.Windows.Forms.ScrollEventType.LargeDecrement
                    sv = sv.AddDays(CType(e.NewValue - e.OldValue, Short))
                Case System.Windows.Forms.ScrollEventType.LargeIncrement
                    sv = sv.AddDays(CType(e.NewValue - e.OldValue, Short))
                Case System.Windows.Forms.ScrollEventType.SmallDecrement
                    sv = sv.AddHours(CType(e.NewValue - e.OldValue, Short))
                Case System.Windows.Forms.ScrollEventType.SmallIncrement
                    sv = sv.AddHours(CType(e.NewValue - e.OldValue, Short))
                Case System.Windows.Forms.ScrollEventType.ThumbTrack
                    sv = sv.AddHours(CType(e.NewValue - e.OldValue, Short))
            End Select

            ' A large step that would pass the end is clamped so the thumb stays a full
            ' LargeChange below Maximum.
            If e.Type = System.Windows.Forms.ScrollEventType.LargeIncrement AndAlso UltraScrollBar1.Maximum <= e.NewValue + UltraScrollBar1.LargeChange Then
                UltraScrollBar1.Value = UltraScrollBar1.Maximum - UltraScrollBar1.LargeChange
            End If

                ' Reaching the minimum slides the bar's range down by half a LargeChange instead
                ' of panning. This leaves room to keep scrolling left.
                If e.NewValue = UltraScrollBar1.Minimum Then
                    UltraScrollBar1.Minimum -= UltraScrollBar1.LargeChange / 2
                    UltraScrollBar1.Maximum -= UltraScrollBar1.LargeChange / 2
                Else
                    ' RangeMax is set from the new start plus the saved width, so the visible span
                    ' stays the same length.
                    UltraChart1.Axis.X.RangeMin = sv.Ticks
                    UltraChart1.Axis.X.RangeMax = sv.Ticks + spacing
                End If

                ' Near the top, the range slides up the same way so scrolling right can continue.
                If e.NewValue + UltraScrollBar1.LargeChange >= UltraScrollBar1.Maximum Then
                    UltraScrollBar1.Minimum += UltraScrollBar1.LargeChange / 2
                    UltraScrollBar1.Maximum += UltraScrollBar1.LargeChange / 2
                End If
        End If
    End Sub

#End Region ' Control Event Handlers


#Region "Methods"

    Private Sub AddEvent(ByVal name As String)
        Try
            ' The count is read before Add, so numbering starts at 1 and grows by one per event.
            Dim item As New UltraListViewItem(CStr(ulvwEvents.Items.Count + 1))
            item.Value = ulvwEvents.Items.Count + 1
            ulvwEvents.Items.Add(item)
            item.SubItems(EventListColumnKey.Time.ToString).Value = Now.ToShortTimeString
            item.SubItems(EventListColumnKey.Name.ToString).Value = name
            ' Scrolls the list so the newest event stays visible.
            item.BringIntoView()
        Catch ex As Exception
            Throw New Exception(String.Format("{0}.AddEvent Error", Me.GetType.Name), ex)
        End Try
    End Sub

    Private Sub CreateChartData()

        Try
            ' Clearing first makes repeated Fill clicks replace the data rather than add to it.
            UltraChart1.Series.Clear()

            ' Same start as the initial axis window in SetupControls, so the first entries fall
            ' inside the visible range.
            Dim baseDatetime As DateTime = CType("6 April 2010 9:00 am", Date)
            For series As Integer = 1 To CType(nudNumSeries.Value, Integer)
                Dim s As New GanttSeries(String.Format("{0}", series))
                For item As Integer = 1 To CType(nudItemsPerSeries.Value, Integer)
                    Dim gi As GanttItem = CType(s.Items.Add(New GanttItem(String.Format("{0}.{1}", series, item))), GanttItem)

                    ' Each item's first Times entry lies a century before now, far left of any
                    ' axis window shown. It has ID 0, so the generated entries start at index 1 of
                    ' Times.
                    Dim gte0 As New GanttTimeEntry(Now.AddYears(-100), Now.AddYears(-100).AddHours(1), 0, -1, String.Format("{0}.{1}", series, item), 100)
                    gi.Times.Add(gte0)

                    ' The offset staggers items: series 1 item 1 starts at 11:00 and series 2 item
                    ' 3 at 14:00.
                    Dim currentDateTime As DateTime = baseDatetime.AddHours(series + item)
                    Dim itemEndDateTime As DateTime = currentDateTime
                    For time As Integer = 1 To CType(nudTimesPerItem.Value, Integer)
                        ' Entry number time lasts time hours and a one-hour gap follows. For
                        ' series 1 item 1 this gives 11:00–12:00, 13:00–15:00, then 16:00–19:00.
                        itemEndDateTime = currentDateTime.AddHours(time)
                        ' Zero-padded parts form a unique numeric ID while each value stays below
                        ' 1000. Series 2, item 3, time 4 gives "002003004", which parses to
                        ' 2003004.
                        Dim id As String = series.ToString("000") & item.ToString("000") & time.ToString("000")
                        Dim timeID As Integer = Int32.Parse(id)
                        Dim gte As New GanttTimeEntry(currentDateTime, itemEndDateTime, timeID, -1, String.Format("{0}.{1}", series, item), 100)
                        gi.Times.Add(gte)
                        currentDateTime = itemEndDateTime.AddHours(1)
                    Next
                Next
                UltraChart1.Series.Add(s)
            Next

            ' Three fixed overlay boxes replace any earlier ones; FillSceneGraph draws them on the
            ' next render.
            _CustomPrimitives.Clear()
            _CustomPrimitives.Add(New CustomPrimitive("First", 500, 50, 100, 20))
            _CustomPrimitives.Add(New CustomPrimitive("Second", 200, 100, 200, 20))
            _CustomPrimitives.Add(New CustomPrimitive("Thiid", 100, 150, 120, 20))

        Catch ex As Exception
            Throw New Exception(String.Format("{0}.CreateChartData Error", Me.GetType.Name), ex)
        End Try
    End Sub

    Private Sub SetupControls()

        Try

            ' An empty image size drops the per-item image space in both detail lists.
            ulvwPrimitives.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
            ulvwEvents.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty

            UltraChart1.Axis.X.RangeMin = CType("6 April 2010 9:00 am", Date).Ticks
            ' The initial window spans six hours starting at the same base time CreateChartData
            ' uses.
            UltraChart1.Axis.X.RangeMax = CType("6 April 2010 9:00 am", Date).AddHours(6).Ticks


            Dim labels As New Hashtable
            ' Registers a renderer in the chart's label hash under this key, so label formats can
            ' refer to it by that name.
            labels.Add("GanttTimeEntryLabel", New GanttTimeEntryLabelRenderer(UltraChart1))
            UltraChart1.LabelHash = labels


            _ToolTipAppearance.BackColor = Color.MistyRose

        Catch ex As Exception
            Throw New Exception(String.Format("{0}.SetupControls Error", Me.GetType.Name), ex)
        End Try
    End Sub

#Region "ShowItemToolTip"

    Private Sub ShowItemToolTip(ByVal seriesKey As String, ByVal itemKey As String, ByVal timeEntryIndex As Integer)

        Try
            ' Reuses an existing tooltip while the pointer stays over data items; DataItemOut
            ' clears it.
            Dim ultraToolTip As UltraToolTipInfo = UltraToolTipManager1.GetUltraToolTip(UltraChart1)
            If ultraToolTip Is Nothing Then
                ultraToolTip = New UltraToolTipInfo(String.Empty, ToolTipImage.Info, itemKey, DefaultableBoolean.True)
                UltraToolTipManager1.SetUltraToolTip(UltraChart1, ultraToolTip)
            End If

            Dim sb As New StringBuilder()
            ' Lines are built with AppendLine and converted to formatted-text breaks below,
            ' because the tooltip uses formatted text, not plain newlines.
            sb.Append("<hr/>")

            Dim series As GanttSeries = CType(UltraChart1.Series.FromKey(seriesKey), GanttSeries)
            sb.AppendLine(String.Format("Series Key = '{0}'", series.Key))
            Dim item As GanttItem = series.Items.FromKey(itemKey)
            ' When the item key is not found, the tooltip shows only the series line.
            If Not item Is Nothing Then
                sb.AppendLine(String.Format("Item Key = '{0}'", item.Key))
                ' The index from the hovered primitive selects the entry, and index 0 is the old
                ' entry added first in CreateChartData.
                Dim timeEntry As GanttTimeEntry = item.Times(timeEntryIndex)
                sb.AppendLine(String.Format("ID = '{0}'", timeEntry.ID))
                sb.AppendLine(String.Format("From = '{0}'", timeEntry.Start.ToString("d MMM yyyy hh:mm tt")))
                sb.AppendLine(String.Format("To   = '{0}'", timeEntry.End.ToString("d MMM yyyy hh:mm tt")))
            End If

            With ultraToolTip
                .ToolTipTitle = itemKey
                .Appearance = _ToolTipAppearance
                ' Setting Image here also changes the shared _ToolTipAppearance, so every tooltip
                ' carries this image.
                .Appearance.Image = My.Resources.Employee
                ' Each newline becomes a break tag so the lines render separately in formatted
                ' text.
                .ToolTipTextFormatted = sb.ToString.Replace(Environment.NewLine, "<br/>")
                .Enabled = DefaultableBoolean.True
            End With

        Catch ex As Exception
            Throw New Exception(String.Format("{0}.ShowItemToolTip Error", Me.GetType.Name), ex)
        End Try
    End Sub

#End Region ' ShowItemToolTip


#End Region ' Methods


End Class
