Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' Client of the school's sync server. Every request carries the API key in the X-API-KEY header.
''' The server's address is ConfigurationManager.BaseURL (setting BaseURL), the key is the setting ApiKey.
''' </summary>
Public Class ApiHelper

    Public Shared ApiKey As String = My.Settings.ApiKey

    ' A failed batch is sent again once, after a short pause, before giving up.
    Private Const MaxTentatives As Integer = 2

    ' Dates go out in the server's own format (same as server_time), not in ISO 8601.
    Private Shared ReadOnly JsonSettings As New JsonSerializerSettings With {.DateFormatString = "yyyy-MM-dd HH:mm:ss"}

    Private Function CreateClient() As HttpClient
        Dim client As New HttpClient()
        client.Timeout = TimeSpan.FromSeconds(60)
        client.DefaultRequestHeaders.Clear()
        client.DefaultRequestHeaders.Add("X-API-KEY", ApiKey)
        Return client
    End Function

    ''' <summary>
    ''' Returns the server's JSON text for the rows of the table changed since lastSyncUtc
    ''' ("yyyy-MM-dd HH:mm:ss"): {"success":true,"server_time":"...","data":[{...}]}.
    ''' A network error or an HTTP error status throws.
    ''' </summary>
    Public Function GetRawJson(table As String, lastSyncUtc As String) As String
        Dim url As String = $"{ConfigurationManager.BaseURL}sync_pull.php?table={Uri.EscapeDataString(table)}&since={Uri.EscapeDataString(lastSyncUtc)}"
        Using client = CreateClient()
            Dim response = client.GetAsync(url).GetAwaiter().GetResult()
            Dim result As String = response.Content.ReadAsStringAsync().GetAwaiter().GetResult()
            If Not response.IsSuccessStatusCode Then
                Throw New Exception($"HTTP {CInt(response.StatusCode)} ({response.StatusCode}) : {result}")
            End If
            Return result
        End Using
    End Function

    ''' <summary>
    ''' Posts the rows (a JSON array of objects, column: value) to sync_push.php and returns True
    ''' when the server answers that it stored them. tentative counts the attempts already made.
    ''' </summary>
    Public Function SendBatchToAPI(table As String, rows As List(Of Dictionary(Of String, Object)), Optional tentative As Integer = 0) As Boolean
        Dim url As String = $"{ConfigurationManager.BaseURL}sync_push.php?table={Uri.EscapeDataString(table)}"
        Try
            Using client = CreateClient()
                Dim json As String = JsonConvert.SerializeObject(rows, JsonSettings)
                Dim content As New StringContent(json, Encoding.UTF8, "application/json")
                Dim response = client.PostAsync(url, content).GetAwaiter().GetResult()
                Dim result As String = response.Content.ReadAsStringAsync().GetAwaiter().GetResult()

                If response.IsSuccessStatusCode Then
                    Dim reponse As JObject = JObject.Parse(result)
                    If reponse("success") IsNot Nothing AndAlso reponse("success").Value(Of Boolean)() Then
                        SynchronisationManager.LogToFile($"📤 PUSH OK [{table}] {rows.Count} ligne(s)")
                        Return True
                    End If
                End If
                SynchronisationManager.LogToFile($"❌ PUSH FAIL [{table}] HTTP {CInt(response.StatusCode)} | {result}")
            End Using
        Catch ex As Exception
            SynchronisationManager.LogToFile($"❌ PUSH FAIL [{table}] : {If(ex.InnerException, ex).Message}")
        End Try

        If tentative + 1 < MaxTentatives Then
            Threading.Thread.Sleep(1000)
            Return SendBatchToAPI(table, rows, tentative + 1)
        End If
        Return False
    End Function

End Class
