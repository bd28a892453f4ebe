' Stand-in for the iText 7 layout API (iText.Layout, .Element, .Properties, .Borders; the itext7 package is
' not served here): Document, Paragraph, Table, Cell and the properties src/ sets on them, with fluent
' setters that return the element itself. Document.Close lays the elements out and writes the PDF file
' through iTextSharp.LGPLv2.Core.

Imports iText.Kernel.Colors
Imports iText.Kernel.Font
Imports iText.Kernel.Geom
Imports iText.Kernel.Pdf
Imports iText.Layout.Borders
Imports iText.Layout.Element
Imports iText.Layout.Properties
Imports Sharp = iTextSharp.text

''' <summary>
''' The properties an element sets. Font, size, colour and alignment that an element leaves unset
''' are taken from the element that contains it (table, then cell, then paragraph), as in iText 7.
''' </summary>
Friend Class LayoutStyle
    Public Font As PdfFont
    Public FontSize As Single?
    Public FontColor As Color
    Public TextAlign As TextAlignment?
    Public VerticalAlign As VerticalAlignment?
    Public Background As Color
    Public NoBorder As Boolean
    Public MarginBottom As Single?

    Public Function InheritFrom(parent As LayoutStyle) As LayoutStyle
        Dim s As LayoutStyle = DirectCast(MemberwiseClone(), LayoutStyle)
        If parent IsNot Nothing Then
            If s.Font Is Nothing Then s.Font = parent.Font
            If Not s.FontSize.HasValue Then s.FontSize = parent.FontSize
            If s.FontColor Is Nothing Then s.FontColor = parent.FontColor
            If Not s.TextAlign.HasValue Then s.TextAlign = parent.TextAlign
        End If
        Return s
    End Function

    Public Function SharpFont() As Sharp.Font
        Dim name As String = If(Font Is Nothing, "Helvetica", Font.Name)
        Dim c As Color = If(FontColor, ColorConstants.BLACK)
        Return Sharp.FontFactory.GetFont(name, If(FontSize, 12.0F), New Sharp.BaseColor(c.R, c.G, c.B))
    End Function

    Public Function SharpAlign() As Integer
        If Not TextAlign.HasValue Then Return Sharp.Element.ALIGN_LEFT
        Select Case TextAlign.Value
            Case TextAlignment.CENTER : Return Sharp.Element.ALIGN_CENTER
            Case TextAlignment.RIGHT : Return Sharp.Element.ALIGN_RIGHT
            Case Else : Return Sharp.Element.ALIGN_LEFT
        End Select
    End Function
End Class

