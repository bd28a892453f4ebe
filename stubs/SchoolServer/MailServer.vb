' Stand-in for the school's mail server (SMTP): enough of the protocol for
' System.Net.Mail.SmtpClient without TLS (EHLO/HELO, AUTH LOGIN/PLAIN accepting any credentials,
' MAIL FROM, RCPT TO, DATA, RSET, NOOP, QUIT). Each message received is stored as it came, as a
' .eml file in the mail folder.
Module MailServer

    Private mailFolder As String
    Private compteur As Integer = 0
    ' Latin-1 keeps every byte of the message as it was sent.
    Private ReadOnly Octets As Encoding = Encoding.GetEncoding(28591)

    Public Sub Start(port As Integer, folder As String)
        mailFolder = folder
        Directory.CreateDirectory(mailFolder)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim t As New Thread(Sub()
                                While True
                                    Dim client As TcpClient = listener.AcceptTcpClient()
                                    Dim session As New Thread(Sub() Dialoguer(client))
                                    session.IsBackground = True
                                    session.Start()
                                End While
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Dialoguer(client As TcpClient)
        Try
            Using client
                Dim stream = client.GetStream()
                Dim reader As New StreamReader(stream, Octets)
                Dim writer As New StreamWriter(stream, Octets) With {.NewLine = vbCrLf, .AutoFlush = True}
                writer.WriteLine("220 127.0.0.1 ESMTP SchoolServer")
                Dim destinataires As New List(Of String)
                While True
                    Dim ligne As String = reader.ReadLine()
                    If ligne Is Nothing Then Exit While
                    Dim commande As String = ligne.ToUpperInvariant()
                    If commande.StartsWith("EHLO") Then
                        writer.WriteLine("250-127.0.0.1")
                        writer.WriteLine("250-8BITMIME")
                        writer.WriteLine("250-AUTH LOGIN PLAIN")
                        writer.WriteLine("250 OK")
                    ElseIf commande.StartsWith("HELO") Then
                        writer.WriteLine("250 127.0.0.1")
                    ElseIf commande.StartsWith("AUTH PLAIN") Then
                        If commande.Trim() = "AUTH PLAIN" Then
                            writer.WriteLine("334 ")
                            reader.ReadLine()
                        End If
                        writer.WriteLine("235 2.7.0 Authentication successful")
                    ElseIf commande.StartsWith("AUTH LOGIN") Then
                        If commande.Trim() = "AUTH LOGIN" Then
                            writer.WriteLine("334 VXNlcm5hbWU6")
                            reader.ReadLine()
                        End If
                        writer.WriteLine("334 UGFzc3dvcmQ6")
                        reader.ReadLine()
                        writer.WriteLine("235 2.7.0 Authentication successful")
                    ElseIf commande.StartsWith("MAIL FROM") Then
                        destinataires.Clear()
                        writer.WriteLine("250 OK")
                    ElseIf commande.StartsWith("RCPT TO") Then
                        ' Accepted even before MAIL FROM and with no check of the address, where a
                        ' standard SMTP server answers 503 to RCPT before MAIL; Substring(8) drops
                        ' "RCPT TO:", so the stored recipient keeps its angle brackets.
                        destinataires.Add(ligne.Substring(8).Trim())
                        writer.WriteLine("250 OK")
                    ElseIf commande = "DATA" Then
                        If destinataires.Count = 0 Then
                            writer.WriteLine("503 RCPT first")
                            Continue While
                        End If
                        writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim message As New StringBuilder()
                        While True
                            Dim l As String = reader.ReadLine()
                            If l Is Nothing OrElse l = "." Then Exit While
                            If l.StartsWith(".") Then l = l.Substring(1)
                            message.Append(l).Append(vbCrLf)
                        End While
                        ' The message is saved with no Received header added, which an SMTP server
                        ' adds on delivery; the shared counter keeps apart files that parallel
                        ' sessions write in the same millisecond.
                        Dim nom As String = $"{Date.Now:yyyyMMdd-HHmmss-fff}-{Interlocked.Increment(compteur)}.eml"
                        File.WriteAllText(Path.Combine(mailFolder, nom), message.ToString(), Octets)
                        Console.WriteLine($"mail {nom} to {String.Join(", ", destinataires)}")
                        destinataires.Clear()
                        writer.WriteLine("250 OK queued as " & nom)
                    ElseIf commande = "RSET" Then
                        destinataires.Clear()
                        writer.WriteLine("250 OK")
                    ElseIf commande = "NOOP" Then
                        writer.WriteLine("250 OK")
                    ElseIf commande = "QUIT" Then
                        writer.WriteLine("221 Bye")
                        Exit While
                    Else
                        writer.WriteLine("502 Command not implemented")
                    End If
                End While
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("smtp: " & ex.Message)
        End Try
    End Sub

End Module
