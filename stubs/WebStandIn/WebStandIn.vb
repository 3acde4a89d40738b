' Stand-in for the web sites that PeltaRix reads, which can't be had here. A plain HTTP server on
' 127.0.0.1 that the program reaches through http_proxy, so the code's fixed addresses stay as they
' are: the request line carries the whole address (host and path) and the answer depends on it.
'   modeslookup.asp (the lookup site): decodes the request that EncCode builds back into the Mode S
'   code, and answers the six inputs GetGASData reads from aircraft.txt, or Registration "Not Found".
'   The national registers that Reg Lookup reads (Canada, UK by registration and by code,
'   Switzerland, Denmark, the Netherlands, the FAA): each page is built from registers.txt in the
'   markup and at the places the program reads it, or is the site's not-found page. An FAA entry
'   with a status gets only the status notice, and its record from NNumSQL.asp.
' Usage: mono WebStandIn.exe PORT

Module WebStandIn

    Private ReadOnly Aircraft As New Dictionary(Of String, String())
    Private ReadOnly Register As New List(Of String())

    Sub Main(ByVal args() As String)
        For Each line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "aircraft.txt"))
            If line <> "" AndAlso Not line.StartsWith("#") Then Aircraft(line.Split("|"c)(0)) = line.Split("|"c)
        Next
        For Each line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "registers.txt"))
            If line <> "" AndAlso Not line.StartsWith("#") Then Register.Add(line.Split("|"c))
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
            ' Only a body announced by Content-Length is read here, so a request body sent with
            ' chunked transfer coding goes unread and the page is built from the query alone,
            ' whereas an HTTP/1.1 server must accept chunked bodies.
            If headers.ContainsKey("Content-Length") Then
                ' Any Expect header gets a 100 Continue here, whatever its value, while HTTP
                ' defines that interim answer only for 100-continue.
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
            ' Each connection carries one request and is closed after the answer, unlike the
            ' persistent connections that HTTP/1.1 allows by default.
            Send(stream, "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/html" & vbCrLf & "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(content, 0, content.Length)
        End Using
    End Sub

    ''' <summary>The page for an address, or Nothing where the stand-in has none.</summary>
    Private Function Answer(ByVal address As Uri, ByVal body As String) As String
        Dim query As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(address.Query)
        Dim form As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(body)
        Select Case address.Host & address.AbsolutePath
            Case "wwwapps2.tc.gc.ca/Saf-Sec-Sur/2/ccarcs/aspscripts/en/current.asp"
                Return CanadaPage(Find("CA", 1, "C-" & form("x_Mark")))
            Case "www.caa.co.uk/application.aspx"
                If query("mode") = "summary" Then Return UKPage(Find("GB", 2, query("modes")), "No records matched your search criteria")
                Return UKPage(Find("GB", 1, "G-" & query("fullregmark")), "")
            Case "www.bazl.admin.ch/fachleute/luftfahrzeugregister/index.html"
                If query("lfrSucheTs") Is Nothing Then Return "<form><input type=""hidden"" name=""lfrSucheTs"" value=""" & Now.ToString("yyMMddHHmm") & """></form>"
                If query("lfrSucheDetailKnz") Is Nothing Then Return SwissSearchPage(Find("CH", 1, "HB-" & query("nummer")))
                Return SwissPage(Find("CH", 1, query("lfrSucheDetailKnz")))
            Case "dcaa.slv.dk/natregister/index.php"
                Return DanishPage(query("show"), Find("DK", 1, query("show").TrimStart("/"c)))
            Case "www.newfoundland.nl/cgi-bin/rld_search.cgi"
                Return DutchPage(Find("NL", 1, address.Query.Replace("?kort", "")))
            Case "www.newfoundland.nl/cgi-bin/rld_getlvr.cgi"
                Return DutchList()
            Case "registry.faa.gov/aircraftinquiry/NNum_Results.aspx"
                Dim entry() As String = Find("US", 1, "N" & query("NNumbertxt"))
                If entry IsNot Nothing AndAlso entry.Length > 7 Then Return "<p>" & entry(7) & ": This aircraft's registration status may not be suitable for operation.</p>"
                Return FAAPage(entry, query("NNumbertxt"))
            Case "registry.faa.gov/aircraftinquiry/NNumSQL.asp"
                Return FAAPage(Find("US", 1, "N" & query("NNumbertxt")), query("NNumbertxt"))
        End Select
        If address.AbsolutePath.EndsWith("/modeslookup.asp") Then Return LookupPage(DecodeCode(query))
        Return Nothing
    End Function

    ''' <summary>The register entry of a country whose column (1 registration, 2 Mode S code) matches, or Nothing.</summary>
    Private Function Find(ByVal country As String, ByVal column As Integer, ByVal value As String) As String()
        For Each entry As String() In Register
            If entry(0) = country AndAlso String.Equals(entry(column), value, StringComparison.OrdinalIgnoreCase) Then Return entry
        Next
        Return Nothing
    End Function

    ''' <summary>A label, then filler up to the place where the program starts reading, then the value and its end marker.</summary>
    Private Function Field(ByVal label As String, ByVal offset As Integer, ByVal value As String, ByVal ending As String) As String
        Return label & Space(offset - label.Length) & value & ending & vbCrLf
    End Function

    Private Function CanadaPage(ByVal entry() As String) As String
        If entry Is Nothing Then Return "<p>0  matches found</p>"
        Return "<table>" & Field("<td><b>Common Name:", 55, entry(3), "</span></td>") & Field("<td><b>Model Name:", 54, entry(4), "</span></td>") &
            Field("<td><b>Serial No:", 53, entry(5), "</span></td>") &
            Field("<td><b>24-bit address:", 58, Convert.ToString(Convert.ToInt32(entry(2), 16), 2).PadLeft(24, "0"c), "</span></td>") &
            Field("<td><b>Name:", 48, entry(6), "</span></td>") & "</table><p>1  matches found</p>"
    End Function

    Private Function UKPage(ByVal entry() As String, ByVal notFound As String) As String
        If entry Is Nothing Then Return "<p>" & notFound & "</p><span id=""currentModule_currentModule_Registration""></span>"
        Return "<span id=""currentModule_currentModule_Registration"">" & entry(1) & "</span>" & vbCrLf &
            "<span id=""currentModule_currentModule_Type"">" & entry(3) & " " & entry(4) & "</span>" & vbCrLf &
            "<span id=""currentModule_currentModule_SerialNo"">" & entry(5) & "</span>" & vbCrLf &
            "Mode S Hex: " & entry(2) & "<BR>" & vbCrLf &
            "<span id=""currentModule_currentModule_RegisteredOwners"">" & vbCrLf & "  " & entry(6) & "<br>UNITED KINGDOM</span>"
    End Function

    Private Function SwissSearchPage(ByVal entry() As String) As String
        Return "<p>Aircraft " & If(entry Is Nothing, "0 from 0", "1 from 1") & "</p>"
    End Function

    Private Function SwissPage(ByVal entry() As String) As String
        If entry Is Nothing Then Return "<p>0 from 0</p>"
        Dim row As String = "<tr><td class=""label"">{0}</td><td class=""wert"">{1}</td></tr>" & vbCrLf
        Return "<table>" & String.Format(row, "Manufacturer", entry(3)) & String.Format(row, "Aircraft model/type", entry(4)) &
            String.Format(row, "Aircraft Address", Convert.ToInt32(entry(2), 16) & " (dec)<br />" & entry(2).ToLower() & " (hex)") &
            String.Format(row, "Work number", entry(5)) & String.Format(row, "Details of owner and operator     ", entry(6) & "<br />Switzerland") & "</table>"
    End Function

    Private Function DanishPage(ByVal shown As String, ByVal entry() As String) As String
        If entry Is Nothing Then Return "<H4>Din soegning gav intet resultat.</H4>"
        Return "<table><tr><td>MANUFACTURER AND TYPE<br>" & entry(3) & " " & entry(4) & "</font><td onMouseOver="""">" & vbCrLf &
            "<tr><td>" & shown & ": " & entry(5) & "</font><td onMouseOver="""">" & vbCrLf &
            "<span id=""currentModule_currentModule_RegisteredOwners"">" & entry(6) & "<br>Danmark</span></table>"
    End Function

    Private Function DutchPage(ByVal entry() As String) As String
        If entry Is Nothing Then Return "<p>Er is een fout opgetreden</p>"
        Return "<table>" & Field("<tr><td><font>Type Luchtvaartuig", 82, entry(3) & " " & entry(4), "</font></td></tr>") &
            Field("<tr><td><font>Serienummer", 122, entry(5), "</font></font></td></tr>") &
            Field("<tr><td><font>Houder", 117, entry(6) & "<br>Nederland", "</font></font></td></tr>") & "</table>"
    End Function

    ''' <summary>The Dutch list: a long header, then a 600-character record per aircraft that starts with its registration and holds "1" and its code.</summary>
    Private Function DutchList() As String
        Dim list As New StringBuilder(Space(600))
        For Each entry As String() In Register
            If entry(0) = "NL" Then list.Append((entry(1) & " 1" & entry(2) & " " & entry(3) & " " & entry(4)).PadRight(600))
        Next
        Return list.ToString().PadRight(12000)
    End Function

    Private Function FAAPage(ByVal entry() As String, ByVal number As String) As String
        If entry Is Nothing Then Return "<p>N" & number & " is not Assigned/Reserved</p>"
        Return "<table>" & Field("<td>Mode S Code", 137, Convert.ToString(Convert.ToInt32(entry(2), 16), 8).PadLeft(8, "0"c), "</span></td>") &
            Field("<td>Manufacturer Name", 141, entry(3), "</span></td>") & Field("<td><span>Model<", 133, entry(4), "</span></td>") &
            Field("<td>Serial Number</span></td>", 139, entry(5), "</span></td>") & Field("<td><span>Name</span></td>", 186, entry(6), "</span></td>") & "</table>"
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
