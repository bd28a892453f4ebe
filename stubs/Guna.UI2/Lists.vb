' Stand-in for the Guna.UI2 WinForms control library (not served here): the combo box, data grid,
' date picker, tab control, context menu and vertical scroll bar. Each is the WinForms control
' underneath, so items, selection, rows and columns, dates and tab pages behave as WinForms does.

Namespace Guna.UI2.WinForms

    ''' <summary>A ComboBox. The designer makes it OwnerDrawFixed, so it draws its own items.
    ''' BackColor is the colour around Guna's rounded box and is only kept; FillColor is the box's.</summary>
    Public Class Guna2ComboBox
        Inherits ComboBox

        Private _outer As Color
        Private _fill As Color = Color.White

        ''' <summary>
        ''' Of these styles and border settings, none affects drawing here; only FillColor does.
        ''' Guna paints the border, corner radius, hover and focus colours and the item highlight
        ''' from them.
        ''' </summary>
        Public ReadOnly Property DisabledState As New Guna2StateStyle
        Public ReadOnly Property FocusedState As New Guna2StateStyle
        Public ReadOnly Property HoverState As New Guna2StateStyle
        Public ReadOnly Property ItemsAppearance As New Guna2StateStyle
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderStyle As DashStyle
        Public Property FocusedColor As Color

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                _outer = value
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fill
            End Get
            Set(value As Color)
                _fill = value
                If Usable(value) Then MyBase.BackColor = Color.FromArgb(255, value)
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class Guna2DataGridView
        Inherits DataGridView

        Public ReadOnly Property ThemeStyle As New Guna2DataGridViewTheme

        ''' <summary>Index of the first row shown, from the scroll offset (Mono does not keep
        ''' FirstDisplayedScrollingRowIndex up to date).</summary>
        Friend Function FirstShownRow() As Integer
            Dim y = 0
            If VerticalScrollingOffset = 0 Then Return 0
            For i = 0 To RowCount - 1
                y += ShownHeight(i)
                If y > VerticalScrollingOffset Then Return i
            Next
            Return 0
        End Function

        ''' <summary>Height of row i, 0 when hidden (read without unsharing the row).</summary>
        Private Function ShownHeight(i As Integer) As Integer
            If (Rows.GetRowState(i) And DataGridViewElementStates.Visible) = 0 Then Return 0
            Return Rows.SharedRow(i).Height
        End Function

        ''' <summary>Scrolls so that row i is the first shown. Where FirstDisplayedScrollingRowIndex
        ''' does not move the view (Mono), the grid's own, hidden, vertical scroll bar is scrolled.</summary>
        Friend Sub ShowRow(i As Integer)
            If i < 0 OrElse i >= RowCount OrElse ShownHeight(i) = 0 Then Return
            Dim target = 0
            For j = 0 To i - 1
                target += ShownHeight(j)
            Next
            FirstDisplayedScrollingRowIndex = i
            If VerticalScrollingOffset = target Then Return
            Dim sb = VerticalScrollBar
            sb.Value = Math.Max(sb.Minimum, Math.Min(sb.Maximum, target))
            GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(sb, New Object() {New ScrollEventArgs(ScrollEventType.ThumbPosition, sb.Value)})
        End Sub
    End Class

    ''' <summary>A DateTimePicker; BackColor is only kept (see Guna2ComboBox), FillColor is the box's.</summary>
    Public Class Guna2DateTimePicker
        Inherits DateTimePicker

        Private _outer As Color
        Private _fill As Color = Color.White

        ''' <summary>
        ''' BorderColor and BorderRadius are only stored; the picker keeps the plain WinForms frame
        ''' rather than Guna's rounded border.
        ''' </summary>
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                _outer = value
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fill
            End Get
            Set(value As Color)
                _fill = value
                If Usable(value) Then MyBase.BackColor = Color.FromArgb(255, value)
            End Set
        End Property
    End Class

    ''' <summary>A TabControl whose tab buttons are drawn by the stand-in: TabButtonSize wide and high,
    ''' in the idle or selected state's colours, with the page's ImageList image and text.
    ''' TabMenuOrientation VerticalLeft puts them on the left.</summary>
    Public Class Guna2TabControl
        Inherits TabControl

        Private _orientation As TabMenuOrientation = TabMenuOrientation.VerticalLeft
        Private _buttonSize As Size

        Public Sub New()
            Alignment = TabAlignment.Left
            DrawMode = TabDrawMode.OwnerDrawFixed
            SizeMode = TabSizeMode.Fixed
        End Sub

        ''' <summary>
        ''' TabButtonHoverState and TabMenuBackColor are not read in OnDrawItem, so hovering a tab
        ''' does not recolour it and the menu colour is not painted, unlike Guna.
        ''' </summary>
        Public ReadOnly Property TabButtonHoverState As New Guna2StateStyle
        Public ReadOnly Property TabButtonIdleState As New Guna2StateStyle
        Public ReadOnly Property TabButtonSelectedState As New Guna2StateStyle
        Public Property TabButtonImageAlign As HorizontalAlignment
        Public Property TabButtonImageOffset As Point
        Public Property TabButtonTextAlign As HorizontalAlignment
        Public Property TabButtonTextOffset As Point
        Public Property TabMenuBackColor As Color

        Public Property TabMenuOrientation As TabMenuOrientation
            Get
                Return _orientation
            End Get
            Set(value As TabMenuOrientation)
                _orientation = value
                Alignment = If(value = TabMenuOrientation.VerticalLeft, TabAlignment.Left, TabAlignment.Top)
                ApplyButtonSize()
            End Set
        End Property

        Public Property TabButtonSize As Size
            Get
                Return _buttonSize
            End Get
            Set(value As Size)
                _buttonSize = value
                ApplyButtonSize()
            End Set
        End Property

        Private Sub ApplyButtonSize()
            If _buttonSize.IsEmpty Then Return
            ' Tabs on a side are laid out turned: ItemSize.Width runs along the side.
            If Alignment = TabAlignment.Left OrElse Alignment = TabAlignment.Right Then
                ItemSize = New Size(_buttonSize.Height, _buttonSize.Width)
            Else
                ItemSize = _buttonSize
            End If
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index < 0 OrElse e.Index >= TabPages.Count Then Return
            Dim page = TabPages(e.Index)
            Dim st = If(e.Index = SelectedIndex, TabButtonSelectedState, TabButtonIdleState)
            Dim r = e.Bounds
            Using b As New SolidBrush(If(Usable(st.FillColor), st.FillColor, SystemColors.Control))
                e.Graphics.FillRectangle(b, r)
            End Using
            If e.Index = SelectedIndex AndAlso Usable(st.InnerColor) Then
                Using b As New SolidBrush(st.InnerColor) : e.Graphics.FillRectangle(b, r.X, r.Y, 4, r.Height) : End Using
            End If
            Dim x = r.X + 4
            Dim img As Image = Nothing
            If ImageList IsNot Nothing Then
                If page.ImageIndex >= 0 AndAlso page.ImageIndex < ImageList.Images.Count Then img = ImageList.Images(page.ImageIndex)
                If img Is Nothing AndAlso Not String.IsNullOrEmpty(page.ImageKey) AndAlso ImageList.Images.ContainsKey(page.ImageKey) Then img = ImageList.Images(page.ImageKey)
            End If
            If img IsNot Nothing Then
                Dim s = Math.Min(img.Height, r.Height - 4)
                Dim ix = If(TabButtonImageAlign = HorizontalAlignment.Left, r.X + TabButtonImageOffset.X + 4, r.X + (r.Width - s) \ 2)
                e.Graphics.DrawImage(img, New Rectangle(ix, r.Y + (r.Height - s) \ 2 + TabButtonImageOffset.Y, s, s))
                If TabButtonImageAlign = HorizontalAlignment.Left Then x = ix + s
            End If
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                If(TabButtonTextAlign = HorizontalAlignment.Left, TextFormatFlags.Left, TextFormatFlags.HorizontalCenter)
            Dim tr = New Rectangle(x + TabButtonTextOffset.X, r.Y + TabButtonTextOffset.Y, Math.Max(0, r.Right - x - TabButtonTextOffset.X), r.Height)
            TextRenderer.DrawText(e.Graphics, page.Text, If(st.Font, Font), tr, If(Usable(st.ForeColor), st.ForeColor, ForeColor), flags)
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class Guna2ContextMenuStrip
        Inherits ContextMenuStrip
        Public ReadOnly Property RenderStyle As New Guna2MenuRenderStyle
    End Class

    ''' <summary>A VScrollBar that scrolls its BindingContainer: the first shown row of a
    ''' DataGridView, or the top item of a ListBox.</summary>
    Public Class Guna2VScrollBar
        Inherits VScrollBar

        Private _target As Control
        Private _syncing As Boolean

        ''' <summary>
        ''' These settings are only stored: the bar is drawn as a standard VScrollBar, not with
        ''' Guna's rounded, themed thumb.
        ''' </summary>
        Public Property AutoRoundedCorners As Boolean
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property FillColor As Color
        Public Property InUpdate As Boolean
        Public Property ScrollbarSize As Integer
        Public Property ThumbSize As Single
        Public Property ThumbStyle As Enums.ThumbStyle

        Public Property BindingContainer As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                _target = value
                Dim g = TryCast(value, DataGridView)
                If g IsNot Nothing Then
                    AddHandler g.RowsAdded, AddressOf TargetChanged
                    AddHandler g.RowsRemoved, AddressOf TargetChanged
                    AddHandler g.DataBindingComplete, AddressOf TargetChanged
                    AddHandler g.Scroll, AddressOf TargetChanged
                End If
                Dim lb = TryCast(value, ListBox)
                If lb IsNot Nothing Then
                    AddHandler lb.SelectedIndexChanged, AddressOf TargetChanged
                    AddHandler lb.MouseWheel, AddressOf TargetChanged
                End If
                If value IsNot Nothing Then AddHandler value.Resize, AddressOf TargetChanged
            End Set
        End Property

        Private Sub TargetChanged(sender As Object, e As EventArgs)
            SyncFromTarget()
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            SyncFromTarget()
            MyBase.OnMouseEnter(e)
        End Sub

        ''' <summary>Range and position from the target: one step per row or item.</summary>
        Private Sub SyncFromTarget()
            If _syncing OrElse _target Is Nothing Then Return
            Dim count, shown, first As Integer
            Dim g = TryCast(_target, DataGridView)
            Dim lb = TryCast(_target, ListBox)
            If g IsNot Nothing Then
                count = g.RowCount : shown = g.DisplayedRowCount(False)
                Dim gg = TryCast(g, Guna2DataGridView)
                first = If(gg Is Nothing, g.FirstDisplayedScrollingRowIndex, gg.FirstShownRow())
            ElseIf lb IsNot Nothing Then
                count = lb.Items.Count : shown = lb.ClientSize.Height \ Math.Max(1, lb.ItemHeight) : first = lb.TopIndex
            Else
                Return
            End If
            _syncing = True
            Try
                LargeChange = Math.Max(1, shown)
                Maximum = Minimum + Math.Max(0, count - 1)
                Value = Math.Min(Maximum, Minimum + Math.Max(0, first))
            Finally
                _syncing = False
            End Try
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If _syncing OrElse _target Is Nothing Then Return
            _syncing = True
            Try
                Dim i = Value - Minimum
                Dim g = TryCast(_target, DataGridView)
                If TypeOf _target Is Guna2DataGridView Then
                    DirectCast(_target, Guna2DataGridView).ShowRow(i)
                ElseIf g IsNot Nothing AndAlso i < g.RowCount AndAlso g.Rows(i).Visible Then
                    g.FirstDisplayedScrollingRowIndex = i
                End If
                Dim lb = TryCast(_target, ListBox)
                If lb IsNot Nothing AndAlso i < lb.Items.Count Then lb.TopIndex = i
            Finally
                _syncing = False
            End Try
        End Sub
    End Class

End Namespace
