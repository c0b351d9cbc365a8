Imports System.Reflection
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Shared.Styles

''' <summary>
''' The rules, branches and error paths that the jobs rest on.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' A primitive that is not a Box, used to show that a TIME_ENTRY_INDEX tag alone does not make
    ''' a time entry.
    ''' </summary>
    Private Class OtherPrimitive
        Inherits Primitive
    End Class

    <Fact>
    Public Sub PrimitivesOtherThanDataBoxesAreNoTimeEntries()
        Using form As Form1 = ShowForm()
            ' The last primitive is an overlay box, which has neither a data point nor tags.
            Dim untaggedBox As Primitive = Draw(form).Last()
            Dim taggedOther As New OtherPrimitive With {.Tags = New Hashtable From {{"TIME_ENTRY_INDEX", 1}}}
            For Each prim As Primitive In {untaggedBox, taggedOther}
                Assert.False(Module1.IsTimeEntry(prim))
                Assert.Equal(-1, Module1.TimeEntryIndex(prim))
                Assert.Null(Module1.TimeEntry(prim))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LabelRendererGivesNoTextOrTheErrorTextForContextsItCannotUse()
        Using form As Form1 = ShowForm()
            Dim c = Chart(form)
            Dim renderer As IRenderLabel = CType(c.LabelHash("GanttTimeEntryLabel"), IRenderLabel)
            ' Builds a label context for item 1.1 with the given series label and entry index.
            Dim context = Function(series As Object, index As Object) New Hashtable From {{"SERIES_LABEL", series}, {"ITEM_LABEL", "1.1"}, {"TIME_ENTRY_INDEX", index}}
            ' A null series or an unknown series "9" gives empty text; a non-numeric index "x"
            ' gives the fixed error text.
            Assert.Equal("", renderer.ToString(context(Nothing, 1)))
            Assert.Equal("", renderer.ToString(context("9", 1)))
            Assert.Equal("GanttTimeEntryLabelRenderer.ToString Error", renderer.ToString(context("1", "x")))
            c.Tooltips.Display = TooltipDisplay.Never
            ' With tooltips set to Never, the renderer returns empty text even for a valid
            ' context.
            Assert.Equal("", renderer.ToString(context("1", 1)))
        End Using
    End Sub

    <Fact>
    Public Sub ItemToolTipShowsOnlyTheSeriesLineWhenTheItemIsNotFound()
        Using form As Form1 = ShowForm()
            ' The private method is called through reflection with the unknown item "9.9"; the
            ' title is still that key, and only the series line follows.
            GetType(Form1).GetMethod("ShowItemToolTip", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {"1", "9.9", 1})
            Dim tip = form.UltraToolTipManager1.GetUltraToolTip(Chart(form))
            Assert.Equal("9.9", tip.ToolTipTitle)
            Assert.Equal("<hr/>Series Key = '1'<br/>", tip.ToolTipTextFormatted)
        End Using
    End Sub

    <Fact>
    Public Sub ScrollShiftsTheBarsBoundsByHalfALargeChangeAtEitherEnd()
        Using form As Form1 = ShowForm()
            Dim bar = form.UltraScrollBar1
            Dim axis = Chart(form).Axis.X
            ' At value 0, a SmallDecrement lowers both bounds by 5 while the axis start stays at
            ' 0.
            Raise(bar, "OnScroll", New ScrollEventArgs(ScrollEventType.SmallDecrement, 0))
            Assert.Equal({-5, 95}, {bar.Minimum, bar.Maximum})
            Assert.Equal(0.0, Hours(axis.RangeMin))

            ' A SmallIncrement at 85 puts the bounds back to 0..100 and moves the axis start to 85
            ' hours.
            Raise(bar, "OnScroll", New ScrollEventArgs(ScrollEventType.SmallIncrement, 85))
            Assert.Equal({0, 100}, {bar.Minimum, bar.Maximum})
            Assert.Equal(85.0, Hours(axis.RangeMin))

            ' A LargeIncrement at 95 raises the bounds to 5..105 and leaves the bar at value 90.
            Raise(bar, "OnScroll", New ScrollEventArgs(ScrollEventType.LargeIncrement, 95))
            Assert.Equal({5, 105, 90}, {bar.Minimum, bar.Maximum, bar.Value})
        End Using
    End Sub

End Class
