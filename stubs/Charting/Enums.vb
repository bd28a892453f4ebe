' Stand-in for the .NET Framework charting library, whose Mono build is unimplemented:
' the enumerations the program names, with the members it uses.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
        Line
        Pie
    End Enum

    Public Enum MarkerStyle
        None
        Square
        Circle
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public Enum GradientStyle
        None
        LeftRight
    End Enum

    Public Enum ChartColorPalette
        None
        SeaGreen
        Pastel
    End Enum

    Public Enum TextAntiAliasingQuality
        High
        Normal
    End Enum

    <Flags>
    Public Enum AreaAlignmentOrientations
        None = 0
        Vertical = 1
        Horizontal = 2
    End Enum

    Public Enum ChartDashStyle
        Solid
        Dash
    End Enum

    Public Enum AxisArrowStyle
        None
        Lines
    End Enum

    Public Enum ChartValueType
        Auto
        [Double]
    End Enum

End Namespace
