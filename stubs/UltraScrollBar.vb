' Stand-in for the control library's scroll bar, which no package registry serves: a Windows
' Forms HScrollBar. Only the members the program uses are here.

Namespace Infragistics.Win.UltraWinScrollBar

    Public Enum ScrollBarViewStyle
        XPExplorerBar
    End Enum

    Public Class ScrollBarLook
        Public Property Appearance As AppearanceBase
    End Class

    Public Class UltraScrollBar
        Inherits HScrollBar
        Implements ISupportInitialize

        Private _LastValue As Integer

        Public Sub New()
            ScrollBarInfo = New ScrollBarInfo(Me)
        End Sub

        Public Property NonAutoSize As Size
        Public ReadOnly Property ScrollBarInfo As ScrollBarInfo

        ''' <summary>Gives each Scroll the value before the move as OldValue.</summary>
        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(New ScrollEventArgs(se.Type, _LastValue, se.NewValue, se.ScrollOrientation))
            _LastValue = se.NewValue
        End Sub

        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            MyBase.OnValueChanged(e)
            _LastValue = Value
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ScrollBarInfo
        Private ReadOnly _Owner As UltraScrollBar

        Friend Sub New(ByVal owner As UltraScrollBar)
            _Owner = owner
        End Sub

        Public Property ButtonStyle As UIElementButtonStyle
        Public Property Enabled As Boolean
        Public Property ScrollBarLook As ScrollBarLook
        Public Property SetFocusOnClick As Boolean
        ''' <summary>
        ''' Stored only: the bar keeps the standard Windows look in this stub, whereas the library
        ''' draws it in the chosen style.
        ''' </summary>
        Public Property ViewStyle As ScrollBarViewStyle

        Public Property Value As Integer
            Get
                Return _Owner.Value
            End Get
            Set(ByVal value As Integer)
                _Owner.Value = value
            End Set
        End Property
    End Class

End Namespace
