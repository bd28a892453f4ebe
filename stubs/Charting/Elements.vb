' Stand-in for the .NET Framework charting library, whose Mono build is unimplemented:
' the chart elements (areas, axes, legends, series, points, titles) and their collections.
' Most style properties are only kept; the Chart draws from the ones listed in Chart.vb.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>
    ''' A collection of named chart elements. Adding, removing or clearing redraws the owning chart.
    ''' An element is found by position or by name; a missing name is an ArgumentException.
    ''' </summary>
    Public Class ChartElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Friend ReadOnly Owner As Chart

        Friend Sub New(owner As Chart)
            Me.Owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each x As T In Me
                    If x.Name = name Then Return x
                Next
                Throw New ArgumentException("A chart element with the name '" & name & "' could not be found.")
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartElementCollection(Of Series)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub

        ''' <summary>Adds a new series of that name and returns it.</summary>
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Points.Owner = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class TitleCollection
        Inherits ChartElementCollection(Of Title)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub

        ''' <summary>Adds a new title showing that text and returns it.</summary>
        Public Overloads Function Add(text As String) As Title
            Dim t As New Title(text)
            Add(t)
            Return t
        End Function
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property BackColor As Color = Color.Empty
        Public Property ShadowColor As Color
        Public Property AlignmentOrientation As AreaAlignmentOrientations = AreaAlignmentOrientations.Vertical
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
    End Class

    Public Class Axis
        ''' <summary>Kept only: every category gets its label.</summary>
        Public Property Interval As Double
        Public Property InterlacedColor As Color
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
        Public ReadOnly Property MajorGrid As New Grid
        Public Property TitleForeColor As Color = Color.Black
        Public Property ArrowStyle As AxisArrowStyle
    End Class

    Public Class LabelStyle
        Public Property ForeColor As Color = Color.Black
        ''' <summary>Rotation of the labels in degrees; negative turns them up to the left.</summary>
        Public Property Angle As Integer
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class Legend
        Inherits ChartNamedElement

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Enabled As Boolean = True
        Public Property Docking As Docking = Docking.Right
        Public Property BackColor As Color = Color.Empty
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property HeaderSeparatorColor As Color
        Public Property InterlacedRowsColor As Color
        Public Property IsTextAutoFit As Boolean = True
        Public Property ShadowColor As Color
        Public Property TitleBackColor As Color
        Public Property TitleSeparatorColor As Color
    End Class

    Public Class Title
        Inherits ChartNamedElement

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Points As New DataPointCollection
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        ''' <summary>Empty means a palette color chosen by the chart.</summary>
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderColor As Color
        Public Property Font As Font
        Public Property IsValueShownAsLabel As Boolean
        Public Property LabelForeColor As Color = Color.Black
        Public Property LabelBackColor As Color
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerBorderColor As Color
        Public Property MarkerImageTransparentColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackImageTransparentColor As Color
        Public Property BackSecondaryColor As Color
        Public Property IsXValueIndexed As Boolean
        Public Property Palette As ChartColorPalette
        Public Property ShadowColor As Color
        Public Property XValueType As ChartValueType
        Public Property YValuesPerPoint As Integer = 1
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        ''' <summary>Text under the point on the X axis; empty means the X value given to AddXY.</summary>
        Public Property AxisLabel As String = ""
        ''' <summary>Text shown at the point; empty means its Y value when the series shows values.</summary>
        Public Property Label As String = ""
        Public Property LegendText As String = ""
        ''' <summary>Empty means the series color (or, in a pie, a palette color).</summary>
        Public Property Color As Color = Color.Empty
        ''' <summary>The X value given to AddXY as text (a category such as a class sigle).</summary>
        Friend XText As String = ""
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Friend Owner As Chart

        ''' <summary>Adds a point whose category is x (text or number) and value y; returns its index.</summary>
        Public Function AddXY(x As Object, y As Object) As Integer
            Dim p As New DataPoint With {.YValues = {Convert.ToDouble(y)}}
            If x IsNot Nothing Then
                p.XText = Convert.ToString(x, Globalization.CultureInfo.CurrentCulture)
                Dim d As Double
                If TypeOf x IsNot String AndAlso Double.TryParse(p.XText, d) Then p.XValue = d
            End If
            Add(p)
            Return Count - 1
        End Function

        ''' <summary>Adds a point of value y, placed after the others; returns it.</summary>
        Public Overloads Function Add(y As Double) As DataPoint
            Dim p As New DataPoint With {.YValues = {y}}
            Add(p)
            Return p
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class BorderSkin
        Public Property BackColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackSecondaryColor As Color
        Public Property PageColor As Color
    End Class

End Namespace
