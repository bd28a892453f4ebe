' Stand-in for the iText 7 kernel (iText.Kernel.Pdf, .Geom, .Font, .Colors; the itext7 package is not
' served here): the writer, document, page size, standard fonts and colours that src/ uses. The PDF file
' itself is written by iTextSharp.LGPLv2.Core when the layout Document is closed.

Namespace Kernel.Pdf

    ''' <summary>Opens the target file at once, as iText 7 does; the layout Document writes into it.</summary>
    Public Class PdfWriter
        Implements IDisposable

        Friend ReadOnly Stream As FileStream

        Public Sub New(filename As String)
            Stream = New FileStream(filename, FileMode.Create, FileAccess.Write)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Stream.Dispose()
        End Sub
    End Class

    ''' <summary>Ties a writer to the layout Document. Closing it twice (Document.Close, then Using) is harmless.</summary>
    Public Class PdfDocument
        Implements IDisposable

        Friend ReadOnly Writer As PdfWriter
        Friend Closed As Boolean

        Public Sub New(writer As PdfWriter)
            Me.Writer = writer
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not Closed Then
                Closed = True
                Writer.Dispose()
            End If
        End Sub
    End Class

End Namespace

Namespace Kernel.Geom

    ''' <summary>Page size in points.</summary>
    Public Class PageSize
        Public Shared ReadOnly A4 As New PageSize(595, 842)

        Friend ReadOnly Width As Single
        Friend ReadOnly Height As Single

        Friend Sub New(width As Single, height As Single)
            Me.Width = width
            Me.Height = height
        End Sub
    End Class

End Namespace

Namespace Kernel.Font

    ''' <summary>One of the standard PDF fonts, by its name ("Helvetica-Bold", "Courier", ...).</summary>
    Public Class PdfFont
        Friend ReadOnly Name As String

        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public NotInheritable Class PdfFontFactory
        Private Sub New()
        End Sub

        Public Shared Function CreateFont(fontProgram As String) As PdfFont
            If Not iTextSharp.text.FontFactory.IsRegistered(fontProgram) Then
                Throw New IOException("Police inconnue : " & fontProgram)
            End If
            Return New PdfFont(fontProgram)
        End Function
    End Class

End Namespace

Namespace Kernel.Colors

    Public Class Color
        Friend ReadOnly R, G, B As Integer

        Friend Sub New(r As Integer, g As Integer, b As Integer)
            Me.R = r
            Me.G = g
            Me.B = b
        End Sub
    End Class

    Public NotInheritable Class ColorConstants
        Private Sub New()
        End Sub

        Public Shared ReadOnly BLACK As New Color(0, 0, 0)
        Public Shared ReadOnly LIGHT_GRAY As New Color(192, 192, 192)
    End Class

End Namespace
