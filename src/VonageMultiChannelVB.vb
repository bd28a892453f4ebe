' Sends messages over four channels: plain-text email through SMTP using values from My.Settings,
' a notification record posted as JSON to the application's own server, and WhatsApp and SMS
' messages posted to an external messaging API. The email and server-push routines catch their own
' errors and show them in a message box. The two async messaging functions let exceptions reach
' whoever awaits them. The server push gets an API-key client from CreateClient, while the
' messaging functions build their own client with Basic authentication from the module's key and
' secret fields.
Imports System.Net.Http
Imports System.Text
Imports System.Net.Mail
Imports System.Net
Imports Newtonsoft.Json

Module VonageMultiChannelVB

    ' Configuration API
    Dim apiKey As String = "YOUR_VONAGE_API_KEY"
    Dim apiSecret As String = "YOUR_VONAGE_API_SECRET"
    Dim vonageNumber As String = "+15550100000" ' Ton numéro Vonage
    Private emailFrom As String = My.Settings.EmailFrom
    Private emailFromName As String = "Scolaris RDC"
    Private smtpHost As String = My.Settings.SmtpHost
    Private smtpPort As Integer = My.Settings.SmtpPort
    Private smtpUser As String = My.Settings.SmtpUser
    Private smtpPass As String = My.Settings.SmtpPass ' ← mot de passe de la boîte

    ''' <summary>
    ''' Builds one MailMessage per call and sends it synchronously. The local SMTP values shadow the
    ''' module fields of the same names but read the same settings, and the sender uses a literal
    ''' display name rather than emailFromName. Any failure, including an address in toEmail that
    ''' MailMessage rejects, is shown to the user instead of being thrown.
    ''' </summary>
    Public Sub EnvoyerEmail(toEmail As String, subject As String, body As String)
        Try
            ' ===== ADAPTE CES PARAMÉTRAGES =====
            Dim smtpHost As String = My.Settings.SmtpHost
            Dim smtpPort As Integer = My.Settings.SmtpPort ' ou 465/2525 si besoin
            Dim smtpUser As String = My.Settings.SmtpUser
            Dim smtpPass As String = My.Settings.SmtpPass ' ← mot de passe de la boîte
            ' ===================================

            Using smtp As New SmtpClient(smtpHost)
                smtp.Port = smtpPort
                smtp.EnableSsl = My.Settings.SmtpSsl

                smtp.Credentials = New NetworkCredential(smtpUser, smtpPass)

                Using message As New MailMessage()
                    message.From = New MailAddress(emailFrom, "Scolaris")
                    message.To.Add(toEmail)
                    message.Subject = subject
                    message.Body = body
                    message.IsBodyHtml = False

                    smtp.Send(message)
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("Erreur Email à " & toEmail & " : " & ex.Message, "Erreur SMTP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub PushNotificationDirect(EcoleID As String, EleveID As String, IDPromotion As String, titre As String, message As String, Lb As Label)
        Try

            Dim baseURL As String = $"{ConfigurationManager.BaseURL}sync_push.php?table=notification"



            ' Cleared first so a status from an earlier call does not remain; if an exception
            ' occurs, the label stays empty and only the message box reports it.
            Lb.Text = ""

            ' 🔹 Générer le payload
            Dim payload As Dictionary(Of String, Object) = New Dictionary(Of String, Object) From {
                {"IdEcole", EcoleID},
                {"IdEleve", EleveID},
                {"IdPromotion", IDPromotion},
                {"titre", titre},
                {"message", message},
                {"type_notification", "INFO"},
                {"is_read", 0},
                {"read_at", Nothing},
                {"created_at", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")},
                {"updated_at", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")},
                {"is_deleted", 0},
                {"synced", 1}
            }

            ' 🔹 Envoyer la requête
            Using client = CreateClient()
                Dim url As String = $"{ConfigurationManager.BaseURL}notification_push.php?table=notification"
                ' Json.NET writes read_at as null and both timestamps as local-time text in
                ' year-month-day hour:minute:second form; is_read and synced go out as the numbers
                ' 0 and 1.
                Dim json = JsonConvert.SerializeObject(payload)
                Dim content As New StringContent(json, Encoding.UTF8, "application/json")
                ' .Result blocks the calling thread until the POST and the body read finish, so
                ' this method returns only after the server answers or the 30-second client
                ' timeout expires.
                Dim response = client.PostAsync(url, content).Result
                Dim result As String = response.Content.ReadAsStringAsync().Result

                ' Non-success HTTP statuses do not raise exceptions here: both outcomes are logged
                ' with the server's reply and reported on the label.
                If response.IsSuccessStatusCode Then
                    SynchronisationManager.LogToFile($"📤 PUSH OK [notification] | {result}")
                    Lb.Text = "notification envoyé avec succès !"
                Else
                    SynchronisationManager.LogToFile($"❌ PUSH FAIL [notification] HTTP {response.StatusCode} | {result}")
                    Lb.Text = "notification non envoyé avec succès !"
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show("Erreur !" & ex.Message, "Echèc", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' 🔐 Crée un client avec la clé API dans l'en-tête
    Private Function CreateClient() As HttpClient
        Dim client As New HttpClient()
        client.Timeout = TimeSpan.FromSeconds(30)
        ' Clearing first leaves X-API-KEY as the only default header; the caller owns the returned
        ' client and disposes it through its Using block.
        client.DefaultRequestHeaders.Clear()
        client.DefaultRequestHeaders.Add("X-API-KEY", ApiHelper.ApiKey)
        Return client
    End Function

    ' Notification WhatsApp
    Public Async Function EnvoyerWhatsApp(toNumber As String, message As String) As Task
        Using client As New HttpClient()
            ' Basic authentication: key and secret are joined by a colon, UTF-8 encoded, then
            ' Base64, and set on this client only.
            Dim base64Auth = Convert.ToBase64String(Encoding.UTF8.GetBytes($"{apiKey}:{apiSecret}"))
            client.DefaultRequestHeaders.Add("Authorization", "Basic " & base64Auth)

            ' The nested anonymous types serialize with their property names exactly as written,
            ' so from, to, channel and message.content.type/text reach the API in lowercase.
            Dim payload = New With {
                .from = vonageNumber,
                .to = toNumber,
                .channel = "whatsapp",
                .message = New With {
                    .content = New With {
                        .type = "text",
                        .text = message
                    }
                }
            }

            Dim json = JsonConvert.SerializeObject(payload)
            Dim response = Await client.PostAsync("https://api.nexmo.com/v1/messages", New StringContent(json, Encoding.UTF8, "application/json"))

            ' Lire la réponse
            Dim responseBody = Await response.Content.ReadAsStringAsync()
            ' The body is printed whatever the HTTP status. With no status check or catch, network
            ' errors surface as exceptions to whoever awaits the task.
            Console.WriteLine("WhatsApp Response: " & responseBody)

        End Using
    End Function


    Public Async Function EnvoyerSMS(toNumber As String, message As String) As Task
        Using client As New HttpClient()
            Dim base64Auth = Convert.ToBase64String(Encoding.UTF8.GetBytes($"{apiKey}:{apiSecret}"))
            client.DefaultRequestHeaders.Add("Authorization", "Basic " & base64Auth)

            ' Flat payload of sender, recipient and text, without the WhatsApp call's channel
            ' field or nested content.
            Dim payload = New With {
                .from = vonageNumber,
                .to = toNumber,
                .text = message
            }

            Dim json = JsonConvert.SerializeObject(payload)
            Dim response = Await client.PostAsync("https://rest.nexmo.com/sms/json", New StringContent(json, Encoding.UTF8, "application/json"))

            ' Lire la réponse
            Dim responseBody = Await response.Content.ReadAsStringAsync()
            ' As with WhatsApp, the reply only goes to the console, so the returned Task tells
            ' callers nothing about delivery.
            Console.WriteLine("SMS Response: " & responseBody)
        End Using
    End Function

End Module
