' A licence-server stand-in for the activation web service (gsractivation.activation). It listens at the
' address that App.config gives the program and answers each SOAP operation as the client reads it, and
' as every licence-server stand-in here must, it always refuses: no ID (0) and False. It stores nothing.
Module Program
    Sub Main()
        Dim section = CType(ConfigurationManager.GetSection("applicationSettings/SearchAndReplace.My.MySettings"), ClientSettingsSection)
        Dim url As New Uri(section.Settings.Get("SearchAndReplace_gsractivation_activation").Value.ValueXml.InnerText)
        Dim listener As New HttpListener
        listener.Prefixes.Add(url.GetLeftPart(UriPartial.Authority) & "/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim operation = context.Request.Headers("SOAPAction").Trim(""""c).Split("/"c).Last()
            Dim result = If(operation = "VerifyAvailableActivations", "0", "false")
            Dim body = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                String.Format("<{0}Response xmlns=""http://microsoft.com/webservices/""><{0}Result>{1}</{0}Result></{0}Response>", operation, result) & "</soap:Body></soap:Envelope>")
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
