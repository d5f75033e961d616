' Stand-in for the web services the add-in calls, which can't be reached here: Google Translate v2,
' MyMemory, Microsoft Translator V2 SOAP and the add-in's licence and settings API. One listener
' on 127.0.0.1, its port given on the command line, answers each in the real service's format. The
' translation is word by word from glossary.tsv, the source taken as English. The licence API
' refuses every licence: it never activates a key.
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Public Module Server
    Private Const ApiPath As String = "/norriria/api/v2.1/"
    Private Const ConnectionString As String = "Data Source=stand-in;Initial Catalog=norriria"
    Private Const MinimumVersion As String = "1.0.0.0"
    Private ReadOnly Glossary As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly SoapNs As XNamespace = "http://api.microsofttranslator.com/V2"
    Private ReadOnly EnvelopeNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    Sub Main(ByVal args As String())
        Start(CInt(args(0)))
        Console.WriteLine("Stand-in web services on http://127.0.0.1:" & args(0) & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Starts answering on 127.0.0.1:port, on background threads. A plain TCP listener reads the
    ''' requests, so that it also serves those sent to it as a proxy, for any host.
    ''' </summary>
    Public Function Start(ByVal port As Integer) As Sockets.TcpListener
        For Each line In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "glossary.tsv"))
            Dim fields = line.Split(ControlChars.Tab)
            If fields.Length = 4 AndAlso Not line.StartsWith("#") Then Glossary(fields(0) & "|" & fields(1) & "|" & fields(2)) = fields(3)
        Next
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim worker = New Threading.Thread(
            Sub()
                While True
                    Dim client = listener.AcceptTcpClient()
                    Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(client))
                End While
            End Sub) With {.IsBackground = True}
        worker.Start()
        Return listener
    End Function

    Private Sub Answer(ByVal client As Sockets.TcpClient)
        Using stream = client.GetStream(), reader As New IO.StreamReader(stream, System.Text.Encoding.UTF8)
            Dim firstLine = reader.ReadLine()
            If firstLine Is Nothing Then Return
            Dim requestLine = firstLine.Split(" "c)
            Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim header = reader.ReadLine()
            While header <> ""
                headers(header.Substring(0, header.IndexOf(":"c))) = header.Substring(header.IndexOf(":"c) + 1).Trim()
                header = reader.ReadLine()
            End While
            If headers.ContainsKey("Expect") Then Send(stream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
            Dim content(If(headers.ContainsKey("Content-Length"), CInt(headers("Content-Length")), 0) - 1) As Char
            reader.ReadBlock(content, 0, content.Length)
            Dim url As New Uri(New Uri("http://" & headers("Host")), requestLine(1))
            Dim status = 200, contentType = "text/plain", body As String
            Dim q = Web.HttpUtility.ParseQueryString(url.Query)
            Try
                If url.AbsolutePath = "/language/translate/v2" Then
                    contentType = "application/json; charset=UTF-8"
                    body = Google(q("key"), q("q"), q("target"), q("source"), status)
                ElseIf url.AbsolutePath = "/get" Then
                    contentType = "application/json; charset=utf-8"
                    body = MyMemory(q("q"), q("langpair"))
                ElseIf url.AbsolutePath = "/V2/soap.svc" Then
                    contentType = "text/xml; charset=utf-8"
                    body = Soap(New String(content), status)
                ElseIf url.AbsolutePath.EndsWith("/donotdelete.txt") Then
                    body = BaseAddress(url)
                ElseIf url.AbsolutePath.StartsWith(ApiPath) Then
                    body = LicenceApi(url.AbsolutePath.Substring(ApiPath.Length).Split("/"c)(0), url, status)
                Else
                    status = 404 : body = "Not found"
                End If
            Catch ex As Exception
                status = 500 : body = ex.Message
            End Try
            Send(stream, "HTTP/1.1 " & status & " " & CType(status, HttpStatusCode).ToString() & vbCrLf & "Content-Type: " & contentType & vbCrLf &
                 "Content-Length: " & Text.Encoding.UTF8.GetByteCount(body) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & body)
        End Using
        client.Close()
    End Sub

    Private Sub Send(ByVal stream As IO.Stream, ByVal message As String)
        Dim bytes = System.Text.Encoding.UTF8.GetBytes(message)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>Each word of the English text that the engine's glossary holds for the language, translated.</summary>
    Private Function Translated(ByVal engine As String, ByVal text As String, ByVal target As String) As String
        Return Regex.Replace(If(text, ""), "\w+", Function(m) If(Glossary.ContainsKey(engine & "|" & target & "|" & m.Value), Glossary(engine & "|" & target & "|" & m.Value), m.Value))
    End Function

    Private Function JsonString(ByVal text As String) As String
        Return """" & text.Replace("\", "\\").Replace("""", "\""").Replace(vbCr, "\r").Replace(vbLf, "\n") & """"
    End Function

    Private Function Google(ByVal key As String, ByVal text As String, ByVal target As String, ByVal source As String, ByRef status As Integer) As String
        If String.IsNullOrEmpty(key) Then
            status = 400
            Return "{" & vbLf & "  ""error"": {" & vbLf & "    ""code"": 400," & vbLf & "    ""message"": ""API key not valid. Please pass a valid API key.""" & vbLf & "  }" & vbLf & "}" & vbLf
        End If
        ' The real Google Translate v2 service returns one translation for each q parameter it is
        ' given and leaves the text unescaped when format=text is sent. This stub reads only the
        ' joined value of q and ignores format, so it always gives back a single HTML-encoded
        ' text.
        Dim escaped = Web.HttpUtility.HtmlEncode(Translated("google", text, target)).Replace("'", "&#39;")
        Dim detected = If(String.IsNullOrEmpty(source), "," & vbLf & "        ""detectedSourceLanguage"": ""en""", "")
        Return "{" & vbLf & "  ""data"": {" & vbLf & "    ""translations"": [" & vbLf & "      {" & vbLf &
            "        ""translatedText"": " & JsonString(escaped) & detected & vbLf &
            "      }" & vbLf & "    ]" & vbLf & "  }" & vbLf & "}" & vbLf
    End Function

    Private Function KnownLanguage(ByVal code As String) As Boolean
        Return code <> "" AndAlso Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.AllCultures).Any(
            Function(c) String.Equals(c.Name, code, StringComparison.OrdinalIgnoreCase) OrElse c.TwoLetterISOLanguageName = code.ToLowerInvariant())
    End Function

    Private Function MyMemory(ByVal text As String, ByVal langpair As String) As String
        Dim pair = If(langpair, "").Split("|"c)
        For Each code In {pair(0), pair.Last()}
            If pair.Length <> 2 OrElse Not KnownLanguage(code) Then
                Return "{""responseData"":{""translatedText"":null,""match"":0},""responseDetails"":""'" & code.ToUpperInvariant() &
                    "' IS AN INVALID LANGUAGE . EXAMPLE: LANGPAIR=EN|IT USING 2 LETTER ISO OR RFC3066 LIKE ZH-CN."",""responseStatus"":""403""}"
            End If
        Next
        ' The real MyMemory response also carries other fields, such as a list of matches. This
        ' stub sends only translatedText, match, responseDetails and responseStatus.
        Dim escaped = JsonString(Translated("mymemory", text, pair(1)).Replace("'", "&#39;")).Replace("&", "\u0026")
        Return "{""responseData"":{""translatedText"":" & escaped & ",""match"":1},""responseDetails"":"""",""responseStatus"":200}"
    End Function

    Private Function Soap(ByVal request As String, ByRef status As Integer) As String
        Dim operation = XDocument.Parse(request).Descendants(SoapNs + "Translate").Single()
        Dim appId = CStr(operation.Element(SoapNs + "appId"))
        Dim answer As XElement
        If String.IsNullOrEmpty(appId) Then
            status = 500
            answer = New XElement(EnvelopeNs + "Fault", New XElement("faultcode", "s:Client"),
                New XElement("faultstring", "Invalid appId" & vbLf & "Parameter name: appId"))
        Else
            ' The real Translator Translate operation uses the from element when it is given. This
            ' stub reads only text and to, and always treats the source as English.
            answer = New XElement(SoapNs + "TranslateResponse", New XElement(SoapNs + "TranslateResult",
                Translated("microsoft", CStr(operation.Element(SoapNs + "text")), CStr(operation.Element(SoapNs + "to")))))
        End If
        Return New XElement(EnvelopeNs + "Envelope", New XAttribute(XNamespace.Xmlns + "s", EnvelopeNs.NamespaceName),
            New XElement(EnvelopeNs + "Body", answer)).ToString(SaveOptions.DisableFormatting)
    End Function

    Private Function BaseAddress(ByVal url As Uri) As String
        Return "http://" & url.Authority & ApiPath
    End Function

    ''' <summary>The settings calls answer; every licence call says no.</summary>
    Private Function LicenceApi(ByVal endpoint As String, ByVal url As Uri, ByRef status As Integer) As String
        Select Case endpoint
            Case "staticappsettings" : Return ConnectionString & "+" & BaseAddress(url)
            Case "urlstringfordatabase" : Return ConnectionString
            Case "activeclientversiongtfe" : Return MinimumVersion
            Case "lic_exists_in_db", "lic_associated_m_code", "FSSubscriptionActive" : Return "False"
            Case "check_user" : Return "False+0"
            Case Else
                status = 403
                Return "Refused"
        End Select
    End Function
End Module
