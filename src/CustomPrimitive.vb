''' <summary>
''' Describes a box drawn over the chart at a fixed pixel position.
''' </summary>
Public Class CustomPrimitive

    Private _Name As String
    Private _X As Integer
    Private _Y As Integer
    Private _Width As Integer
    Private _Height As Integer

    ''' <summary>
    ''' Creates a new CustomPrimitive instance.
    ''' </summary>
    ''' <param name="name">The name of the box.</param>
    ''' <param name="x">The left edge, in pixels.</param>
    ''' <param name="y">The top edge, in pixels.</param>
    ''' <param name="width">The width, in pixels.</param>
    ''' <param name="height">The height, in pixels.</param>
    Public Sub New(ByVal name As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
        _Name = name
        _X = x
        _Y = y
        _Width = width
        _Height = height
    End Sub

    ''' <summary>
    ''' The left edge, in pixels.
    ''' </summary>
    Public ReadOnly Property X() As Integer
        Get
            Return _X
        End Get
    End Property

    ''' <summary>
    ''' The top edge, in pixels.
    ''' </summary>
    Public ReadOnly Property Y() As Integer
        Get
            Return _Y
        End Get
    End Property

    ''' <summary>
    ''' The width, in pixels.
    ''' </summary>
    Public ReadOnly Property Width() As Integer
        Get
            Return _Width
        End Get
    End Property

    ''' <summary>
    ''' The height, in pixels.
    ''' </summary>
    Public ReadOnly Property Height() As Integer
        Get
            Return _Height
        End Get
    End Property

End Class
