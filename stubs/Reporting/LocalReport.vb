' Stand-in for Microsoft.Reporting.WinForms.LocalReport, ReportDataSource and Warning (the ReportViewer
' package is not served here): a local report is an .rdlc file plus named data sources. Processing reads
' the report's title (its first text box) and the fields each declared data set lists, and takes their
' values from the DataTable supplied under that data set's name. Render("PDF") writes that content as a
' real PDF through iTextSharp.LGPLv2.Core; Render("IMAGE", ...) draws it as page images, one stream a page.

Imports System.Globalization

Public Class ReportDataSource
    Public Property Name As String
    Public Property Value As Object

    Public Sub New()
    End Sub

    Public Sub New(name As String, dataSourceValue As DataTable)
        Me.Name = name
        Me.Value = dataSourceValue
    End Sub
End Class

''' <summary>Gives the stream that one rendered page is written to.</summary>
Public Delegate Function CreateStreamCallback(name As String, extension As String, encoding As System.Text.Encoding,
                                              mimeType As String, willSeek As Boolean) As System.IO.Stream

''' <summary>A message the renderer may return; this stand-in returns none.</summary>
Public NotInheritable Class Warning
    Private Sub New()
    End Sub
End Class

Public Class LocalReport
    Private _reportPath As String
    Private _embeddedResource As String

    Public ReadOnly Property DataSources As New System.Collections.ObjectModel.Collection(Of ReportDataSource)

    ''' <summary>The .rdlc file. Setting it replaces an embedded-resource definition.</summary>
    Public Property ReportPath As String
        Get
            Return _reportPath
        End Get
        Set(value As String)
            _reportPath = value
            If Not String.IsNullOrEmpty(value) Then _embeddedResource = Nothing
        End Set
    End Property

    ''' <summary>A definition embedded in the program. Setting it replaces a file definition.</summary>
    Public Property ReportEmbeddedResource As String
        Get
            Return _embeddedResource
        End Get
        Set(value As String)
            _embeddedResource = value
            If Not String.IsNullOrEmpty(value) Then _reportPath = Nothing
        End Set
    End Property

    ''' <summary>Nothing is cached between renders, so every render already uses the current data.</summary>
    Public Sub Refresh()
    End Sub

    ''' <summary>"PDF": the whole report as one PDF.</summary>
    Public Function Render(format As String) As Byte()
        If Not String.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase) Then
            Throw New NotSupportedException("Format de rendu non pris en charge : " & format)
        End If
        Return ReportRendering.RenderPdf(Process())
    End Function

    ''' <summary>"IMAGE": one PNG per page, each written to the stream that createStream returns for it.</summary>
    Public Sub Render(format As String, deviceInfo As String, createStream As CreateStreamCallback, ByRef warnings As Warning())
        If Not String.Equals(format, "IMAGE", StringComparison.OrdinalIgnoreCase) Then
            Throw New NotSupportedException("Format de rendu non pris en charge : " & format)
        End If
        warnings = New Warning() {}
        Dim pages As List(Of Byte()) = ReportRendering.RenderImages(Process())
        For i As Integer = 0 To pages.Count - 1
            createStream("page" & (i + 1), "png", Nothing, "image/png", False).Write(pages(i), 0, pages(i).Length)
        Next
    End Sub

    ''' <summary>
    ''' Reads the report definition and binds its data sets. Fails, as report processing does, when
    ''' the definition cannot be found or read, or when a declared data set has no data source of its
    ''' name.
    ''' </summary>
    Friend Function Process() As ReportContent
        Dim definition As XDocument = LoadDefinition()

        Dim content As New ReportContent
        Dim title As XElement = definition.Descendants().FirstOrDefault(
            Function(e) e.Name.LocalName = "Textbox" AndAlso e.Parent.Name.LocalName = "ReportItems" AndAlso
                        e.Parent.Parent IsNot Nothing AndAlso e.Parent.Parent.Name.LocalName = "Body")
        If title IsNot Nothing Then
            content.Title = String.Concat(title.Descendants().Where(Function(e) e.Name.LocalName = "Value").Select(Function(e) e.Value))
        End If

        For Each dataSet As XElement In definition.Descendants().Where(Function(e) e.Name.LocalName = "DataSet")
            Dim name As String = CStr(dataSet.Attribute("Name"))
            Dim source As ReportDataSource = DataSources.FirstOrDefault(Function(d) d.Name = name)
            If source Is Nothing Then
                Throw New InvalidOperationException(
                    String.Format("Report processing failed: no data source was supplied for the data set '{0}'.", name))
            End If

            Dim shown As New DataTable(name)
            Dim dataFields As New List(Of String)
            For Each field As XElement In dataSet.Descendants().Where(Function(e) e.Name.LocalName = "Field")
                shown.Columns.Add(CStr(field.Attribute("Name")), GetType(String))
                Dim dataField As XElement = field.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "DataField")
                dataFields.Add(If(dataField Is Nothing, CStr(field.Attribute("Name")), dataField.Value))
            Next

            Dim table As DataTable = TryCast(source.Value, DataTable)
            If table IsNot Nothing Then
                For Each row As DataRow In table.Rows
                    If row.RowState = DataRowState.Deleted Then Continue For
                    Dim values(dataFields.Count - 1) As Object
                    For i As Integer = 0 To dataFields.Count - 1
                        ' A field the data source lacks shows empty, as a missing field does.
                        values(i) = If(table.Columns.Contains(dataFields(i)), FormatValue(row(dataFields(i))), "")
                    Next
                    shown.Rows.Add(values)
                Next
            End If
            content.DataSets.Add(shown)
        Next
        Return content
    End Function

    Private Function LoadDefinition() As XDocument
        Try
            If Not String.IsNullOrEmpty(_reportPath) Then
                ' The program names its reports with Windows separators ("...\Recu.rdlc").
                Dim path As String = _reportPath.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
                If Not File.Exists(path) Then
                    Throw New FileNotFoundException("Could not find the report definition file '" & System.IO.Path.GetFullPath(path) & "'.")
                End If
                Return XDocument.Load(path)
            End If
            If Not String.IsNullOrEmpty(_embeddedResource) Then
                Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
                Dim s As Stream = If(asm Is Nothing, Nothing, asm.GetManifestResourceStream(_embeddedResource))
                If s Is Nothing Then Throw New FileNotFoundException("The embedded report definition '" & _embeddedResource & "' was not found.")
                Using s
                    Return XDocument.Load(s)
                End Using
            End If
            Throw New InvalidOperationException("The report definition has not been specified.")
        Catch ex As Exception
            Throw New InvalidOperationException("An error occurred during local report processing. " & ex.Message, ex)
        End Try
    End Function

    Private Shared Function FormatValue(value As Object) As String
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
        If TypeOf value Is Byte() Then Return "(image)"
        Return Convert.ToString(value, CultureInfo.CurrentCulture)
    End Function
End Class

''' <summary>A processed report: its title and, per data set, a table of the declared fields' values.</summary>
Friend Class ReportContent
    Public Title As String = ""
    Public ReadOnly DataSets As New List(Of DataTable)
End Class
