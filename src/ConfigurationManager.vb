''' <summary>
''' The program's own configuration (not System.Configuration.ConfigurationManager, whose namespace
''' is not imported): the school server's base address, from the setting BaseURL.
''' </summary>
Public Class ConfigurationManager

    ''' <summary>
    ''' Base address of the sync server, always ending in "/", e.g. https://sync-server.example/barreau/.
    ''' </summary>
    Public Shared ReadOnly Property BaseURL As String
        Get
            Dim url As String = My.Settings.BaseURL
            If Not url.EndsWith("/") Then url &= "/"
            Return url
        End Get
    End Property

End Class
