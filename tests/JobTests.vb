Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Resources
Imports Infragistics.Win

''' <summary>
''' One test for each job of the program, through Form1 as the program shows it.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Starts the process directly, without the shell, so that its standard output can be read
    ''' through StandardOutput; it does not wait for the process to end.
    ''' </summary>
    Private Shared Function Run(ByVal file As String, ByVal args As String) As Process
        Return Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
    End Function

    <Fact>
    Public Sub StartOpensForm1AndCloseEndsTheProgramWithExitCode0()
        Dim button As Point
        Using probe As Form1 = ShowForm()
            ' The Close button's centre is taken in the form's client coordinates from a form
            ' shown in this process, on the assumption that the separate program lays out the same
            ' form the same way.
            button = New Point(probe.btnClose.Left + probe.btnClose.Width \ 2, probe.btnClose.Top + probe.btnClose.Height \ 2)
        End Using
        Application.DoEvents()

        ' The assembly path is quoted so that a path with spaces reaches mono as one argument.
        Dim app As Process = Run("mono", """" & GetType(Form1).Assembly.Location & """")
        Try
            ' --sync makes xdotool wait until a visible window titled exactly Form1 exists, and
            ' timeout stops it after 60 seconds; the first output line is the window id, or
            ' nothing if no such window appeared.
            Dim window As String = Run("timeout", "60 xdotool search --sync --onlyvisible --name ^Form1$").StandardOutput.ReadLine()
            Assert.False(String.IsNullOrEmpty(window), "no window titled Form1")
            Threading.Thread.Sleep(1000)
            ' --window makes the move relative to that window, so the client-area point from the
            ' probe form lands on Close; WaitForExit lets the click finish before the exit is
            ' checked.
            Run("xdotool", String.Format("mousemove --window {0} {1} {2} click 1", window, button.X, button.Y)).WaitForExit()
            ' WaitForExit(30000) gives False when the program is still running after 30 seconds,
            ' which fails the test instead of hanging it.
            Assert.True(app.WaitForExit(30000), "still running after Close")
            Assert.Equal(0, app.ExitCode)
        Finally
            ' Kills the program when an assertion failed before it ended, so that no window
            ' outlives the test.
            If Not app.HasExited Then app.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub StartSetsTheAxisRegistersTheRendererAndFillsFromTheDefaults()
        Using form As Form1 = ShowForm()
            Dim c = Chart(form)
            ' Hours counts from 9:00 on 6 Apr 2010, so the default axis spans 9:00 to 15:00.
            Assert.Equal(0.0, Hours(c.Axis.X.RangeMin))
            Assert.Equal(6.0, Hours(c.Axis.X.RangeMax))
            Assert.IsType(Of GanttTimeEntryLabelRenderer)(c.LabelHash("GanttTimeEntryLabel"))
            Dim series As GanttSeries = CType(c.Series.Single(), GanttSeries)
            Assert.Equal(2, series.Items.Count)
            Assert.All(series.Items, Sub(i) Assert.Equal(6, i.Times.Count))
            ' Two items with six entries each give only four boxes: entry 0 lies far in the past,
            ' and of the generated entries only the first two of each item start before 15:00 (1.1
            ' at 11:00 and 13:00, 1.2 at 12:00 and 14:00).
            Assert.Equal(4, DataBoxes(Draw(form)).Count)
            Assert.NotNull(form.btnClose.Image)
            Assert.NotNull(form.btnFill.Image)
        End Using
    End Sub

    <Fact>
    Public Sub FillReplacesTheDataWithGeneratedKeysIdsAndTimes()
        Using form As Form1 = ShowForm()
            form.nudNumSeries.Value = 2
            form.nudItemsPerSeries.Value = 3
            form.nudTimesPerItem.Value = 3
            form.btnFill.PerformClick()

            Dim c = Chart(form)
            ' Series keys count from 1, and item keys are "series.item".
            Assert.Equal({"1", "2"}, c.Series.Select(Function(s) s.Key))
            Dim series As GanttSeries = CType(c.Series.FromKey("2"), GanttSeries)
            Assert.Equal({"2.1", "2.2", "2.3"}, series.Items.Select(Function(i) i.Key))
            Dim times As List(Of GanttTimeEntry) = series.Items.FromKey("2.3").Times
            Assert.Equal(0, times(0).ID)
            Assert.True(times(0).Start < Now.AddYears(-99))
            ' IDs are series × 1000000 + item × 1000 + entry, so item 2.3's first generated entry
            ' is 2003001; series 2 plus item 3 puts its start at 14:00, that is 5.0, giving 5–6,
            ' 7–9 and 10–13.
            Assert.Equal({2003001, 2003002, 2003003}, times.Skip(1).Select(Function(t) t.ID))
            ' Series + item hours after 9:00, each entry one hour longer than the last, an hour apart.
            Assert.Equal({5.0, 6.0, 7.0, 9.0, 10.0, 13.0}, times.Skip(1).SelectMany(Function(t) {Hours(t.Start.Ticks), Hours(t.End.Ticks)}))

            ' The count is set through Text rather than Value; a typed 0 still leaves the first
            ' item two entries, the ID-0 entry and one more.
            form.nudTimesPerItem.Text = "0"
            form.btnFill.PerformClick()
            Assert.Equal(2, CType(c.Series(0), GanttSeries).Items(0).Times.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PrimitivesListShowsEachBoxOfTheSceneGraph()
        Using form As Form1 = ShowForm()
            Dim graph = Draw(form)
            Dim expected = DataBoxes(graph).Select(Function(p)
                                                       Dim r As Rectangle = CType(p, Box).rect
                                                       ' A row holds the primitive's index in the scene
                                                       ' graph, its type name, the rectangle's X, Y, width
                                                       ' and height, the series key and the item key.
                                                       Return {graph.IndexOf(p), "Box", r.X, r.Y, r.Width, r.Height, p.Series.Key, CType(p.DataPoint, GanttItem).Key}.Select(Function(v) v.ToString()).ToArray()
                                                   End Function)
            Assert.Equal(expected, Rows(form.ulvwPrimitives))
            Assert.Equal({"1.1", "1.1", "1.2", "1.2"}, Rows(form.ulvwPrimitives).Select(Function(r) r(7)))
        End Using
    End Sub

    <Fact>
    Public Sub OverlayBoxesAreDrawnOverTheChartAndNotListed()
        Using form As Form1 = ShowForm()
            Dim graph = Draw(form)
            ' Cast(Of Box) throws if any of the last three primitives is not a Box, so this also
            ' checks the overlays' type.
            Dim overlays = graph.Skip(graph.Count - 3).Cast(Of Box)().ToList()
            Assert.Equal({New Rectangle(500, 50, 100, 20), New Rectangle(200, 100, 200, 20), New Rectangle(100, 150, 120, 20)}, overlays.Select(Function(b) b.rect))
            Assert.All(overlays, Sub(b)
                                     Assert.Null(b.DataPoint)
                                     Assert.Equal(Color.Red.ToArgb(), b.PE.Fill.ToArgb())
                                     Assert.Equal(CByte(200), b.PE.FillOpacity)
                                     Assert.Equal(CByte(255), b.PE.StrokeOpacity)
                                 End Sub)
            ' Together with the rows matching the data boxes, this means the scene graph holds
            ' only the data boxes plus the three overlays.
            Assert.Equal(graph.Count - 3, Rows(form.ulvwPrimitives).Count)
        End Using
    End Sub

    <Fact>
    Public Sub EventsLogNumbersTheChartsEventsFromOne()
        Using form As Form1 = ShowForm()
            Dim c = Chart(form)
            Dim box = DataBoxes(Draw(form))(0)
            ' Events are raised through the chart's protected On... methods; moving onto a box
            ' centre and then to (1, 1) produces DataItemOver and DataItemOut.
            Raise(c, "OnMouseEnter", EventArgs.Empty)
            Raise(c, "OnMouseHover", EventArgs.Empty)
            MoveTo(form, Center(box))
            MoveTo(form, New Point(1, 1))
            Raise(c, "OnMouseLeave", EventArgs.Empty)

            Dim events = Rows(form.ulvwEvents)
            ' Column 0 is the running number from 1 and column 2 the event name; column 1 is only
            ' checked to be non-empty.
            Assert.Equal({"1 MouseEnter", "2 MouseHover", "3 DataItemOver", "4 DataItemOut", "5 MouseLeave"}, events.Select(Function(r) r(0) & " " & r(2)))
            Assert.All(events, Sub(r) Assert.NotEmpty(r(1)))
        End Using
    End Sub

    <Fact>
    Public Sub ItemToolTipShowsTheEntryUnderThePointerAndIsDetachedOnLeaving()
        Using form As Form1 = ShowForm()
            Dim c = Chart(form)
            Dim boxes = DataBoxes(Draw(form))
            MoveTo(form, Center(boxes(0)))
            Dim tip = form.UltraToolTipManager1.GetUltraToolTip(c)
            Assert.Equal("1.1", tip.ToolTipTitle)
            Assert.Equal(Color.MistyRose, CType(tip.Appearance, Appearance).BackColor)
            Assert.NotNull(tip.Appearance.Image)
            ' Entry 1 of item 1.1 starts two hours after 9:00, at 11:00, and lasts one hour; each
            ' line ends with <br/>, and the text begins with <hr/> under the title.
            Assert.Equal("<hr/>Series Key = '1'<br/>Item Key = '1.1'<br/>ID = '1001001'<br/>From = '6 Apr 2010 11:00 AM'<br/>To   = '6 Apr 2010 12:00 PM'<br/>", tip.ToolTipTextFormatted)

            MoveTo(form, New Point(1, 1))
            ' Leaving the boxes removes the chart's tooltip info altogether rather than disabling
            ' it.
            Assert.Null(form.UltraToolTipManager1.GetUltraToolTip(c))
            MoveTo(form, Center(boxes(2)))
            Dim nextTip = form.UltraToolTipManager1.GetUltraToolTip(c)
            ' Each box entered gets a newly built info object, not the earlier one updated.
            Assert.NotSame(tip, nextTip)
            Assert.Equal("1.2", nextTip.ToolTipTitle)
        End Using
    End Sub

    <Fact>
    Public Sub ChartToolTipTextComesFromTheRegisteredRenderer()
        Using form As Form1 = ShowForm()
            Dim c = Chart(form)
            Dim box = DataBoxes(Draw(form))(1)
            ' Box 1 is item 1.1's second generated entry, ID 1001002, from 13:00 to 15:00; the
            ' context is the box's tags plus the series and item labels.
            Dim context As New Hashtable(box.Tags) From {{"SERIES_LABEL", "1"}, {"ITEM_LABEL", "1.1"}}
            ' FormatString holds the renderer key inside angle brackets, and Trim strips them to
            ' look the renderer up in LabelHash.
            Dim renderer As IRenderLabel = CType(c.LabelHash(c.Tooltips.FormatString.Trim("<"c, ">"c)), IRenderLabel)
            Dim lines = {"Series Key = '1'", "Item Key = '1.1'", "ID = '1001002'", "From = '6 Apr 2010 01:00 PM'", "To   = '6 Apr 2010 03:00 PM'", ""}
            ' The trailing empty element gives the text a final line break, matching the <br/>
            ' that ends each line of the item tooltip.
            Assert.Equal(String.Join(Environment.NewLine, lines), renderer.ToString(context))
        End Using
    End Sub

    <Fact>
    Public Sub ZoomButtonsMoveEachEndOfTheAxisByAnHour()
        Using form As Form1 = ShowForm()
            Dim axis = Chart(form).Axis.X
            Dim before = Rows(form.ulvwPrimitives)
            ' Each zoom button moves one end of the axis by an hour: left-in raises the start,
            ' right-in lowers the end, and the out buttons undo them.
            form.btnZoomLeftIn.PerformClick()
            Assert.Equal(1.0, Hours(axis.RangeMin))
            form.btnZoomLeftOut.PerformClick()
            Assert.Equal(0.0, Hours(axis.RangeMin))
            form.btnZoomRightIn.PerformClick()
            Assert.Equal(5.0, Hours(axis.RangeMax))
            Draw(form)
            ' Drawing after a zoom refills the primitives list, so the rows now differ from those
            ' of the default axis.
            Assert.NotEqual(before, Rows(form.ulvwPrimitives))
            form.btnZoomRightOut.PerformClick()
            Assert.Equal(6.0, Hours(axis.RangeMax))
        End Using
    End Sub

    <Fact>
    Public Sub ScrollMovesTheWindowKeepingItsWidth()
        Using form As Form1 = ShowForm()
            Dim axis = Chart(form).Axis.X
            Dim steps = {
                Tuple.Create(ScrollEventType.SmallIncrement, 47, 1.0),
                Tuple.Create(ScrollEventType.SmallDecrement, 46, 0.0),
                Tuple.Create(ScrollEventType.LargeIncrement, 56, 240.0),
                Tuple.Create(ScrollEventType.LargeDecrement, 46, 0.0),
                Tuple.Create(ScrollEventType.ThumbTrack, 49, 3.0)}
            ' Each step gives the scroll event type, the bar value it carries and the expected
            ' hours after 9:00 for the axis start; the end must stay six hours later.
            For Each s In steps
                Raise(form.UltraScrollBar1, "OnScroll", New ScrollEventArgs(s.Item1, s.Item2))
                Assert.Equal(s.Item3, Hours(axis.RangeMin))
                Assert.Equal(s.Item3 + 6, Hours(axis.RangeMax))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TimeEntryLookupGivesTheEntryOfADataBox()
        Using form As Form1 = ShowForm()
            Dim box = DataBoxes(Draw(form))(1)
            Assert.True(Module1.IsTimeEntry(box))
            ' Box 1 is item 1.1's second box, so its entry index is 2, because index 0 is the ID-0
            ' entry in the past.
            Assert.Equal(2, Module1.TimeEntryIndex(box))
            Assert.Same(CType(box.DataPoint, GanttItem).Times(2), Module1.TimeEntry(box))
        End Using
    End Sub

End Class
