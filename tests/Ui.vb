Imports System.Reflection
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinListView

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user does: shown, its controls' events raised, its lists read.
''' </summary>
Friend Module Ui

    Public ReadOnly Base As New DateTime(2010, 4, 6, 9, 0, 0)

    Public Function ShowForm() As Form1
        Dim form As New Form1
        Cursor.Position = Point.Empty
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Function Chart(ByVal form As Form1) As UltraChart
        Return CType(form.Controls("UltraChart1"), UltraChart)
    End Function

    ''' <summary>Raises a control's event through its protected On... method, as the control does.</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    Public Sub MoveTo(ByVal form As Form1, ByVal at As Point)
        Raise(Chart(form), "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, at.X, at.Y, 0))
    End Sub

    Public Function Center(ByVal prim As Primitive) As Point
        Dim rect As Rectangle = CType(prim, Box).rect
        Return New Point(rect.X + rect.Width \ 2, rect.Y + rect.Height \ 2)
    End Function

    ''' <summary>Draws the chart and returns the scene graph as Form1's handler left it.</summary>
    Public Function Draw(ByVal form As Form1) As List(Of Primitive)
        Dim graph As New List(Of Primitive)
        Dim handler As UltraChart.FillSceneGraphEventHandler = Sub(sender, e) graph.AddRange(e.SceneGraph)
        AddHandler Chart(form).FillSceneGraph, handler
        Chart(form).Refresh()
        Application.DoEvents()
        RemoveHandler Chart(form).FillSceneGraph, handler
        Return graph
    End Function

    Public Function DataBoxes(ByVal graph As List(Of Primitive)) As List(Of Primitive)
        Return graph.Where(Function(p) p.DataPoint IsNot Nothing).ToList()
    End Function

    ''' <summary>The texts of a list's rows, cell by cell.</summary>
    Public Function Rows(ByVal list As UltraListView) As List(Of String())
        Dim view As ListView = CType(list.Controls(0), ListView)
        Return view.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text).ToArray()).ToList()
    End Function

    Public Function Hours(ByVal ticks As Double) As Double
        Return (New DateTime(CLng(ticks)) - Base).TotalHours
    End Function

End Module
