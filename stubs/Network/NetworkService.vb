' Stand-in for the licence and purchase web service behind com.www.Network, which can't be had
' here. It serves the program's setting iAliPost_com_www_network_Network (by default
' http://localhost:8731/Network.asmx; another URL can be given as the first argument) with the
' two SOAP 1.1 operations the client calls, document/literal wrapped in http://tempuri.org/:
' NetHave always answers false, as a licence server stand-in must; NetBuy appends the seven
' fields of each order, tab-separated, as one line to orders.txt beside this program.
Module NetworkService
    Const Ns As String = "http://tempuri.org/"

    Sub Main(ByVal args() As String)
        Dim url As String = If(args.Length > 0, args(0), "http://localhost:8731/Network.asmx")
        Dim listener As New HttpListener()
        listener.Prefixes.Add(url.Substring(0, url.LastIndexOf("/"c) + 1))
        listener.Start()
        Console.WriteLine("Listening on " & url)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim request As New XmlDocument()
            request.Load(context.Request.InputStream)
            Dim names As New XmlNamespaceManager(request.NameTable)
            names.AddNamespace("soap", "http://schemas.xmlsoap.org/soap/envelope/")
            Dim operation As XmlElement = CType(request.SelectSingleNode("/soap:Envelope/soap:Body/*", names), XmlElement)
            Dim result As String
            If operation.LocalName = "NetHave" Then
                result = "<NetHaveResponse xmlns=""" & Ns & """><NetHaveResult>false</NetHaveResult></NetHaveResponse>"
            Else
                Dim fields As New List(Of String)
                For Each name As String In {"NetworkNub", "CustomerName", "CustomerLinkman", "CustomerTel", "CustomerMob", "CustomerMail", "ProductsId"}
                    fields.Add(operation(name, Ns)?.InnerText)
                Next
                File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "orders.txt"), String.Join(vbTab, fields) & Environment.NewLine)
                result = "<NetBuyResponse xmlns=""" & Ns & """ />"
            End If
            Dim body() As Byte = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & result & "</soap:Body></soap:Envelope>")
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
