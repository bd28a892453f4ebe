' Stand-in for the Guna.UI2 WinForms control library (not served here): the picture boxes, the
' progress bar and the two spinning progress indicators.

Namespace Guna.UI2.WinForms

    ''' <summary>
    ''' BorderRadius, FillColor and ImageRotate are stored but ignored in this stub, so the image is
    ''' drawn as a plain PictureBox draws it, unlike Guna, which rounds the corners and rotates the
    ''' image.
    ''' </summary>
    Public Class Guna2PictureBox
        Inherits PictureBox
        Public Property BorderRadius As Integer
        Public Property FillColor As Color
        Public Property ImageRotate As Single
    End Class

    ''' <summary>
    ''' No circular clipping and no shadow are applied in this stub, so it paints as a plain
    ''' rectangular PictureBox, unlike Guna's circle picture box, which shows the image inside a
    ''' circle.
    ''' </summary>
    Public Class Guna2CirclePictureBox
        Inherits PictureBox
        Public ReadOnly Property ShadowDecoration As New Guna2ShadowDecoration
        Public Property FillColor As Color
        Public Property ImageRotate As Single
    End Class

    ''' <summary>A drawn progress bar with ProgressBar's Minimum/Maximum/Value/Increment. Value is
    ''' kept within Minimum..Maximum. ShowText shows the percentage.</summary>
    Public Class Guna2ProgressBar
        Inherits Control

        Private _min, _value As Integer
        Private _max As Integer = 100

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            SetStyle(ControlStyles.Selectable, False)
            FillColor = Color.FromArgb(200, 213, 218, 223)
            ProgressColor = Color.FromArgb(94, 148, 255)
            Size = New Size(300, 30)
        End Sub

        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property FillColor As Color
        Public Property ProgressColor As Color
        Public Property ProgressColor2 As Color
        Public Property ShowText As Boolean
        Public Property TextRenderingHint As System.Drawing.Text.TextRenderingHint
        Public Property UseTransparentBackground As Boolean

        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = value
                If _max < value Then _max = value
                Me.Value = _value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value
                If _min > value Then _min = value
                Me.Value = _value
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = Math.Max(_min, Math.Min(_max, value))
                Invalidate()
            End Set
        End Property

        Public Sub Increment(value As Integer)
            Me.Value = _value + value
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            PaintBox(e.Graphics, ClientRectangle, {FillColor}, BorderRadius, BorderColor, BorderThickness)
            Dim span = _max - _min
            Dim w = If(span <= 0, 0, CInt(Width * CLng(_value - _min) \ span))
            If w > 0 Then PaintBox(e.Graphics, New Rectangle(0, 0, w, Height), {ProgressColor, ProgressColor2}, BorderRadius, Color.Empty, 0)
            If ShowText Then
                Dim pct = If(span <= 0, 0, CInt(100L * (_value - _min) \ span))
                TextRenderer.DrawText(e.Graphics, pct & "%", Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>A ring of circles with one lit circle going round while running (AutoStart starts it,
    ''' Stop stops it). Shared by Guna2ProgressIndicator and Guna2WinProgressIndicator.</summary>
    Public Class Guna2IndicatorBase
        Inherits Control

        Private WithEvents Ticker As New System.Windows.Forms.Timer With {.Interval = 100}
        Private _step As Integer
        Private _autoStart As Boolean

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            SetStyle(ControlStyles.Selectable, False)
            BackColor = Color.Transparent
            Size = New Size(90, 90)
        End Sub

        Public ReadOnly Property ShadowDecoration As New Guna2ShadowDecoration
        Public Property CircleSize As Single = 1.0F
        Public Property NumberOfCircles As Integer = 8
        Public Property ProgressColor As Color = Color.FromArgb(94, 148, 255)

        Public Property AutoStart As Boolean
            Get
                Return _autoStart
            End Get
            Set(value As Boolean)
                _autoStart = value
                If value Then Ticker.Start()
            End Set
        End Property

        Public Sub [Stop]()
            Ticker.Stop()
            Invalidate()
        End Sub

        Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
            _step += 1
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim n = Math.Max(1, NumberOfCircles)
            Dim size = Math.Min(Width, Height)
            Dim dot = Math.Max(2.0F, size / 8.0F * CircleSize)
            Dim radius = (size - dot) / 2
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For i = 0 To n - 1
                Dim a = 2 * Math.PI * i / n
                Dim alpha = If(Ticker.Enabled AndAlso i = _step Mod n, 255, 90)
                Using b As New SolidBrush(Color.FromArgb(alpha, ProgressColor))
                    e.Graphics.FillEllipse(b, CSng(Width / 2 + radius * Math.Cos(a) - dot / 2), CSng(Height / 2 + radius * Math.Sin(a) - dot / 2), dot, dot)
                End Using
            Next
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Ticker.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class Guna2ProgressIndicator
        Inherits Guna2IndicatorBase
    End Class

    Public Class Guna2WinProgressIndicator
        Inherits Guna2IndicatorBase
    End Class

End Namespace
