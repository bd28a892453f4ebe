' Stand-in for the Guna.UI2 WinForms control library (not served here): the buttons, check boxes
' and radio buttons. They are the WinForms controls underneath (a button is a Button, so it can be
' a form's AcceptButton), with the Guna styling members kept as plain properties.

Namespace Guna.UI2.WinForms

    ''' <summary>What Guna2Button, Guna2GradientButton, Guna2GradientTileButton and Guna2ImageButton
    ''' share: a flat Button drawn in FillColor (CheckedState.FillColor while Checked), its image
    ''' drawn at ImageSize.</summary>
    Public Class Guna2ButtonBase
        Inherits Button

        Private _checked As Boolean
        Private _fill As Color
        Private _image As Image
        Private _imageSize As New Size(20, 20)
        Private _border As Color
        Private _thickness As Integer
        Private _textAlign As HorizontalAlignment = HorizontalAlignment.Center
        Private _imageAlign As HorizontalAlignment = HorizontalAlignment.Center

        Public Sub New()
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
            UseVisualStyleBackColor = False
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        ''' <summary>
        ''' Of these four state styles, only CheckedState.FillColor is read (in ApplyFill). In this
        ''' stub, hover, pressed and disabled colours never change the look; Guna repaints the
        ''' button in them.
        ''' </summary>
        Public ReadOnly Property CheckedState As New Guna2StateStyle
        Public ReadOnly Property DisabledState As New Guna2StateStyle
        Public ReadOnly Property HoverState As New Guna2StateStyle
        Public ReadOnly Property PressedState As New Guna2StateStyle
        ''' <summary>
        ''' BorderRadius, FillColor2, GradientMode, the offsets and ImageRotate are only stored
        ''' here. Guna draws rounded corners, a FillColor-to-FillColor2 gradient on gradient
        ''' buttons, and shifted or rotated image and text.
        ''' </summary>
        Public Property BorderRadius As Integer
        Public Property FillColor2 As Color
        Public Property GradientMode As LinearGradientMode
        Public Property ImageOffset As Point
        Public Property ImageRotate As Single
        Public Property PressedColor As Color
        Public Property TextOffset As Point
        Public Property UseTransparentBackground As Boolean

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                ApplyFill()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fill
            End Get
            Set(value As Color)
                _fill = value
                ApplyFill()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value
                If Usable(value) Then FlatAppearance.BorderColor = value
            End Set
        End Property

        Public Property BorderThickness As Integer
            Get
                Return _thickness
            End Get
            Set(value As Integer)
                _thickness = value
                FlatAppearance.BorderSize = Math.Max(0, value)
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                MyBase.Image = Scaled(_image, _imageSize)
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value
                MyBase.Image = Scaled(_image, _imageSize)
            End Set
        End Property

        Public Shadows Property TextAlign As HorizontalAlignment
            Get
                Return _textAlign
            End Get
            Set(value As HorizontalAlignment)
                _textAlign = value
                MyBase.TextAlign = Align(value)
            End Set
        End Property

        Public Shadows Property ImageAlign As HorizontalAlignment
            Get
                Return _imageAlign
            End Get
            Set(value As HorizontalAlignment)
                _imageAlign = value
                MyBase.ImageAlign = Align(value)
            End Set
        End Property

        Private Shared Function Align(h As HorizontalAlignment) As ContentAlignment
            If h = HorizontalAlignment.Left Then Return ContentAlignment.MiddleLeft
            If h = HorizontalAlignment.Right Then Return ContentAlignment.MiddleRight
            Return ContentAlignment.MiddleCenter
        End Function

        Private Sub ApplyFill()
            Dim fill = If(_checked AndAlso Usable(CheckedState.FillColor), CheckedState.FillColor, _fill)
            If Usable(fill) Then MyBase.BackColor = fill
        End Sub
    End Class

    Public Class Guna2Button
        Inherits Guna2ButtonBase
    End Class

    Public Class Guna2GradientButton
        Inherits Guna2ButtonBase
    End Class

    Public Class Guna2GradientTileButton
        Inherits Guna2ButtonBase
    End Class

    Public Class Guna2ImageButton
        Inherits Guna2ButtonBase
    End Class

    Public Class Guna2CheckBox
        Inherits CheckBox
        ''' <summary>
        ''' These state colours and CheckMarkColor are only stored in this stub, so the box looks
        ''' like a plain WinForms check box; Guna paints the box and its tick in them.
        ''' </summary>
        Public ReadOnly Property CheckedState As New Guna2StateStyle
        Public ReadOnly Property UncheckedState As New Guna2StateStyle
        Public Property CheckMarkColor As Color
    End Class

    ''' <summary>A check box shown as its image: CheckedState.Image while checked, Image otherwise.</summary>
    Public Class Guna2ImageCheckBox
        Inherits CheckBox

        Private _image As Image

        Public Sub New()
            Appearance = Appearance.Button
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
            BackgroundImageLayout = ImageLayout.Zoom
        End Sub

        Public ReadOnly Property CheckedState As New Guna2StateStyle
        Public Property ImageOffset As Point
        Public Property ImageRotate As Single

        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                ShowImage()
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            ShowImage()
            MyBase.OnCheckedChanged(e)
        End Sub

        Private Sub ShowImage()
            BackgroundImage = If(Checked AndAlso CheckedState.Image IsNot Nothing, CheckedState.Image, _image)
        End Sub
    End Class

    Public Class Guna2RadioButton
        Inherits RadioButton
        Public ReadOnly Property CheckedState As New Guna2StateStyle
        Public ReadOnly Property UncheckedState As New Guna2StateStyle
    End Class

    Public Class Guna2CustomRadioButton
        Inherits RadioButton
        Public ReadOnly Property CheckedState As New Guna2StateStyle
        Public ReadOnly Property UncheckedState As New Guna2StateStyle
    End Class

End Namespace
