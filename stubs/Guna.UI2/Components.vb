' Stand-in for the Guna.UI2 WinForms control library (not served here): the components
' (Guna2AnimateWindow, Guna2DragControl, Guna2Elipse, Guna2ShadowForm, Guna2Transition) and
' AnimatorNS.Animation. Window effects (fade-in, shadow, rounded corners, transitions) are kept as
' plain settings; Guna2DragControl moves its target's window when the target is dragged.

Namespace Guna.UI2.WinForms

    Public Class Guna2AnimateWindow
        Inherits Component

        Public Enum AnimateWindowType
            AW_BLEND = &H80000
        End Enum

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Nothing here animates TargetForm, unlike Guna, which plays the Win32 AnimateWindow
        ''' effect (AW_BLEND is the fade) when the form is shown.
        ''' </summary>
        Public Property AnimationType As AnimateWindowType
        Public Property Interval As Integer
        Public Property TargetForm As Form
    End Class

    ''' <summary>Dragging TargetControl with the left button moves its form (the control itself when
    ''' it is the form).</summary>
    Public Class Guna2DragControl
        Inherits Component

        Private _target As Control
        Private _dragging As Boolean
        Private _start, _origin As Point

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Both are only stored: the window moves opaque here, where Guna can make it see-through
        ''' while it is dragged.
        ''' </summary>
        Public Property UseTransparentDrag As Boolean
        Public Property DockIndicatorTransparencyValue As Double

        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then
                    RemoveHandler _target.MouseDown, AddressOf Target_MouseDown
                    RemoveHandler _target.MouseMove, AddressOf Target_MouseMove
                    RemoveHandler _target.MouseUp, AddressOf Target_MouseUp
                End If
                _target = value
                If value IsNot Nothing Then
                    AddHandler value.MouseDown, AddressOf Target_MouseDown
                    AddHandler value.MouseMove, AddressOf Target_MouseMove
                    AddHandler value.MouseUp, AddressOf Target_MouseUp
                End If
            End Set
        End Property

        Private Function Window() As Form
            Return If(TryCast(_target, Form), _target.FindForm())
        End Function

        Private Sub Target_MouseDown(sender As Object, e As MouseEventArgs)
            Dim f = Window()
            If e.Button <> MouseButtons.Left OrElse f Is Nothing Then Return
            _dragging = True
            _start = Cursor.Position
            _origin = f.Location
        End Sub

        Private Sub Target_MouseMove(sender As Object, e As MouseEventArgs)
            Dim f = Window()
            If Not _dragging OrElse f Is Nothing Then Return
            Dim p = Cursor.Position
            f.Location = New Point(_origin.X + p.X - _start.X, _origin.Y + p.Y - _start.Y)
        End Sub

        Private Sub Target_MouseUp(sender As Object, e As MouseEventArgs)
            _dragging = False
        End Sub
    End Class

    Public Class Guna2Elipse
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' BorderRadius is only stored; Guna clips its target to rounded corners.
        ''' </summary>
        Public Property BorderRadius As Integer
    End Class

    Public Class Guna2ShadowForm
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Only stored: no shadow is drawn, unlike Guna, which draws one around TargetForm.
        ''' </summary>
        Public Property TargetForm As Form
    End Class

    ''' <summary>Show/hide transitions: the controls' decorations and the animation are kept only.</summary>
    Public Class Guna2Transition
        Inherits Component

        Public Property Cursor As Cursor
        Public Property DefaultAnimation As AnimatorNS.Animation

        ''' <summary>The only decoration src/ sets is None: nothing to record.</summary>
        Public Sub SetDecoration(control As Control, decoration As AnimatorNS.DecorationType)
        End Sub
    End Class

End Namespace

Namespace Guna.UI2.AnimatorNS

    ''' <summary>Settings of a Guna2Transition animation.</summary>
    Public Class Animation
        Public Property AnimateOnlyDifferences As Boolean
        Public Property BlindCoeff As PointF
        Public Property LeafCoeff As Single
        Public Property MaxTime As Single
        Public Property MinTime As Single
        Public Property MosaicCoeff As PointF
        Public Property MosaicShift As PointF
        Public Property MosaicSize As Integer
        Public Property Padding As Padding
        Public Property RotateCoeff As Single
        Public Property RotateLimit As Single
        Public Property ScaleCoeff As PointF
        Public Property SlideCoeff As PointF
        Public Property TimeCoeff As Single
        Public Property TransparencyCoeff As Single
    End Class

End Namespace
