' Stand-in for the Guna.UI2 WinForms control library (not served here): the sub-objects whose
' members the designer sets (DisabledState, CheckedState, ShadowDecoration, ThemeStyle, ...)
' and the drawing the stand-in controls share.

Namespace Guna.UI2.WinForms

    ''' <summary>Colours and sizes of one state of a control (hover, focused, checked, disabled...).
    ''' One type serves every state object; each control uses the members it needs.</summary>
    Public Class Guna2StateStyle
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property CustomBorderColor As Color
        Public Property FillColor As Color
        Public Property FillColor2 As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Image As Image
        Public Property ImageSize As Size
        Public Property InnerColor As Color
        Public Property InnerOffset As Integer
        Public Property PlaceholderForeColor As Color
    End Class

    Public Class Guna2ShadowDecoration
        Public Property BorderRadius As Integer
        Public Property Color As Color
        Public Property Depth As Integer
        Public Property Enabled As Boolean
        Public Property Mode As Enums.ShadowMode
        Public Property Shadow As Padding
    End Class

    ''' <summary>Guna2DataGridView.ThemeStyle.</summary>
    Public Class Guna2DataGridViewTheme
        Public Property BackColor As Color
        Public Property GridColor As Color
        Public Property [ReadOnly] As Boolean
        Public ReadOnly Property AlternatingRowsStyle As New Guna2DataGridViewRowsStyle
        Public ReadOnly Property HeaderStyle As New Guna2DataGridViewHeaderStyle
        Public ReadOnly Property RowsStyle As New Guna2DataGridViewRowsStyle
    End Class

    Public Class Guna2DataGridViewRowsStyle
        Public Property BackColor As Color
        Public Property BorderStyle As DataGridViewCellBorderStyle
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Height As Integer
        Public Property SelectionBackColor As Color
        Public Property SelectionForeColor As Color
    End Class

    Public Class Guna2DataGridViewHeaderStyle
        Public Property BackColor As Color
        Public Property BorderStyle As DataGridViewHeaderBorderStyle
        Public Property Font As Font
        Public Property ForeColor As Color
        ''' <summary>Spelt as the designer code spells it.</summary>
        Public Property HeaightSizeMode As DataGridViewColumnHeadersHeightSizeMode
        Public Property Height As Integer
    End Class

    ''' <summary>Guna2ContextMenuStrip.RenderStyle.</summary>
    Public Class Guna2MenuRenderStyle
        Public Property ArrowColor As Color
        Public Property BorderColor As Color
        Public Property ColorTable As ProfessionalColorTable
        Public Property RoundedEdges As Boolean
        Public Property SelectionArrowColor As Color
        Public Property SelectionBackColor As Color
        Public Property SelectionForeColor As Color
        Public Property SeparatorColor As Color
        Public Property TextRenderingHint As System.Drawing.Text.TextRenderingHint
    End Class

    ''' <summary>Drawing shared by the stand-in controls.</summary>
    Friend Module Guna2Paint

        Friend Function Usable(c As Color) As Boolean
            Return Not c.IsEmpty AndAlso c.A > 0
        End Function

        Friend Function RoundRect(r As Rectangle, radius As Integer) As GraphicsPath
            Dim p As New GraphicsPath()
            Dim d = Math.Min(radius * 2, Math.Min(r.Width, r.Height))
            If d <= 1 Then
                p.AddRectangle(r)
            Else
                p.AddArc(r.X, r.Y, d, d, 180, 90)
                p.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                p.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                p.CloseFigure()
            End If
            Return p
        End Function

        ''' <summary>Fills a rounded box with the first usable colour, or a gradient from the first
        ''' to the last usable one, then draws its border.</summary>
        Friend Sub PaintBox(g As Graphics, r As Rectangle, fills As Color(), radius As Integer,
                            border As Color, thickness As Integer, Optional dash As DashStyle = DashStyle.Solid,
                            Optional mode As LinearGradientMode = LinearGradientMode.Horizontal)
            If r.Width <= 1 OrElse r.Height <= 1 Then Return
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim cs = Array.FindAll(fills, AddressOf Usable)
            Using path = RoundRect(New Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1), radius)
                If cs.Length = 1 Then
                    Using b As New SolidBrush(cs(0)) : g.FillPath(b, path) : End Using
                ElseIf cs.Length > 1 Then
                    Using b As New LinearGradientBrush(r, cs(0), cs(cs.Length - 1), mode) : g.FillPath(b, path) : End Using
                End If
                If thickness > 0 AndAlso Usable(border) Then
                    Using p As New Pen(border, thickness) With {.DashStyle = dash} : g.DrawPath(p, path) : End Using
                End If
            End Using
        End Sub

        ''' <summary>A copy of the image drawn at the given size (the original when no size is set).</summary>
        Friend Function Scaled(img As Image, sz As Size) As Image
            If img Is Nothing OrElse sz.Width <= 0 OrElse sz.Height <= 0 OrElse img.Size = sz Then Return img
            Return New Bitmap(img, sz)
        End Function

    End Module

End Namespace
