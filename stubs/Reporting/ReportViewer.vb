' Stand-in for Microsoft.Reporting.WinForms.ReportViewer (the ReportViewer control, not served here): a
' UserControl that shows its LocalReport. RefreshReport processes the report and shows, on a white page,
' the report's title (a label named "ReportTitle") and, for each data set, its name and a read-only grid
' named after the data set with one column per declared field. When processing fails (no definition
' file, a data set without a data source of its name, ...) the page shows the error text instead (a
' label named "ReportError"), as the viewer does.

Public Enum DisplayMode
    Normal = 0
    PrintLayout = 1
End Enum

Public Enum ZoomMode
    FullPage = 0
    PageWidth = 1
    Percent = 2
End Enum

Public Class ReportViewer
    Inherits UserControl

    Private _localReport As New LocalReport()
    Private _displayMode As DisplayMode = DisplayMode.Normal
    Private ReadOnly _page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.White}

    Public Sub New()
        Controls.Add(_page)
    End Sub

    Public ReadOnly Property LocalReport As LocalReport
        Get
            Return _localReport
        End Get
    End Property

    Public Property ZoomMode As ZoomMode = Global.Microsoft.Reporting.WinForms.ZoomMode.Percent
    Public Property ZoomPercent As Integer = 100
    Public Property DocumentMapWidth As Integer
    Public Property ShowExportButton As Boolean = True
    Public Property ShowPrintButton As Boolean = True

    Public Sub SetDisplayMode(mode As DisplayMode)
        _displayMode = mode
    End Sub

    ''' <summary>Back to an empty viewer with a new, empty local report.</summary>
    Public Sub Reset()
        _localReport = New LocalReport()
        ClearPage()
    End Sub

    Public Sub RefreshReport()
        ClearPage()
        Dim content As ReportContent
        Try
            content = _localReport.Process()
        Catch ex As Exception
            AddToPage(New Label With {.Name = "ReportError", .Text = ex.Message, .ForeColor = Color.DarkRed,
                                      .AutoSize = False, .Height = 60, .Padding = New Padding(10)})
            Return
        End Try

        Dim size As Single = 9.0F
        If ZoomMode = Global.Microsoft.Reporting.WinForms.ZoomMode.Percent AndAlso ZoomPercent > 0 Then size = size * ZoomPercent / 100.0F

        AddToPage(New Label With {.Name = "ReportTitle", .Text = content.Title, .AutoSize = False, .Height = CInt(size * 3),
                                  .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(Font.FontFamily, size * 1.5F, FontStyle.Bold)})
        For Each data As DataTable In content.DataSets
            AddToPage(New Label With {.Text = data.TableName, .AutoSize = False, .Height = CInt(size * 2.5),
                                      .Font = New Font(Font.FontFamily, size, FontStyle.Bold)})
            AddToPage(MakeGrid(data, size))
        Next
    End Sub

    Private Function MakeGrid(data As DataTable, size As Single) As DataGridView
        Dim grid As New DataGridView With {
            .Name = data.TableName, .Font = New Font(Font.FontFamily, size), .BackgroundColor = Color.White,
            .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        ' Filled directly rather than bound, so the rows are there before the control is ever shown.
        For Each column As DataColumn In data.Columns
            grid.Columns.Add(column.ColumnName, column.ColumnName)
        Next
        If grid.Columns.Count > 0 Then
            For Each row As DataRow In data.Rows
                grid.Rows.Add(row.ItemArray)
            Next
        End If
        grid.Height = Math.Min(600, grid.ColumnHeadersHeight + (data.Rows.Count + 1) * grid.RowTemplate.Height + 20)
        Return grid
    End Function

    ''' <summary>Stacks the control under those already on the page.</summary>
    Private Sub AddToPage(c As Control)
        c.Dock = DockStyle.Top
        _page.Controls.Add(c)
        c.BringToFront()
    End Sub

    Private Sub ClearPage()
        For Each c As Control In _page.Controls.Cast(Of Control).ToList()
            _page.Controls.Remove(c)
            c.Dispose()
        Next
    End Sub
End Class
