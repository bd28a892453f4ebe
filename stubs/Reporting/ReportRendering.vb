' Stand-in for the renderers of Microsoft.Reporting.WinForms (not served here): lays a processed local
' report out as its title followed, for each data set, by a table of the declared fields. The PDF is
' written by iTextSharp.LGPLv2.Core; the page images are drawn with System.Drawing.

Imports System.Drawing.Imaging
Imports Sharp = iTextSharp.text

Friend Module ReportRendering

    ' Wide data sets are split into tables of at most this many columns so that they stay readable.
    Private Const ColumnsPerTable As Integer = 8

    Public Function RenderPdf(content As ReportContent) As Byte()
        Using ms As New MemoryStream()
            Dim doc As New Sharp.Document(Sharp.PageSize.A4.Rotate(), 28, 28, 28, 28)
            Sharp.pdf.PdfWriter.GetInstance(doc, ms)
            doc.Open()

            Dim title As New Sharp.Paragraph(If(content.Title = "", " ", content.Title), Sharp.FontFactory.GetFont("Helvetica-Bold", 14))
            title.Alignment = Sharp.Element.ALIGN_CENTER
            title.SpacingAfter = 10
            doc.Add(title)

            Dim captionFont As Sharp.Font = Sharp.FontFactory.GetFont("Helvetica-Bold", 9)
            Dim headerFont As Sharp.Font = Sharp.FontFactory.GetFont("Helvetica-Bold", 7)
            Dim cellFont As Sharp.Font = Sharp.FontFactory.GetFont("Helvetica", 7)
            For Each data As DataTable In content.DataSets
                doc.Add(New Sharp.Paragraph(data.TableName, captionFont))
                For first As Integer = 0 To data.Columns.Count - 1 Step ColumnsPerTable
                    Dim count As Integer = Math.Min(ColumnsPerTable, data.Columns.Count - first)
                    Dim table As New Sharp.pdf.PdfPTable(count)
                    table.WidthPercentage = 100
                    table.HeaderRows = 1
                    table.SpacingBefore = 4
                    table.SpacingAfter = 8
                    For c As Integer = first To first + count - 1
                        Dim header As New Sharp.pdf.PdfPCell(New Sharp.Phrase(data.Columns(c).ColumnName, headerFont))
                        header.BackgroundColor = New Sharp.BaseColor(220, 220, 220)
                        table.AddCell(header)
                    Next
                    For Each row As DataRow In data.Rows
                        For c As Integer = first To first + count - 1
                            table.AddCell(New Sharp.Phrase(CStr(row(c)), cellFont))
                        Next
                    Next
                    doc.Add(table)
                Next
            Next

            doc.Close()
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>The report as text lines: title, then per data set its name, header and rows.</summary>
    Public Function TextLines(content As ReportContent) As List(Of String)
        Dim lines As New List(Of String) From {content.Title, ""}
        For Each data As DataTable In content.DataSets
            lines.Add(data.TableName)
            lines.Add(String.Join(" | ", data.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
            For Each row As DataRow In data.Rows
                lines.Add(String.Join(" | ", row.ItemArray.Select(Function(v) CStr(v))))
            Next
            lines.Add("")
        Next
        Return lines
    End Function

    ''' <summary>One PNG per A4 landscape page (96 dpi).</summary>
    Public Function RenderImages(content As ReportContent) As List(Of Byte())
        Const LinesPerPage As Integer = 50
        Dim lines As List(Of String) = TextLines(content)
        Dim pages As New List(Of Byte())
        Using font As New Font(FontFamily.GenericMonospace, 8)
            For first As Integer = 0 To lines.Count - 1 Step LinesPerPage
                Using bmp As New Bitmap(1123, 794), g As Graphics = Graphics.FromImage(bmp), ms As New MemoryStream()
                    g.Clear(Color.White)
                    For i As Integer = first To Math.Min(first + LinesPerPage, lines.Count) - 1
                        g.DrawString(lines(i), font, Brushes.Black, 30, 30 + (i - first) * 14)
                    Next
                    bmp.Save(ms, ImageFormat.Png)
                    pages.Add(ms.ToArray())
                End Using
            Next
        End Using
        Return pages
    End Function

End Module
