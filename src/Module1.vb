Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared.Styles

''' <summary>
''' A module containing logic for working with time entries.
''' </summary>
Public Module Module1

''' <summary>
''' Determines whether the given primitive represents a time entry.
''' </summary>
''' <param name="primitive">The Primitive to test.</param>
''' <returns>
''' <c>True</c> if the primitive represents a time entry; <c>False</c> otherwise.
''' </returns>
    Public Function IsTimeEntry(ByVal primitive As Primitive) As Boolean
        ' Only Box primitives can be time entries.
        Dim foundEntry As Boolean = False
        If TypeOf primitive Is Box Then
            If primitive.Tags IsNot Nothing Then
                ' A Box counts as a time entry only when it carries the index tag; untagged
                ' Boxes return False.
                foundEntry = primitive.Tags.ContainsKey(TimeEntryIndexKey(primitive))
            End If
        End If

        Return foundEntry
    End Function

''' <summary>
''' Returns the index of the time entry represented by the given primitive.
''' </summary>
''' <param name="primitive">The Primitive to check.</param>
''' <returns>The index of the time entry represented by the primitive if the primitive represents a time entry; <c>-1</c> otherwise.</returns>
    Public Function TimeEntryIndex(ByVal primitive As Primitive) As Integer
        ' -1 marks "not a time entry", so callers must check it before using it as an index.
        Dim entryIndex As Integer = -1
        If IsTimeEntry(primitive) Then
            ' CInt converts whatever object the tag holds; a non-numeric tag throws here.
            entryIndex = CInt(primitive.Tags(TimeEntryIndexKey(primitive)))
        End If
        Return entryIndex
    End Function

''' <summary>
''' Returns the <see cref="GanttTimeEntry"/> represented by the given primitive.
''' </summary>
''' <param name="primitive">The primitive to check.</param>
''' <returns>A <see cref="GanttTimeEntry"/> if the primitive represents a time entry; <c>Nothing</c> otherwise.</returns>
    Public Function TimeEntry(ByVal primitive As Primitive) As GanttTimeEntry
        ' Verify the primitive represents a timeEntry.
        Dim entry As GanttTimeEntry = Nothing

        If IsTimeEntry(primitive) Then
            ' A tagged Box's DataPoint must be a GanttItem, or CType throws.
            Dim dataPoint As GanttItem = CType(primitive.DataPoint, GanttItem)
            ' The tagged index must be valid for this item's Times list.
            entry = dataPoint.Times(TimeEntryIndex(primitive))
        End If

        Return entry
    End Function

''' <summary>
''' Returns the key of the tag used to store and retrieve the index.
''' </summary>
''' <param name="primitive">
''' The Primitive that represents a GanttTimeEntry.
''' </param>
''' <returns>The key of the tag used to store and retrieve the index.</returns>
    Public Function TimeEntryIndexKey(ByVal primitive As Primitive) As String
        ' Every primitive gets the same key, and it matches the key the label renderer reads
        ' from its context.
        Return "TIME_ENTRY_INDEX"
    End Function

End Module