Namespace Layout

    ''' <summary>Collects the elements added to it; Close writes them to the PdfDocument's file.</summary>
    Public Class Document
        Private ReadOnly _pdf As PdfDocument
        Private ReadOnly _pageSize As PageSize
        Private ReadOnly _elements As New List(Of Object)
        ' iText 7's default margins are 36 points.
        Private _top, _right, _bottom, _left As Single

        Public Sub New(pdfDoc As PdfDocument)
            Me.New(pdfDoc, PageSize.A4)
        End Sub

        Public Sub New(pdfDoc As PdfDocument, pageSize As PageSize)
            _pdf = pdfDoc
            _pageSize = pageSize
            _top = 36 : _right = 36 : _bottom = 36 : _left = 36
        End Sub

        Public Sub SetMargins(topMargin As Single, rightMargin As Single, bottomMargin As Single, leftMargin As Single)
            _top = topMargin : _right = rightMargin : _bottom = bottomMargin : _left = leftMargin
        End Sub

        Public Function Add(element As Paragraph) As Document
            _elements.Add(element)
            Return Me
        End Function

        Public Function Add(element As Table) As Document
            _elements.Add(element)
            Return Me
        End Function

        Public Sub Close()
            If _pdf.Closed Then Return
            Dim doc As New Sharp.Document(New Sharp.Rectangle(_pageSize.Width, _pageSize.Height), _left, _right, _top, _bottom)
            Sharp.pdf.PdfWriter.GetInstance(doc, _pdf.Writer.Stream)
            doc.Open()
            For Each el As Object In _elements
                If TypeOf el Is Paragraph Then
                    doc.Add(DirectCast(el, Paragraph).ToSharp(Nothing))
                Else
                    doc.Add(DirectCast(el, Table).ToSharp())
                End If
            Next
            ' Closing the iTextSharp document also closes the file stream.
            doc.Close()
            _pdf.Dispose()
        End Sub
    End Class

End Namespace

Namespace Layout.Element

    Public Class Paragraph
        Private ReadOnly _text As String
        Private ReadOnly _style As New LayoutStyle

        Public Sub New(text As String)
            _text = text
        End Sub

        Public Function SetFont(font As PdfFont) As Paragraph
            _style.Font = font
            Return Me
        End Function

        Public Function SetFontSize(fontSize As Single) As Paragraph
            _style.FontSize = fontSize
            Return Me
        End Function

        Public Function SetTextAlignment(alignment As TextAlignment) As Paragraph
            _style.TextAlign = alignment
            Return Me
        End Function

        Friend Function ToSharp(parent As LayoutStyle) As Sharp.Paragraph
            Dim s As LayoutStyle = _style.InheritFrom(parent)
            Dim p As New Sharp.Paragraph(If(_text, ""), s.SharpFont())
            p.Alignment = s.SharpAlign()
            Return p
        End Function
    End Class

    Public Class Cell
        Private ReadOnly _rowspan, _colspan As Integer
        Private ReadOnly _content As New List(Of Paragraph)
        Private ReadOnly _style As New LayoutStyle

        Public Sub New()
            Me.New(1, 1)
        End Sub

        Public Sub New(rowspan As Integer, colspan As Integer)
            _rowspan = Math.Max(1, rowspan)
            _colspan = Math.Max(1, colspan)
        End Sub

        Friend ReadOnly Property Colspan As Integer
            Get
                Return _colspan
            End Get
        End Property

        Public Function Add(element As Paragraph) As Cell
            _content.Add(element)
            Return Me
        End Function

        Public Function SetFont(font As PdfFont) As Cell
            _style.Font = font
            Return Me
        End Function

        Public Function SetFontSize(fontSize As Single) As Cell
            _style.FontSize = fontSize
            Return Me
        End Function

        Public Function SetFontColor(fontColor As Color) As Cell
            _style.FontColor = fontColor
            Return Me
        End Function

        Public Function SetBackgroundColor(backgroundColor As Color) As Cell
            _style.Background = backgroundColor
            Return Me
        End Function

        Public Function SetTextAlignment(alignment As TextAlignment) As Cell
            _style.TextAlign = alignment
            Return Me
        End Function

        Public Function SetVerticalAlignment(verticalAlignment As VerticalAlignment) As Cell
            _style.VerticalAlign = verticalAlignment
            Return Me
        End Function

        ''' <summary>Border.NO_BORDER is Nothing, as in iText 7: the cell is drawn without a border.</summary>
        Public Function SetBorder(border As Border) As Cell
            _style.NoBorder = border Is Nothing
            Return Me
        End Function

        Friend Function ToSharp(parent As LayoutStyle) As Sharp.pdf.PdfPCell
            Dim s As LayoutStyle = _style.InheritFrom(parent)
            Dim c As New Sharp.pdf.PdfPCell()
            c.Colspan = _colspan
            c.Rowspan = _rowspan
            c.Padding = 2
            For Each p As Paragraph In _content
                c.AddElement(p.ToSharp(s))
            Next
            If s.NoBorder Then c.Border = Sharp.Rectangle.NO_BORDER
            If s.Background IsNot Nothing Then c.BackgroundColor = New Sharp.BaseColor(s.Background.R, s.Background.G, s.Background.B)
            If s.VerticalAlign.HasValue Then
                Select Case s.VerticalAlign.Value
                    Case VerticalAlignment.MIDDLE : c.VerticalAlignment = Sharp.Element.ALIGN_MIDDLE
                    Case VerticalAlignment.BOTTOM : c.VerticalAlignment = Sharp.Element.ALIGN_BOTTOM
                    Case Else : c.VerticalAlignment = Sharp.Element.ALIGN_TOP
                End Select
            End If
            Return c
        End Function
    End Class

    Public Class Table
        Private ReadOnly _widths As Single()
        Private ReadOnly _percentWidths As Boolean
        Private ReadOnly _header As New List(Of Cell)
        Private ReadOnly _body As New List(Of Cell)
        Private ReadOnly _style As New LayoutStyle
        Private _width As UnitValue

        Public Sub New(columnWidths As UnitValue())
            _widths = New Single(columnWidths.Length - 1) {}
            For i As Integer = 0 To columnWidths.Length - 1
                _widths(i) = columnWidths(i).Value
            Next
            _percentWidths = columnWidths.Length > 0 AndAlso columnWidths(0).IsPercent
        End Sub

        Public Sub New(numColumns As Integer)
            _widths = New Single(numColumns - 1) {}
            For i As Integer = 0 To numColumns - 1
                _widths(i) = 1
            Next
        End Sub

        Public Function SetWidth(width As UnitValue) As Table
            _width = width
            Return Me
        End Function

        Public Function SetFontSize(fontSize As Single) As Table
            _style.FontSize = fontSize
            Return Me
        End Function

        Public Function SetMarginBottom(value As Single) As Table
            _style.MarginBottom = value
            Return Me
        End Function

        ''' <summary>The table's own outline; its cells keep their borders, as in iText 7.</summary>
        Public Function SetBorder(border As Border) As Table
            _style.NoBorder = border Is Nothing
            Return Me
        End Function

        Public Function AddCell(cell As Cell) As Table
            _body.Add(cell)
            Return Me
        End Function

        Public Function AddCell(content As String) As Table
            Return AddCell(New Cell().Add(New Paragraph(content)))
        End Function

        Public Function AddHeaderCell(headerCell As Cell) As Table
            _header.Add(headerCell)
            Return Me
        End Function

        Public Function AddHeaderCell(content As String) As Table
            Return AddHeaderCell(New Cell().Add(New Paragraph(content)))
        End Function

        Friend Function ToSharp() As Sharp.pdf.PdfPTable
            Dim t As New Sharp.pdf.PdfPTable(_widths)
            If _width IsNot Nothing AndAlso _width.IsPercent Then
                t.WidthPercentage = _width.Value
            ElseIf _percentWidths Then
                Dim sum As Single = 0
                For Each w As Single In _widths
                    sum += w
                Next
                t.WidthPercentage = Math.Min(100.0F, sum)
            Else
                t.WidthPercentage = 100
            End If
            If _style.MarginBottom.HasValue Then t.SpacingAfter = _style.MarginBottom.Value

            ' Header cells go first and are repeated on each page the table runs over.
            Dim headerSpan As Integer = 0
            For Each c As Cell In _header
                t.AddCell(c.ToSharp(_style))
                headerSpan += c.Colspan
            Next
            t.HeaderRows = CInt(Math.Ceiling(headerSpan / CDbl(_widths.Length)))
            For Each c As Cell In _body
                t.AddCell(c.ToSharp(_style))
            Next
            t.CompleteRow()
            Return t
        End Function
    End Class

End Namespace

Namespace Layout.Properties

    Public Class UnitValue
        Friend ReadOnly Value As Single
        Friend ReadOnly IsPercent As Boolean

        Private Sub New(value As Single, isPercent As Boolean)
            Me.Value = value
            Me.IsPercent = isPercent
        End Sub

        Public Shared Function CreatePercentValue(value As Single) As UnitValue
            Return New UnitValue(value, True)
        End Function

        ''' <summary>
        ''' The values are kept as given here, while iText 7 scales them so they add up to 100: {1,
        ''' 2, 1} gives 25, 50 and 25 percent there, but in this stub, with no SetWidth,
        ''' Table.ToSharp sums them to a table only 4 percent wide.
        ''' </summary>
        Public Shared Function CreatePercentArray(values As Single()) As UnitValue()
            Dim result(values.Length - 1) As UnitValue
            For i As Integer = 0 To values.Length - 1
                result(i) = New UnitValue(values(i), True)
            Next
            Return result
        End Function
    End Class

    ''' <summary>
    ''' Only three values exist here; iText 7 also has JUSTIFIED and JUSTIFIED_ALL.
    ''' </summary>
    Public Enum TextAlignment
        LEFT = 0
        CENTER = 1
        RIGHT = 2
    End Enum

    Public Enum VerticalAlignment
        TOP = 0
        MIDDLE = 1
        BOTTOM = 2
    End Enum

End Namespace

Namespace Layout.Borders

    ''' <summary>Only NO_BORDER is used; like iText 7's, it is Nothing.</summary>
    Public MustInherit Class Border
        Public Shared ReadOnly NO_BORDER As Border = Nothing

        Friend Sub New()
        End Sub
    End Class

End Namespace
