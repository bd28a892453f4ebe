' Stand-in for the Guna.UI2 WinForms control library (not served here): the enumerations the
' designer code names. Only the members src/ uses are declared.

Namespace Guna.UI2.WinForms.Enums

    ''' <summary>How the thumb of a Guna2VScrollBar is drawn.</summary>
    Public Enum ThumbStyle
        Normal
        Fluent
        Inset
        Line
        Round
        Straight
        AlwaysVisible
    End Enum

    ''' <summary>Shape of a control's shadow.</summary>
    Public Enum ShadowMode
        Circle
    End Enum

End Namespace

Namespace Guna.UI2.WinForms

    ''' <summary>Where a Guna2TabControl shows its tab buttons.</summary>
    Public Enum TabMenuOrientation
        HorizontalTop
        VerticalLeft
    End Enum

End Namespace

Namespace Guna.UI2.AnimatorNS

    Public Enum DecorationType
        None
    End Enum

End Namespace
