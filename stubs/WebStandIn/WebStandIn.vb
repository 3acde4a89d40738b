' Stand-in for the web sites that PeltaRix reads, which can't be had here. A plain HTTP server on
' 127.0.0.1 that the program reaches through http_proxy, so the code's fixed addresses stay as they
' are: the request line carries the whole address (host and path) and the answer depends on it.
'   modeslookup.asp (the lookup site): decodes the request that EncCode builds back into the Mode S
'   code, and answers the six inputs GetGASData reads from aircraft.txt, or Registration "Not Found".
' Usage: mono WebStandIn.exe PORT

Module WebStandIn

    Private ReadOnly Aircraft As New Dictionary(Of String, String())

    Sub Main(ByVal args() As String)
        For Each line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "aircraft.txt"))
            If line <> "" AndAlso Not line.StartsWith("#") Then Aircraft(line.Split("|"c)(0)) = line.Split("|"c)
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Web stand-in listening on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(client))
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim requestLine As String = ReadLine(stream)
            If requestLine = "" Then Exit Sub
            Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim line As String = ReadLine(stream)
            Do While line <> ""
                headers(line.Substring(0, line.IndexOf(":"))) = line.Substring(line.IndexOf(":") + 1).Trim()
                line = ReadLine(stream)
            Loop
            Dim body As String = ""
            If headers.ContainsKey("Content-Length") Then
                If headers.ContainsKey("Expect") Then Send(stream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                Dim bytes(CInt(headers("Content-Length")) - 1) As Byte
                Dim read As Integer = 0
                Do While read < bytes.Length
                    read += stream.Read(bytes, read, bytes.Length - read)
                Loop
                body = Encoding.UTF8.GetString(bytes)
            End If
            Dim address As String = requestLine.Split(" "c)(1)
            If address.StartsWith("/") Then address = "http://" & headers("Host") & address
            Dim page As String = Answer(New Uri(address), body)
            Console.WriteLine(requestLine.Split(" "c)(0) & " " & address & If(page Is Nothing, " -> 404", ""))
            Dim status As String = If(page Is Nothing, "404 Not Found", "200 OK")
            If page Is Nothing Then page = "<html><body>Not Found</body></html>"
            Dim content() As Byte = Encoding.ASCII.GetBytes(page)
            Send(stream, "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/html" & vbCrLf & "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(content, 0, content.Length)
        End Using
    End Sub

    ''' <summary>The page for an address, or Nothing where the stand-in has none.</summary>
    Private Function Answer(ByVal address As Uri, ByVal body As String) As String
        Dim query As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(address.Query)
        If address.AbsolutePath.EndsWith("/modeslookup.asp") Then Return LookupPage(DecodeCode(query))
        Return Nothing
    End Function

    ''' <summary>
    ''' Reverses EncCode: pCode is the six shifted digits rotated left by py places, each digit
    ''' shifted up by pk; pf, pa, pm, pv and pz are the code modulo 97, 89, 83, 79 and 73.
    ''' Returns "" when the request does not check out.
    ''' </summary>
    Friend Function DecodeCode(ByVal query As Specialized.NameValueCollection) As String
        Try
            Dim shifted As String = query("pCode")
            Dim position As Integer = CInt(query("py"))
            Dim key As Integer = CInt(query("pk"))
            shifted = shifted.Substring(6 - position) & shifted.Substring(0, 6 - position)
            Dim code As String = ""
            For Each digit As Char In shifted
                code &= Hex((Convert.ToInt32(digit.ToString(), 16) - key + 16) Mod 16)
            Next
            Dim value As Integer = Convert.ToInt32(code, 16)
            If value Mod 97 = CInt(query("pf")) AndAlso value Mod 89 = CInt(query("pa")) AndAlso value Mod 83 = CInt(query("pm")) _
               AndAlso value Mod 79 = CInt(query("pv")) AndAlso value Mod 73 = CInt(query("pz")) AndAlso value Mod 15 + 1 = key Then Return code
        Catch
        End Try
        Return ""
    End Function

    Private Function LookupPage(ByVal code As String) As String
        Dim fields() As String = {code, "Not Found", "", "", "", "", ""}
        If Aircraft.ContainsKey(code) Then fields = Aircraft(code)
        Return "<html><body><form name=""lookup"">" & vbCrLf &
            "<input name=""Registration"" id=""Registration"" value=""" & fields(1) & """ size=""8"">" & vbCrLf &
            "<input name=""DICAOType"" id=""DICAOType"" value=""" & fields(2) & """ size=""8"">" & vbCrLf &
            "<input name=""DType"" id=""DType"" value=""" & fields(3) & """ size=""60"">" & vbCrLf &
            "<input name=""DSerial"" id=""DSerial"" value=""" & fields(4) & """ size=""20"">" & vbCrLf &
            "<input name=""DOperator"" id=""DOperator"" value=""" & fields(5) & """ size=""60"">" & vbCrLf &
            "<input name=""DICAOOperator"" id=""DICAOOperator"" value=""" & fields(6) & """ size=""8"">" & vbCrLf &
            "</form></body></html>"
    End Function

    Private Function ReadLine(ByVal stream As NetworkStream) As String
        Dim text As New StringBuilder
        Dim b As Integer = stream.ReadByte()
        Do While b <> -1 AndAlso b <> 10
            If b <> 13 Then text.Append(ChrW(b))
            b = stream.ReadByte()
        Loop
        Return text.ToString()
    End Function

    Private Sub Send(ByVal stream As NetworkStream, ByVal text As String)
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

End Module
