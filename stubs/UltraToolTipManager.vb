' Stand-in for the control library's tooltip manager, which no package registry serves: the
' showing is handed on to a Windows Forms ToolTip. Only the members the program uses are here.

Namespace Infragistics.Win.UltraWinToolTip

    ''' <summary>A tooltip's title, markup text ("&lt;br/&gt;", "&lt;hr/&gt;") and look.</summary>
    Public Class UltraToolTipInfo
        Private ReadOnly _ToolTipText As String

        ''' <summary>
        ''' The image argument is dropped in this stub, and the drawing shows only Appearance.Image,
        ''' whereas in the control library the ToolTipImage picks a standard icon that is shown in
        ''' the tip.
        ''' </summary>
        Public Sub New(ByVal toolTipText As String, ByVal image As ToolTipImage, ByVal title As String, ByVal enabled As DefaultableBoolean)
            _ToolTipText = toolTipText
            ToolTipTitle = title
            Me.Enabled = enabled
        End Sub

        Public Property ToolTipTitle As String
        Public Property ToolTipTextFormatted As String
        Public Property Appearance As AppearanceBase
        Public Property Enabled As DefaultableBoolean

        ''' <summary>The text as shown: the markup made plain.</summary>
        Friend ReadOnly Property PlainText As String
            Get
                If String.IsNullOrEmpty(ToolTipTextFormatted) Then Return _ToolTipText
                ' This stub turns both tags into plain line breaks and shows any other markup as
                ' literal text, whereas the control library renders formatted text and draws <hr/>
                ' as a horizontal rule.
                Return ToolTipTextFormatted.Replace("<br/>", Environment.NewLine).Replace("<hr/>", Environment.NewLine).TrimEnd()
            End Get
        End Property
    End Class

    ''' <summary>Shows the tooltip attached to a control when the pointer rests on it.</summary>
    Public Class UltraToolTipManager
        Inherits Component

        Private ReadOnly _Infos As New Dictionary(Of Control, UltraToolTipInfo)
        Private ReadOnly _ToolTip As New ToolTip With {.OwnerDraw = True}
        Private ReadOnly _RestTimer As New Timer With {.Interval = 500}
        Private ReadOnly _TitleFont As New Font(Control.DefaultFont, FontStyle.Bold)
        Private _Control As Control
        Private _Shown As UltraToolTipInfo

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            AddHandler _RestTimer.Tick, AddressOf ShowToolTip
            AddHandler _ToolTip.Popup, AddressOf SizeToolTip
            AddHandler _ToolTip.Draw, AddressOf DrawToolTip
        End Sub

        Public Property ContainingControl As ContainerControl

        Public Function GetUltraToolTip(ByVal control As Control) As UltraToolTipInfo
            Dim info As UltraToolTipInfo = Nothing
            _Infos.TryGetValue(control, info)
            Return info
        End Function

        Public Sub SetUltraToolTip(ByVal control As Control, ByVal info As UltraToolTipInfo)
            If info Is Nothing Then
                _Infos.Remove(control)
                Return
            End If
            If Not _Infos.ContainsKey(control) Then
                AddHandler control.MouseMove, AddressOf RestartTimer
                AddHandler control.MouseLeave, Sub() HideToolTip()
            End If
            _Infos(control) = info
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                _RestTimer.Dispose()
                _ToolTip.Dispose()
                _TitleFont.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Sub HideToolTip()
            _RestTimer.Stop()
            If _Control IsNot Nothing Then _ToolTip.Hide(_Control)
            _Shown = Nothing
        End Sub

        Private Sub RestartTimer(ByVal sender As Object, ByVal e As MouseEventArgs)
            If _Shown IsNot Nothing Then Return
            _Control = CType(sender, Control)
            _RestTimer.Stop()
            _RestTimer.Start()
        End Sub

        Private Sub ShowToolTip(ByVal sender As Object, ByVal e As EventArgs)
            _RestTimer.Stop()
            Dim info As UltraToolTipInfo = GetUltraToolTip(_Control)
            If info Is Nothing OrElse info.Enabled = DefaultableBoolean.False Then Return
            _Shown = info
            Dim at As Point = _Control.PointToClient(Cursor.Position)
            _ToolTip.Show(info.PlainText, _Control, at.X + 16, at.Y + 16)
        End Sub

        Private Function Title() As String
            Return If(_Shown.ToolTipTitle, "")
        End Function

        Private Sub SizeToolTip(ByVal sender As Object, ByVal e As PopupEventArgs)
            If _Shown Is Nothing Then Return
            Dim titleSize As Size = TextRenderer.MeasureText(Title(), _TitleFont)
            Dim textSize As Size = TextRenderer.MeasureText(_Shown.PlainText, Control.DefaultFont)
            e.ToolTipSize = New Size(Math.Max(titleSize.Width, textSize.Width) + 32, titleSize.Height + textSize.Height + 12)
        End Sub

        ''' <summary>Draws the info's back colour and image, its title in bold, then its text.</summary>
        Private Sub DrawToolTip(ByVal sender As Object, ByVal e As DrawToolTipEventArgs)
            If _Shown Is Nothing Then Return
            Dim look As Appearance = TryCast(_Shown.Appearance, Appearance)
            e.Graphics.Clear(If(look Is Nothing, SystemColors.Info, look.BackColor))
            e.DrawBorder()
            If _Shown.Appearance IsNot Nothing AndAlso _Shown.Appearance.Image IsNot Nothing Then e.Graphics.DrawImage(_Shown.Appearance.Image, 4, 4, 16, 16)
            e.Graphics.DrawString(Title(), _TitleFont, Brushes.Black, 24, 4)
            e.Graphics.DrawString(_Shown.PlainText, Control.DefaultFont, Brushes.Black, 24, 8 + _TitleFont.Height)
        End Sub
    End Class

End Namespace
