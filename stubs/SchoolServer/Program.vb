' Stand-in for the school's sync server and mail server (not reachable here): one console program
' on 127.0.0.1 that serves what RENNEREX calls (ApiHelper, PushNotificationDirect, the image
' clean-up call) over HTTP and receives the program's e-mails over SMTP.
'
'   SchoolServer.exe <httpPort> <smtpPort> <dataFolder> <apiKey> [<cleanupToken>]
'
' HTTP, under any path prefix (BaseURL may be http://127.0.0.1:<httpPort>/barreau/):
'   POST sync_push.php?table=T          body: JSON array of rows {column: value} (or one row)
'                                       -> {"success":true,"stored":n,"ignored":n}
'   GET  sync_pull.php?table=T&since=S  -> {"success":true,"server_time":"yyyy-MM-dd HH:mm:ss","data":[rows]}
'   POST notification_push.php?table=notification  body: one JSON row (or an array)
'                                       -> {"success":true,"id":n}
'   GET  nettoyeur_images.php?token=K   -> {"success":true,"deleted":0}
'   GET  / (any folder address)         -> {"success":true}   (the program's connection probe, UrlInternet)
' Every request except the probe and the clean-up call must carry the header X-API-KEY: <apiKey>, else 401.
' The clean-up call checks its token instead, when <cleanupToken> is given.
' A push upserts by the row's "id" column, else its first column (the tables' primary key); an
' older updated_at never replaces a newer one. A pull serves the rows whose updated_at is at or
' after since (rows without a readable updated_at always), with the server's UTC time.
' Rows are kept in <dataFolder>/<table>.json (a JSON array); mails in <dataFolder>/mail/*.eml.
Module Program

    Private dataFolder As String
    Private apiKey As String
    Private cleanupToken As String

    Function Main(args As String()) As Integer
        If args.Length < 4 Then
            Console.Error.WriteLine("usage: SchoolServer.exe <httpPort> <smtpPort> <dataFolder> <apiKey> [<cleanupToken>]")
            Return 2
        End If
        Dim httpPort As Integer = Integer.Parse(args(0))
        Dim smtpPort As Integer = Integer.Parse(args(1))
        dataFolder = Path.GetFullPath(args(2))
        apiKey = args(3)
        cleanupToken = If(args.Length > 4, args(4), Nothing)
        Directory.CreateDirectory(dataFolder)

        MailServer.Start(smtpPort, Path.Combine(dataFolder, "mail"))

        Dim listener As New HttpListener()
        listener.Prefixes.Add($"http://127.0.0.1:{httpPort}/")
        listener.Start()
        Console.WriteLine($"SchoolServer: HTTP http://127.0.0.1:{httpPort}/  SMTP 127.0.0.1:{smtpPort}  data {dataFolder}")

        ' One request at a time, so the table files need no lock.
        While True
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Traiter(ctx)
            Catch ex As Exception
                Console.Error.WriteLine("error: " & ex.ToString())
                Try
                    Repondre(ctx, 500, Echec(ex.Message))
                Catch
                End Try
            End Try
        End While
        Return 0
    End Function

    Private Sub Traiter(ctx As HttpListenerContext)
        Dim req = ctx.Request
        Dim page As String = req.Url.AbsolutePath.Substring(req.Url.AbsolutePath.LastIndexOf("/"c) + 1).ToLowerInvariant()
        Console.WriteLine($"{req.HttpMethod} {req.Url.PathAndQuery}")

        ' A folder address (e.g. http://127.0.0.1:port/) answers, for the program's connection probe.
        If page = "" Then
            Repondre(ctx, 200, New JObject From {{"success", True}})
            Return
        End If

        If page = "nettoyeur_images.php" Then
            If cleanupToken IsNot Nothing AndAlso req.QueryString("token") <> cleanupToken Then
                Repondre(ctx, 401, Echec("Jeton invalide"))
            Else
                Repondre(ctx, 200, New JObject From {{"success", True}, {"deleted", 0}})
            End If
            Return
        End If

        If req.Headers("X-API-KEY") <> apiKey Then
            Repondre(ctx, 401, Echec("Clé API invalide"))
            Return
        End If

        If page <> "sync_push.php" AndAlso page <> "sync_pull.php" AndAlso page <> "notification_push.php" Then
            Repondre(ctx, 404, Echec("Inconnu : " & page))
            Return
        End If

        Dim table As String = If(req.QueryString("table"), "")
        If page = "notification_push.php" AndAlso table = "" Then table = "notification"
        If table = "" OrElse Not table.All(Function(c) Char.IsLetterOrDigit(c) OrElse c = "_"c) Then
            Repondre(ctx, 400, Echec("Table invalide"))
            Return
        End If

        Select Case page
            Case "sync_push.php"
                Dim rows = LireLignes(req)
                Dim lignes = Charger(table)
                Dim stored As Integer = 0
                For Each row In rows
                    If Fusionner(lignes, row) Then stored += 1
                Next
                Enregistrer(table, lignes)
                Repondre(ctx, 200, New JObject From {{"success", True}, {"stored", stored}, {"ignored", rows.Count - stored}})

            Case "sync_pull.php"
                Dim since As Date = Date.MinValue
                Dim s As String = req.QueryString("since")
                If Not String.IsNullOrEmpty(s) AndAlso Not LireDate(s, since) Then
                    Repondre(ctx, 400, Echec("Date since invalide"))
                    Return
                End If
                Dim serverTime As String = Date.UtcNow.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                Dim data As New JArray()
                For Each row As JObject In Charger(table)
                    ' A row without a readable updated_at is always served.
                    Dim maj As Date
                    If Not LireDate(CStr(If(row("updated_at"), "")), maj) OrElse maj >= since Then data.Add(row)
                Next
                Repondre(ctx, 200, New JObject From {{"success", True}, {"server_time", serverTime}, {"data", data}})

            Case "notification_push.php"
                Dim lignes = Charger(table)
                Dim id As Long = 0
                For Each row In LireLignes(req)
                    ' Numbered like an AUTO_INCREMENT column when the row has none.
                    If Not If(Cle(row), "").Equals("id", StringComparison.OrdinalIgnoreCase) Then
                        id = lignes.Select(Function(r) Nombre(r("id"))).DefaultIfEmpty(0).Max() + 1
                        row.AddFirst(New JProperty("id", id))
                    Else
                        id = Nombre(row(Cle(row)))
                    End If
                    Fusionner(lignes, row)
                Next
                Enregistrer(table, lignes)
                Repondre(ctx, 200, New JObject From {{"success", True}, {"id", id}})

        End Select
    End Sub

    ' Upserts by key; an older updated_at never replaces a newer one. Returns whether it was stored.
    Private Function Fusionner(lignes As List(Of JObject), row As JObject) As Boolean
        Dim nomCle As String = Cle(row)
        If nomCle Is Nothing Then Return False
        Dim valeur As String = CStr(row(nomCle))
        Dim index As Integer = lignes.FindIndex(Function(r) r(nomCle) IsNot Nothing AndAlso CStr(r(nomCle)) = valeur)
        If index < 0 Then
            lignes.Add(row)
            Return True
        End If
        Dim ancienne, nouvelle As Date
        If LireDate(CStr(If(lignes(index)("updated_at"), "")), ancienne) AndAlso
           LireDate(CStr(If(row("updated_at"), "")), nouvelle) AndAlso nouvelle < ancienne Then
            Return False
        End If
        lignes(index) = row
        Return True
    End Function

    ' The key column: "id" if the row has one, else its first column (the tables' primary key).
    Private Function Cle(row As JObject) As String
        Dim id = row.Properties().FirstOrDefault(Function(p) p.Name.Equals("id", StringComparison.OrdinalIgnoreCase))
        If id IsNot Nothing Then Return id.Name
        Dim premiere = row.Properties().FirstOrDefault()
        Return If(premiere Is Nothing, Nothing, premiere.Name)
    End Function

    Private Function Nombre(valeur As JToken) As Long
        Dim n As Long
        Long.TryParse(If(valeur Is Nothing, "", CStr(valeur)), n)
        Return n
    End Function

    Private Function LireDate(s As String, ByRef d As Date) As Boolean
        Return Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AssumeUniversal Or DateTimeStyles.AdjustToUniversal, d)
    End Function

    Private Function Analyser(json As String) As JToken
        Using reader As New JsonTextReader(New StringReader(json))
            ' Dates stay the strings the client sent.
            reader.DateParseHandling = DateParseHandling.None
            Return JToken.ReadFrom(reader)
        End Using
    End Function

    Private Function LireLignes(req As HttpListenerRequest) As List(Of JObject)
        Dim body As String
        Using sr As New StreamReader(req.InputStream, Encoding.UTF8)
            body = sr.ReadToEnd()
        End Using
        Dim token As JToken = Analyser(body)
        If TypeOf token Is JObject Then Return New List(Of JObject) From {CType(token, JObject)}
        Return token.Children(Of JObject)().ToList()
    End Function

    Private Function Fichier(table As String) As String
        Return Path.Combine(dataFolder, table & ".json")
    End Function

    Private Function Charger(table As String) As List(Of JObject)
        If Not File.Exists(Fichier(table)) Then Return New List(Of JObject)
        Dim texte As String = File.ReadAllText(Fichier(table), Encoding.UTF8)
        If texte.Trim() = "" Then Return New List(Of JObject)
        Return Analyser(texte).Children(Of JObject)().ToList()
    End Function

    Private Sub Enregistrer(table As String, lignes As List(Of JObject))
        File.WriteAllText(Fichier(table), New JArray(lignes).ToString(Formatting.Indented), New UTF8Encoding(False))
    End Sub

    Private Function Echec(message As String) As JObject
        Return New JObject From {{"success", False}, {"message", message}}
    End Function

    Private Sub Repondre(ctx As HttpListenerContext, status As Integer, json As JObject)
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(json.ToString(Formatting.None))
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "application/json; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

End Module
