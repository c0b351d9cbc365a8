' Stand-in for the control library's list view, which no package registry serves: a details
' list handed on to a Windows Forms ListView. Only the members the program uses are here.

Namespace Infragistics.Win.UltraWinListView

    Public Enum UltraListViewStyle
        Details
    End Enum

    Public Class UltraListView
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly List As New ListView With {.Dock = DockStyle.Fill, .View = System.Windows.Forms.View.Details}

        Public Sub New()
            MainColumn = New UltraListViewMainColumn
            List.Columns.Add(MainColumn.Header)
            Controls.Add(List)
            SubItemColumns = New UltraListViewSubItemColumnsCollection(Me)
            Items = New UltraListViewItemsCollection(Me)
            ViewSettingsDetails = New UltraListViewDetailsSettings(Me)
        End Sub

        Public ReadOnly Property MainColumn As UltraListViewMainColumn
        Public ReadOnly Property SubItemColumns As UltraListViewSubItemColumnsCollection
        Public ReadOnly Property Items As UltraListViewItemsCollection
        Public ReadOnly Property ViewSettingsDetails As UltraListViewDetailsSettings
        ''' <summary>
        ''' Stored only: the inner ListView stays in details view in this stub, whereas the
        ''' library's control lays its items out by this style.
        ''' </summary>
        Public Property View As UltraListViewStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraListViewDetailsSettings
        Private ReadOnly _Owner As UltraListView

        Friend Sub New(ByVal owner As UltraListView)
            _Owner = owner
        End Sub

        Public Property FullRowSelect As Boolean
            Get
                Return _Owner.List.FullRowSelect
            End Get
            Set(ByVal value As Boolean)
                _Owner.List.FullRowSelect = value
            End Set
        End Property

        ''' <summary>
        ''' Stored only and never passed to the inner ListView in this stub, whereas the library
        ''' sizes item images by it.
        ''' </summary>
        Public Property ImageSize As Size
    End Class

    ''' <summary>A column: its heading and width.</summary>
    Public MustInherit Class UltraListViewColumnBase
        Friend ReadOnly Header As New ColumnHeader

        Public Property Text As String
            Get
                Return Header.Text
            End Get
            Set(ByVal value As String)
                Header.Text = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return Header.Width
            End Get
            Set(ByVal value As Integer)
                Header.Width = value
            End Set
        End Property
    End Class

    ''' <summary>The first column, showing each item's text.</summary>
    Public Class UltraListViewMainColumn
        Inherits UltraListViewColumnBase
    End Class

    Public Class UltraListViewSubItemColumn
        Inherits UltraListViewColumnBase

        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub

        Public Property Key As String
        Public Property DataType As Type
    End Class

    Public Class UltraListViewSubItemColumnsCollection
        Inherits List(Of UltraListViewSubItemColumn)

        Private ReadOnly _Owner As UltraListView

        Friend Sub New(ByVal owner As UltraListView)
            _Owner = owner
        End Sub

        Public Shadows Sub AddRange(ByVal columns As UltraListViewSubItemColumn())
            MyBase.AddRange(columns)
            For Each column As UltraListViewSubItemColumn In columns
                _Owner.List.Columns.Add(column.Header)
            Next
        End Sub
    End Class

    Public Class UltraListViewItemsCollection
        Private ReadOnly _Owner As UltraListView

        Friend Sub New(ByVal owner As UltraListView)
            _Owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _Owner.List.Items.Count
            End Get
        End Property

        Public Sub Add(ByVal item As UltraListViewItem)
            _Owner.List.Items.Add(item.Item)
            item.Owner = _Owner
        End Sub

        Public Sub Clear()
            _Owner.List.Items.Clear()
        End Sub
    End Class

    ''' <summary>A row: its value in the main column and its sub-items by column key.</summary>
    Public Class UltraListViewItem
        Friend ReadOnly Item As New ListViewItem
        Private ReadOnly _SubItems As New Dictionary(Of String, UltraListViewSubItem)
        Private _Value As Object
        Private _Owner As UltraListView

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
            Get
                Return _Value
            End Get
            Set(ByVal value As Object)
                _Value = value
                Item.Text = Convert.ToString(value)
            End Set
        End Property

        Public ReadOnly Property SubItems(ByVal key As String) As UltraListViewSubItem
            Get
                If Not _SubItems.ContainsKey(key) Then _SubItems(key) = New UltraListViewSubItem(Me, key)
                Return _SubItems(key)
            End Get
        End Property

        Friend Property Owner As UltraListView
            Get
                Return _Owner
            End Get
            Set(ByVal value As UltraListView)
                _Owner = value
                For Each subItem As UltraListViewSubItem In _SubItems.Values
                    subItem.Show()
                Next
            End Set
        End Property

        Public Sub BringIntoView()
            Item.EnsureVisible()
        End Sub
    End Class

    ''' <summary>A cell, shown in the column with its key once its item is in a list.</summary>
    Public Class UltraListViewSubItem
        Private ReadOnly _Item As UltraListViewItem
        Private ReadOnly _Key As String
        Private _Value As Object

        Friend Sub New(ByVal item As UltraListViewItem, ByVal key As String)
            _Item = item
            _Key = key
        End Sub

        Public Property Value As Object
            Get
                Return _Value
            End Get
            Set(ByVal value As Object)
                _Value = value
                Show()
            End Set
        End Property

        Friend Sub Show()
            If _Item.Owner Is Nothing Then Return
            Dim index As Integer = _Item.Owner.SubItemColumns.FindIndex(Function(c) c.Key = _Key) + 1
            If index = 0 Then Return
            Dim cells As ListViewItem.ListViewSubItemCollection = _Item.Item.SubItems
            While cells.Count <= index
                cells.Add("")
            End While
            cells(index).Text = Convert.ToString(_Value)
        End Sub
    End Class

End Namespace
