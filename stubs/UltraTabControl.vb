' Stand-in for the control library's tab control, which no package registry serves: its tabs
' are handed on to a Windows Forms TabControl. Only the members the program uses are here.

Namespace Infragistics.Win.UltraWinTabControl

    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly TabControl As New TabControl With {.Dock = DockStyle.Fill, .ImageList = New ImageList}

        Public Sub New()
            Controls.Add(TabControl)
            Tabs = New UltraTabsCollection(Me)
        End Sub

        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public ReadOnly Property Tabs As UltraTabsCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraTabsCollection
        Inherits List(Of UltraTab)

        Private ReadOnly _Owner As UltraTabControl

        Friend Sub New(ByVal owner As UltraTabControl)
            _Owner = owner
        End Sub

        ''' <summary>Adds a page for each tab, showing its text, image and page control.</summary>
        Public Shadows Sub AddRange(ByVal tabs As UltraTab())
            MyBase.AddRange(tabs)
            For Each tab As UltraTab In tabs
                Dim page As New TabPage(tab.Text)
                If tab.Appearance IsNot Nothing AndAlso tab.Appearance.Image IsNot Nothing Then
                    _Owner.TabControl.ImageList.Images.Add(tab.Appearance.Image)
                    page.ImageIndex = _Owner.TabControl.ImageList.Images.Count - 1
                End If
                If tab.TabPage IsNot Nothing Then
                    tab.TabPage.Dock = DockStyle.Fill
                    page.Controls.Add(tab.TabPage)
                End If
                _Owner.TabControl.TabPages.Add(page)
            Next
        End Sub
    End Class

    Public Class UltraTab
        Public Property Appearance As AppearanceBase
        Public Property Key As String
        Public Property TabPage As UltraTabPageControl
        Public Property Text As String
    End Class

    ''' <summary>The controls a tab shows.</summary>
    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    ''' <summary>Controls shared by all tabs; it is no tab of its own.</summary>
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

End Namespace
