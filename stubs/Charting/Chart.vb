' Stand-in for the .NET Framework charting library, whose Mono build is unimplemented:
' the Chart control. It draws itself plainly: its titles at the top, the legend of its first
' Legend (right or bottom), then in its first ChartArea either the first Pie series as a pie,
' or the Column series as grouped columns and the Line series as lines with markers over one
' category axis (the points' AxisLabel, else the X given to AddXY) and a Y axis from 0.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Series with no color of their own take these fixed colors by their index in Series, and
        ''' the Palette property is never read; the library picks such colors from the Palette
        ''' setting.
        ''' </summary>
        Private Shared ReadOnly PaletteColors As Color() = {
            Color.SeaGreen, Color.SteelBlue, Color.Goldenrod, Color.IndianRed, Color.MediumPurple,
            Color.DarkCyan, Color.Peru, Color.OliveDrab, Color.PaleVioletRed, Color.SlateGray}

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                     ControlStyles.SupportsTransparentBackColor, True)
            ChartAreas = New ChartElementCollection(Of ChartArea)(Me)
            Legends = New ChartElementCollection(Of Legend)(Me)
            Series = New SeriesCollection(Me)
            Titles = New TitleCollection(Me)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property ChartAreas As ChartElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartElementCollection(Of Legend)
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Titles As TitleCollection
        ''' <summary>
        ''' BorderSkin is only kept here and never drawn, unlike the library, which frames the chart
        ''' with it.
        ''' </summary>
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public Property Palette As ChartColorPalette = ChartColorPalette.None
        Public Property BorderlineColor As Color = Color.Empty
        Public Property BackImageTransparentColor As Color
        Public Property TextAntiAliasingQuality As TextAntiAliasingQuality = TextAntiAliasingQuality.High

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            ' Text and shapes are always antialiased here, whatever TextAntiAliasingQuality says;
            ' the library takes that setting into account.
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' In this stub a visible BorderlineColor alone draws the border; in the library the
            ' border line is drawn only once BorderlineDashStyle is set, as it defaults to NotSet.
            If BorderlineColor.A > 0 Then
                Using pen As New Pen(BorderlineColor)
                    g.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            Dim r As RectangleF = New RectangleF(4, 4, Width - 8, Height - 8)

            ' Each title takes one line, its font made smaller where needed so that it fits the width
            ' and a quarter of the height, as small charts such as Chart3 and Chart4 need.
            For Each t As Title In Titles
                Dim f As Font = If(t.Font, Font)
                Dim sz As SizeF = g.MeasureString(t.Text, f)
                Dim k As Single = Math.Min(1, Math.Min(r.Width * 0.95F / Math.Max(1, sz.Width), Height / 4.0F / Math.Max(1, sz.Height)))
                If k < 1 Then f = New Font(f.FontFamily, Math.Max(6, f.Size * k), f.Style, f.Unit)
                Dim h As Single = g.MeasureString(t.Text, f).Height + 2
                Using b As New SolidBrush(t.ForeColor), sf As New StringFormat With {.Alignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                    g.DrawString(t.Text, f, b, New RectangleF(r.X, r.Y, r.Width, h), sf)
                End Using
                If k < 1 Then f.Dispose()
                r.Y += h : r.Height -= h
            Next

            Dim pie As Series = Nothing
            For Each s As Series In Series
                If s.ChartType = SeriesChartType.Pie Then pie = s : Exit For
            Next
            ' Only the first Legend is drawn, and it lists every series whatever each one's Legend
            ' property names; the library draws each enabled legend with the series assigned to
            ' it.
            If Legends.Count > 0 AndAlso Legends(0).Enabled Then r = DrawLegend(g, Legends(0), pie, r)
            If ChartAreas.Count = 0 OrElse r.Width < 10 OrElse r.Height < 10 Then Return
            ' Everything is drawn in the first chart area, and each series' ChartArea name is
            ' ignored; the library draws every chart area and places each series in the area it
            ' names.
            Dim area As ChartArea = ChartAreas(0)
            If area.BackColor.A > 0 Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            ' One pie series replaces the whole plot here, so columns and lines in the same chart
            ' are not drawn once any series is a Pie.
            If pie IsNot Nothing Then DrawPie(g, pie, r) Else DrawAxes(g, area, r)
        End Sub

        Private Function SeriesColor(s As Series) As Color
            If Not s.Color.IsEmpty Then Return s.Color
            Return PaletteColors(Math.Max(0, Series.IndexOf(s)) Mod PaletteColors.Length)
        End Function

        Private Shared Function Category(p As DataPoint, index As Integer) As String
            If p.AxisLabel <> "" Then Return p.AxisLabel
            If p.XText <> "" Then Return p.XText
            Return (index + 1).ToString()
        End Function

        Private Shared Function PointText(s As Series, p As DataPoint) As String
            If p.Label <> "" Then Return p.Label
            If s.IsValueShownAsLabel Then Return p.YValues(0).ToString("G")
            Return ""
        End Function

        ''' <summary>Draws the legend entries (one per series, or one per point of a pie) and returns what is left.</summary>
        Private Function DrawLegend(g As Graphics, lg As Legend, pie As Series, r As RectangleF) As RectangleF
            Dim items As New List(Of KeyValuePair(Of String, Color))
            If pie IsNot Nothing Then
                For i As Integer = 0 To pie.Points.Count - 1
                    Dim p As DataPoint = pie.Points(i)
                    items.Add(New KeyValuePair(Of String, Color)(If(p.LegendText <> "", p.LegendText, Category(p, i)),
                              If(p.Color.IsEmpty, PaletteColors(i Mod PaletteColors.Length), p.Color)))
                Next
            Else
                For Each s As Series In Series
                    Dim c As Color = SeriesColor(s)
                    If c.A = 0 AndAlso Not s.MarkerColor.IsEmpty Then c = s.MarkerColor
                    items.Add(New KeyValuePair(Of String, Color)(s.Name, c))
                Next
            End If
            If items.Count = 0 Then Return r
            Dim f As Font = If(lg.Font, Font)
            Dim lineH As Single = f.GetHeight(g) + 4
            Dim widths As New List(Of Single)
            For Each it In items
                widths.Add(g.MeasureString(it.Key, f).Width + lineH + 6)
            Next
            Dim maxW As Single = 0
            For Each w In widths : maxW = Math.Max(maxW, w) : Next
            ' A legend on the side that would take more than a third of the width goes to the bottom.
            Dim dock As Docking = lg.Docking
            If (dock = Docking.Right OrElse dock = Docking.Left) AndAlso maxW > r.Width / 3 Then dock = Docking.Bottom
            Dim box As RectangleF
            If dock = Docking.Bottom OrElse dock = Docking.Top Then
                Dim total As Single = 0
                For Each w In widths : total += w : Next
                box = New RectangleF(r.X + Math.Max(0, (r.Width - total) / 2), If(dock = Docking.Bottom, r.Bottom - lineH, r.Y), total, lineH)
                If dock = Docking.Top Then r.Y += lineH
                r.Height -= lineH
            Else
                box = New RectangleF(r.Right - maxW, r.Y + Math.Max(0, (r.Height - lineH * items.Count) / 2), maxW, lineH * items.Count)
                r.Width -= maxW + 4
            End If
            If lg.BackColor.A > 0 Then
                Using b As New SolidBrush(lg.BackColor)
                    g.FillRectangle(b, box)
                End Using
            End If
            Dim x As Single = box.X, y As Single = box.Y
            Using tb As New SolidBrush(lg.ForeColor)
                For i As Integer = 0 To items.Count - 1
                    Using b As New SolidBrush(items(i).Value)
                        g.FillRectangle(b, x + 2, y + 3, lineH - 6, lineH - 6)
                    End Using
                    g.DrawString(items(i).Key, f, tb, x + lineH, y + 2)
                    If box.Height > lineH + 1 Then y += lineH Else x += widths(i)
                Next
            End Using
            Return r
        End Function

        Private Sub DrawPie(g As Graphics, s As Series, r As RectangleF)
            Dim total As Double = 0
            For Each p As DataPoint In s.Points
                total += Math.Max(0, p.YValues(0))
            Next
            If total <= 0 Then Return
            Dim d As Single = Math.Min(r.Width, r.Height) - 4
            If d < 16 Then Return
            Dim pr As New RectangleF(r.X + (r.Width - d) / 2, r.Y + (r.Height - d) / 2, d, d)
            Dim start As Single = -90
            Dim f As Font = If(s.Font, Font)
            For i As Integer = 0 To s.Points.Count - 1
                Dim p As DataPoint = s.Points(i)
                Dim sweep As Single = CSng(360 * Math.Max(0, p.YValues(0)) / total)
                Using b As New SolidBrush(If(p.Color.IsEmpty, PaletteColors(i Mod PaletteColors.Length), p.Color))
                    If sweep > 0 Then g.FillPie(b, pr.X, pr.Y, pr.Width, pr.Height, start, sweep)
                End Using
                Dim text As String = PointText(s, p)
                If text <> "" AndAlso sweep > 0 Then
                    Dim a As Double = (start + sweep / 2) * Math.PI / 180
                    Dim sz As SizeF = g.MeasureString(text, f)
                    Dim cx As Single = CSng(pr.X + d / 2 + Math.Cos(a) * d * 0.3)
                    Dim cy As Single = CSng(pr.Y + d / 2 + Math.Sin(a) * d * 0.3)
                    Using tb As New SolidBrush(s.LabelForeColor)
                        g.DrawString(text, f, tb, cx - sz.Width / 2, cy - sz.Height / 2)
                    End Using
                End If
                start += sweep
            Next
        End Sub

        Private Sub DrawAxes(g As Graphics, area As ChartArea, r As RectangleF)
            Dim cats As New List(Of String)
            Dim maxY As Double = 0
            For Each s As Series In Series
                For i As Integer = 0 To s.Points.Count - 1
                    Dim c As String = Category(s.Points(i), i)
                    If Not cats.Contains(c) Then cats.Add(c)
                    maxY = Math.Max(maxY, s.Points(i).YValues(0))
                Next
            Next
            ' A Y scale of about five steps of 1, 2 or 5 times a power of ten, topped above the largest value.
            If maxY <= 0 Then maxY = 1
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(maxY / 5)))
            Dim [step] As Double = mag
            For Each m As Double In {1, 2, 5, 10}
                [step] = m * mag
                If [step] >= maxY / 5 Then Exit For
            Next
            Dim top As Double = Math.Ceiling(maxY / [step]) * [step]
            If top <= maxY Then top += [step]

            Dim f As Font = Font
            Dim fh As Single = f.GetHeight(g)
            Dim yLabW As Single = g.MeasureString(top.ToString("G"), f).Width + 4
            Dim angle As Integer = area.AxisX.LabelStyle.Angle
            Dim xLabH As Single = fh + 4
            If angle <> 0 Then
                Dim maxW As Single = 0
                For Each c In cats : maxW = Math.Max(maxW, g.MeasureString(c, f).Width) : Next
                xLabH = CSng(maxW * Math.Abs(Math.Sin(angle * Math.PI / 180)) + fh + 4)
            End If
            Dim pr As New RectangleF(r.X + yLabW, r.Y + fh, r.Width - yLabW - 4, r.Height - xLabH - fh)
            If pr.Width < 10 OrElse pr.Height < 10 Then Return

            Using gridPen As New Pen(area.AxisY.MajorGrid.LineColor),
                  yb As New SolidBrush(area.AxisY.LabelStyle.ForeColor)
                If area.AxisY.MajorGrid.LineDashStyle = ChartDashStyle.Dash Then gridPen.DashStyle = DashStyle.Dash
                Dim v As Double = 0
                While v <= top + [step] / 2
                    Dim y As Single = CSng(pr.Bottom - v / top * pr.Height)
                    g.DrawLine(gridPen, pr.Left, y, pr.Right, y)
                    Dim t As String = v.ToString("G")
                    g.DrawString(t, f, yb, pr.Left - g.MeasureString(t, f).Width - 2, y - fh / 2)
                    v += [step]
                End While
            End Using
            Using xp As New Pen(area.AxisX.LineColor), yp As New Pen(area.AxisY.LineColor)
                g.DrawLine(yp, pr.Left, pr.Top, pr.Left, pr.Bottom)
                g.DrawLine(xp, pr.Left, pr.Bottom, pr.Right, pr.Bottom)
            End Using
            If cats.Count = 0 Then Return
            Dim slot As Single = pr.Width / cats.Count

            Using xb As New SolidBrush(area.AxisX.LabelStyle.ForeColor)
                For i As Integer = 0 To cats.Count - 1
                    Dim sz As SizeF = g.MeasureString(cats(i), f)
                    Dim cx As Single = pr.Left + slot * (i + 0.5F)
                    If angle = 0 Then
                        g.DrawString(cats(i), f, xb, cx - sz.Width / 2, pr.Bottom + 2)
                    Else
                        Dim state As GraphicsState = g.Save()
                        g.TranslateTransform(cx, pr.Bottom + 4)
                        g.RotateTransform(angle)
                        g.DrawString(cats(i), f, xb, If(angle < 0, -sz.Width, 0), -fh / 2)
                        g.Restore(state)
                    End If
                Next
            End Using

            Dim columns As New List(Of Series)
            For Each s As Series In Series
                If s.ChartType = SeriesChartType.Column Then columns.Add(s)
            Next
            Dim bw As Single = If(columns.Count > 0, slot * 0.8F / columns.Count, 0)
            Dim labels As New List(Of Action)
            For Each s As Series In Series
                Dim sc As Color = SeriesColor(s)
                Dim sf As Font = If(s.Font, Font)
                Dim k As Integer = columns.IndexOf(s)
                Dim prev As PointF? = Nothing
                For i As Integer = 0 To s.Points.Count - 1
                    Dim p As DataPoint = s.Points(i)
                    Dim ci As Integer = cats.IndexOf(Category(p, i))
                    ' Negative values are drawn at zero here, as the Y axis always starts at 0;
                    ' the library draws such columns and line points below the zero line.
                    Dim y As Single = CSng(pr.Bottom - Math.Max(0, p.YValues(0)) / top * pr.Height)
                    Dim cx As Single
                    If k >= 0 Then
                        Dim x As Single = pr.Left + ci * slot + slot * 0.1F + k * bw
                        Using b As New SolidBrush(If(p.Color.IsEmpty, sc, p.Color))
                            g.FillRectangle(b, x, y, Math.Max(1, bw - 1), pr.Bottom - y)
                        End Using
                        cx = x + bw / 2
                    Else
                        cx = pr.Left + slot * (ci + 0.5F)
                        If prev.HasValue AndAlso sc.A > 0 Then
                            Using lp As New Pen(sc, Math.Max(1, s.BorderWidth))
                                g.DrawLine(lp, prev.Value, New PointF(cx, y))
                            End Using
                        End If
                        prev = New PointF(cx, y)
                        If s.MarkerStyle <> MarkerStyle.None Then
                            Dim ms As Single = Math.Max(2, s.MarkerSize)
                            Using mb As New SolidBrush(If(s.MarkerColor.IsEmpty, sc, s.MarkerColor))
                                If s.MarkerStyle = MarkerStyle.Square Then
                                    g.FillRectangle(mb, cx - ms / 2, y - ms / 2, ms, ms)
                                Else
                                    g.FillEllipse(mb, cx - ms / 2, y - ms / 2, ms, ms)
                                End If
                            End Using
                        End If
                    End If
                    ' Value labels are drawn after every column and line, so none is covered.
                    Dim text As String = PointText(s, p)
                    If text <> "" Then
                        Dim lc As Color = s.LabelForeColor, lx As Single = cx
                        Dim ly As Single = If(k < 0 AndAlso s.MarkerStyle <> MarkerStyle.None, y - s.MarkerSize / 2.0F, y)
                        labels.Add(Sub()
                                       Dim sz As SizeF = g.MeasureString(text, sf)
                                       Using tb As New SolidBrush(lc)
                                           g.DrawString(text, sf, tb, lx - sz.Width / 2, ly - sz.Height - 2)
                                       End Using
                                   End Sub)
                    End If
                Next
            Next
            For Each a As Action In labels : a() : Next
        End Sub

    End Class

End Namespace
