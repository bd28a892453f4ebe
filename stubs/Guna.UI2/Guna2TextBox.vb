' Stand-in for the Guna.UI2 WinForms control library (not served here): Guna2TextBox.
' It is not a TextBox (src tests "TypeOf c Is TextBox OrElse TypeOf c Is Guna2TextBox"): it is a
' rounded box holding a borderless WinForms TextBox that does the editing. Text, ReadOnly,
' Multiline, the password and auto-complete settings are that TextBox's; its TextChanged, KeyDown
' and LostFocus are raised as the box's own, and KeyPress with the inner TextBox as sender (a
' handler in src casts sender to TextBox). IconLeft/IconRight are drawn at the sides; a click on
' IconRight raises IconRightClick. The inner TextBox shows PlaceholderText while empty and unfocused.

Namespace Guna.UI2.WinForms

    Public Class Guna2TextBox
        Inherits UserControl

        Private WithEvents Box As New InnerBox With {.BorderStyle = System.Windows.Forms.BorderStyle.None, .Owner = Me}
        Private _fill As Color = Color.White
        Private _iconLeft, _iconRight As Image
        Private _defaultText As String = ""

        Public Event IconRightClick As EventHandler
        Public Shadows Event KeyPress As KeyPressEventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
            Box.BackColor = _fill
            Controls.Add(Box)
            Size = New Size(200, 36)
        End Sub

        ''' <summary>
        ''' These state styles are only kept, except FocusedState.BorderColor, which OnPaint uses
        ''' while the inner box has focus; Guna also repaints in the hover and disabled styles.
        ''' </summary>
        Public ReadOnly Property DisabledState As New Guna2StateStyle
        Public ReadOnly Property FocusedState As New Guna2StateStyle
        Public ReadOnly Property HoverState As New Guna2StateStyle
        Public Property BorderColor As Color = Color.FromArgb(213, 218, 223)
        Public Property BorderRadius As Integer
        Public Shadows Property BorderStyle As DashStyle
        Public Property BorderThickness As Integer = 1
        Public Property IconLeftOffset As Point
        Public Property IconLeftSize As New Size(20, 20)
        ''' <summary>
        ''' IconRightCursor is only stored, so the pointer does not change over the right icon as it
        ''' does in Guna.
        ''' </summary>
        Public Property IconRightCursor As Cursor
        Public Property IconRightOffset As Point
        Public Property IconRightSize As New Size(20, 20)
        Public Property PlaceholderForeColor As Color
        Public Property PlaceholderText As String = ""

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        Public Property DefaultText As String
            Get
                Return _defaultText
            End Get
            Set(value As String)
                _defaultText = value
                Box.Text = value
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fill
            End Get
            Set(value As Color)
                _fill = value
                If Usable(value) Then Box.BackColor = Color.FromArgb(255, value)
                Invalidate()
            End Set
        End Property

        Public Property IconLeft As Image
            Get
                Return _iconLeft
            End Get
            Set(value As Image)
                _iconLeft = value
                PerformLayout()
            End Set
        End Property

        Public Property IconRight As Image
            Get
                Return _iconRight
            End Get
            Set(value As Image)
                _iconRight = value
                PerformLayout()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Box.ReadOnly
            End Get
            Set(value As Boolean)
                Box.ReadOnly = value
            End Set
        End Property

        Public Property Multiline As Boolean
            Get
                Return Box.Multiline
            End Get
            Set(value As Boolean)
                Box.Multiline = value
                PerformLayout()
            End Set
        End Property

        Public Property WordWrap As Boolean
            Get
                Return Box.WordWrap
            End Get
            Set(value As Boolean)
                Box.WordWrap = value
            End Set
        End Property

        Public Property AcceptsTab As Boolean
            Get
                Return Box.AcceptsTab
            End Get
            Set(value As Boolean)
                Box.AcceptsTab = value
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return Box.CharacterCasing
            End Get
            Set(value As CharacterCasing)
                Box.CharacterCasing = value
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return Box.UseSystemPasswordChar
            End Get
            Set(value As Boolean)
                Box.UseSystemPasswordChar = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return Box.SelectedText
            End Get
            Set(value As String)
                Box.SelectedText = value
            End Set
        End Property

        Public Property AutoCompleteCustomSource As AutoCompleteStringCollection
            Get
                Return Box.AutoCompleteCustomSource
            End Get
            Set(value As AutoCompleteStringCollection)
                Box.AutoCompleteCustomSource = value
            End Set
        End Property

        Public Property AutoCompleteMode As AutoCompleteMode
            Get
                Return Box.AutoCompleteMode
            End Get
            Set(value As AutoCompleteMode)
                Box.AutoCompleteMode = value
            End Set
        End Property

        Public Property AutoCompleteSource As AutoCompleteSource
            Get
                Return Box.AutoCompleteSource
            End Get
            Set(value As AutoCompleteSource)
                Box.AutoCompleteSource = value
            End Set
        End Property

        Public Sub Clear()
            Box.Clear()
        End Sub

        Public Shadows Function Focus() As Boolean
            Return Box.Focus()
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub

        Private Sub Box_TextChanged(sender As Object, e As EventArgs) Handles Box.TextChanged
            OnTextChanged(e)
        End Sub

        Private Sub Box_KeyDown(sender As Object, e As KeyEventArgs) Handles Box.KeyDown
            OnKeyDown(e)
        End Sub

        Private Sub Box_KeyUp(sender As Object, e As KeyEventArgs) Handles Box.KeyUp
            OnKeyUp(e)
        End Sub

        Private Sub Box_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Box.KeyPress
            RaiseEvent KeyPress(Box, e)
        End Sub

        Private Sub Box_LostFocus(sender As Object, e As EventArgs) Handles Box.LostFocus
            OnLostFocus(e)
            Invalidate()
        End Sub

        Private Sub Box_GotFocus(sender As Object, e As EventArgs) Handles Box.GotFocus
            Invalidate()
        End Sub

        Private Function LeftRoom() As Integer
            Return 8 + If(_iconLeft Is Nothing, 0, IconLeftSize.Width + 6 + IconLeftOffset.X)
        End Function

        Private Function RightIconBounds() As Rectangle
            Return New Rectangle(Width - 8 - IconRightSize.Width + IconRightOffset.X, (Height - IconRightSize.Height) \ 2 + IconRightOffset.Y, IconRightSize.Width, IconRightSize.Height)
        End Function

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim l = LeftRoom()
            Dim r = 8 + If(_iconRight Is Nothing, 0, IconRightSize.Width + 6)
            Dim w = Math.Max(1, Width - l - r)
            If Box.Multiline Then
                Box.SetBounds(l, 6, w, Math.Max(1, Height - 12))
            Else
                Box.SetBounds(l, (Height - Box.Height) \ 2, w, Box.Height)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim border = If(Box.Focused AndAlso Usable(FocusedState.BorderColor), FocusedState.BorderColor, BorderColor)
            PaintBox(e.Graphics, ClientRectangle, {FillColor}, BorderRadius, border, BorderThickness, BorderStyle)
            If _iconLeft IsNot Nothing Then
                e.Graphics.DrawImage(_iconLeft, New Rectangle(8 + IconLeftOffset.X, (Height - IconLeftSize.Height) \ 2 + IconLeftOffset.Y, IconLeftSize.Width, IconLeftSize.Height))
            End If
            If _iconRight IsNot Nothing Then e.Graphics.DrawImage(_iconRight, RightIconBounds())
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If _iconRight IsNot Nothing AndAlso RightIconBounds().Contains(e.Location) Then
                RaiseEvent IconRightClick(Me, EventArgs.Empty)
            Else
                Box.Focus()
            End If
        End Sub

        ''' <summary>The editing TextBox; it shows the placeholder while it is empty and unfocused.</summary>
        Private Class InnerBox
            Inherits TextBox

            Public Owner As Guna2TextBox

            Protected Overrides Sub WndProc(ByRef m As Message)
                MyBase.WndProc(m)
                If m.Msg = &HF AndAlso TextLength = 0 AndAlso Not Focused AndAlso Not String.IsNullOrEmpty(Owner.PlaceholderText) Then
                    Using g = CreateGraphics()
                        TextRenderer.DrawText(g, Owner.PlaceholderText, Font, ClientRectangle,
                                              If(Usable(Owner.PlaceholderForeColor), Owner.PlaceholderForeColor, Color.Gray),
                                              TextFormatFlags.Left Or TextFormatFlags.NoPadding Or TextFormatFlags.EndEllipsis)
                    End Using
                End If
            End Sub

            Protected Overrides Sub OnGotFocus(e As EventArgs)
                MyBase.OnGotFocus(e)
                Invalidate()
            End Sub

            Protected Overrides Sub OnLostFocus(e As EventArgs)
                MyBase.OnLostFocus(e)
                Invalidate()
            End Sub
        End Class

    End Class

End Namespace
