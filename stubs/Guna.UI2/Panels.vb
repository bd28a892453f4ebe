' Stand-in for the Guna.UI2 WinForms control library (not served here): the panels, the group box
' and the separator. Panels are WinForms Panels (containers) that draw their FillColor box,
' border and custom border bands; BorderStyle is a line DashStyle as in the designer code.

Namespace Guna.UI2.WinForms

    ''' <summary>What Guna2Panel, Guna2GradientPanel, Guna2CustomGradientPanel, Guna2GroupBox and
    ''' Guna2ShadowPanel share.</summary>
    Public Class Guna2PanelBase
        Inherits Panel

        Private _fill As Color

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        ''' <summary>
        ''' ShadowDecoration is stored but never drawn in this stub, whereas Guna draws the panel's
        ''' shadow when it is enabled. BorderColor, BorderRadius and the other plain properties
        ''' below also do not repaint the control when they change, unlike Guna, which redraws on
        ''' each change.
        ''' </summary>
        Public ReadOnly Property ShadowDecoration As New Guna2ShadowDecoration
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Shadows Property BorderStyle As DashStyle
        Public Property BorderThickness As Integer
        Public Property CustomBorderColor As Color
        Public Property CustomBorderThickness As Padding
        Public Property FillColor2 As Color
        Public Property FillColor3 As Color
        Public Property FillColor4 As Color
        Public Property Quality As Integer

        Public Property FillColor As Color
            Get
                Return _fill
            End Get
            Set(value As Color)
                _fill = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            PaintBox(e.Graphics, ClientRectangle, {FillColor, FillColor2, FillColor3, FillColor4}, BorderRadius, BorderColor, BorderThickness, BorderStyle)
            Dim t = CustomBorderThickness
            If Usable(CustomBorderColor) AndAlso t <> Padding.Empty Then
                Using b As New SolidBrush(CustomBorderColor)
                    e.Graphics.FillRectangle(b, 0, 0, Width, t.Top)
                    e.Graphics.FillRectangle(b, 0, Height - t.Bottom, Width, t.Bottom)
                    e.Graphics.FillRectangle(b, 0, 0, t.Left, Height)
                    e.Graphics.FillRectangle(b, Width - t.Right, 0, t.Right, Height)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class Guna2Panel
        Inherits Guna2PanelBase
    End Class

    Public Class Guna2GradientPanel
        Inherits Guna2PanelBase
    End Class

    Public Class Guna2CustomGradientPanel
        Inherits Guna2PanelBase
    End Class

    ''' <summary>A panel with a header band (CustomBorderThickness.Top in CustomBorderColor) showing Text.</summary>
    Public Class Guna2GroupBox
        Inherits Guna2PanelBase

        Public Sub New()
            FillColor = Color.White
            BorderThickness = 1
            BorderColor = Color.FromArgb(213, 218, 223)
            CustomBorderColor = Color.FromArgb(225, 225, 225)
            CustomBorderThickness = New Padding(0, 40, 0, 0)
        End Sub

        Public Property TextOffset As Point

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim h = Math.Max(CustomBorderThickness.Top, Font.Height + 8)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(10 + TextOffset.X, TextOffset.Y, Width - 20, h), ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    Public Class Guna2ShadowPanel
        Inherits Guna2PanelBase

        Public Enum ShadowMode
            Dropped
        End Enum

        ''' <summary>
        ''' ShadowColor, ShadowDepth and ShadowStyle are only stored, and no shadow is painted in
        ''' this stub, unlike Guna's shadow panel, which draws one around its box.
        ''' </summary>
        Public Property ShadowColor As Color
        Public Property ShadowDepth As Integer
        Public Property ShadowStyle As ShadowMode

        Public Property Radius As Integer
            Get
                Return BorderRadius
            End Get
            Set(value As Integer)
                BorderRadius = value
            End Set
        End Property
    End Class

    ''' <summary>A horizontal line across the middle of the control.</summary>
    Public Class Guna2Separator
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            FillColor = Color.FromArgb(193, 200, 207)
        End Sub

        Public Property FillColor As Color
        Public Property FillStyle As DashStyle

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using p As New Pen(FillColor) With {.DashStyle = FillStyle}
                e.Graphics.DrawLine(p, 0, Height \ 2, Width, Height \ 2)
            End Using
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace
