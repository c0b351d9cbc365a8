' Stand-in for the control library's shared appearance and enum types, which no package
' registry serves. Only the members the program uses are here.

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum UIElementButtonStyle
        Borderless90
    End Enum

    Public Enum ToolTipImage
        Info
    End Enum

    Public Class AppearanceBase
        Public Property Image As Image
    End Class

    Public Class Appearance
        Inherits AppearanceBase
        Public Property BackColor As Color
        Public Property BorderColor As Color
    End Class

End Namespace
