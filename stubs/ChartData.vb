' Stand-in for the chart library's Gantt data types, which no package registry serves.
' Only the members the program uses are here.

Imports Infragistics.UltraChart.Data.Series

Namespace Infragistics.UltraChart.Data.Series

    ''' <summary>A series of the chart, found by its key.</summary>
    Public Interface ISeries
        ReadOnly Property Key As String
    End Interface

    ''' <summary>The chart's series; any change draws the chart anew.</summary>
    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of ISeries)

        Private ReadOnly _Owner As Control

        Public Sub New(ByVal owner As Control)
            _Owner = owner
        End Sub

        Public Function FromKey(ByVal key As String) As ISeries
            Return Me.FirstOrDefault(Function(s) s.Key = key)
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ISeries)
            MyBase.InsertItem(index, item)
            _Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _Owner.Invalidate()
        End Sub
    End Class

End Namespace

Namespace Infragistics.UltraChart.Data

    ''' <summary>A series of Gantt items; each item is a row of the chart.</summary>
    Public Class GanttSeries
        Implements ISeries

        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String Implements ISeries.Key
        Public ReadOnly Property Items As New GanttItemCollection
    End Class

    Public Class GanttItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GanttItem)

        Public Shadows Function Add(ByVal item As GanttItem) As GanttItem
            MyBase.Add(item)
            Return item
        End Function

        Public Function FromKey(ByVal key As String) As GanttItem
            Return Me.FirstOrDefault(Function(i) i.Key = key)
        End Function
    End Class

    ''' <summary>A row of the chart: its time entries.</summary>
    Public Class GanttItem
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Times As New List(Of GanttTimeEntry)
    End Class

    ''' <summary>A span of time in a row.</summary>
    Public Class GanttTimeEntry
        Public Sub New(ByVal start As DateTime, ByVal [end] As DateTime, ByVal id As Integer, ByVal linkToId As Integer, ByVal owner As String, ByVal percentComplete As Double)
            Me.Start = start
            Me.End = [end]
            Me.ID = id
        End Sub

        Public ReadOnly Property Start As DateTime
        Public ReadOnly Property [End] As DateTime
        Public ReadOnly Property ID As Integer
    End Class

End Namespace
