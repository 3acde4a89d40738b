' Stand-in for the mail (SMTP) server that the Log Setup names, which can't be had here. It listens
' on 127.0.0.1, takes each message the program sends (EMailLog) and writes it to a file in the
' folder given: the envelope sender and recipients, then the message as received.
' Usage: mono SmtpStandIn.exe PORT FOLDER
Module SmtpStandIn

    Private Count As Integer = 0

    Sub Main(ByVal args() As String)
        Directory.CreateDirectory(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SMTP stand-in listening on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Try
                Serve(client, args(1))
            Catch ex As IOException
            End Try
            client.Close()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient, ByVal folder As String)
        Dim stream As NetworkStream = client.GetStream()
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim writer As New StreamWriter(stream, Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
        Dim envelope As New StringBuilder
        writer.WriteLine("220 localhost SMTP stand-in")
        Do
            Dim command As String = reader.ReadLine()
            If command Is Nothing Then Exit Sub
            Select Case command.Split(" "c)(0).ToUpperInvariant()
                Case "EHLO", "HELO"
                    writer.WriteLine("250 localhost")
                Case "MAIL", "RCPT"
                    envelope.AppendLine(command)
                    writer.WriteLine("250 OK")
                Case "DATA"
                    writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                    Dim message As New StringBuilder(envelope.ToString() & vbCrLf)
                    Dim line As String = reader.ReadLine()
                    Do Until line Is Nothing OrElse line = "."
                        message.AppendLine(If(line.StartsWith(".."), line.Substring(1), line))
                        line = reader.ReadLine()
                    Loop
                    Count += 1
                    File.WriteAllText(Path.Combine(folder, "mail-" & Now.ToString("yyyyMMdd-HHmmss") & "-" & Count & ".eml"), message.ToString())
                    envelope.Clear()
                    writer.WriteLine("250 OK message " & Count & " stored")
                Case "RSET"
                    envelope.Clear()
                    writer.WriteLine("250 OK")
                Case "QUIT"
                    writer.WriteLine("221 Bye")
                    Exit Sub
                Case Else
                    writer.WriteLine("250 OK")
            End Select
        Loop
    End Sub

End Module
