' Stand-in for the servers that the console calls and that can't be had here: the utility
' service (UtilService), the exception logger and the mail service. It serves https://localhost/
' on port 443 with Mono's HttpListener, and only the operations the console calls:
'   POST /utilservice/utilservice.asmx                          Utilities45, from the catalogue file
'   GET  /utilservice/utilities45/<path>.zip                    a zip from <folder>/utilities45
'   GET  /                                                      200, the site root the test mode asks for
'   POST /WebServiceExceptionLogger/webserviceexceptionlogger.asmx NewException2, appended to <folder>/exceptions.log
'   POST /AppDeploy/CalvavioAppsMiscWS.asmx                     SendMail, one file a mail in <folder>/mail
' Usage: mono StandInServer.exe <catalogue.xml> <folder>
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Module StandInServer

    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const UtilServiceNs As String = "http://tempuri.org/"
    Private Const LoggerNs As String = "http://dotnettoolsvitec.se/WebServiceExceptionLogger"
    Private Const MailNs As String = "http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS"
    Private ReadOnly Services As String() = {"/utilservice/utilservice.asmx", "/webserviceexceptionlogger/webserviceexceptionlogger.asmx", "/appdeploy/calvavioappsmiscws.asmx"}

    Private m_Catalogue As String
    Private m_Folder As String

    Sub Main(ByVal args As String())
        m_Catalogue = Path.GetFullPath(args(0))
        m_Folder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(Path.Combine(m_Folder, "mail"))

        Dim listener As New HttpListener
        listener.Prefixes.Add("https://localhost:443/")
        listener.Start()
        Console.WriteLine("Stand-in server on https://localhost/")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Handle(context)
                context.Response.Close()
            Catch ex As Exception
                ' A request that can't be read, or a client that hangs up early, ends only this exchange.
                Console.WriteLine(ex.Message)
                Try
                    context.Response.StatusCode = 500
                    context.Response.Close()
                Catch
                End Try
            End Try
        Loop
    End Sub

    Private Sub Handle(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        Dim strPath As String = request.Url.AbsolutePath
        Console.WriteLine(request.HttpMethod & " " & strPath)

        If request.HttpMethod = "GET" Then
            If strPath = "/" Then
                Reply(context.Response, 200, "text/html", "<html><body>Stand-in server</body></html>")
            ElseIf strPath.StartsWith("/utilservice/utilities45/", StringComparison.OrdinalIgnoreCase) Then
                Dim strFile As String = ZipFile(strPath.Substring("/utilservice/utilities45/".Length))
                If File.Exists(strFile) Then
                    Dim data As Byte() = File.ReadAllBytes(strFile)
                    context.Response.ContentType = "application/zip"
                    context.Response.OutputStream.Write(data, 0, data.Length)
                Else
                    context.Response.StatusCode = 404
                End If
            Else
                ' A GET of a .asmx path gets 404 here, while ASP.NET web services by default
                ' answer such a GET with a service help page.
                context.Response.StatusCode = 404
            End If
            Return
        End If

        Dim strService As String = strPath.ToLowerInvariant()
        If request.HttpMethod <> "POST" OrElse Array.IndexOf(Services, strService) < 0 Then
            context.Response.StatusCode = 404
            Return
        End If

        Dim body As New XmlDocument
        body.Load(request.InputStream)
        Dim ns As New XmlNamespaceManager(body.NameTable)
        ns.AddNamespace("soap", SoapNs)
        Dim operation As XmlElement = CType(body.SelectSingleNode("/soap:Envelope/soap:Body/*", ns), XmlElement)
        Dim strOperation As String = operation.NamespaceURI & " " & operation.LocalName

        ' The operation is chosen from the namespace and name of the first element inside the SOAP
        ' body, and the SOAPAction header is ignored, unlike ASP.NET web services, which route by
        ' SOAPAction by default.
        Select Case strService & " " & strOperation
            Case "/utilservice/utilservice.asmx " & UtilServiceNs & " Utilities45"
                Reply(context.Response, 200, "text/xml; charset=utf-8", Envelope(Utilities45()))
            Case "/webserviceexceptionlogger/webserviceexceptionlogger.asmx " & LoggerNs & " NewException2"
                Dim report As New StringBuilder
                report.AppendLine("---- " & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                For Each field As XmlNode In operation.ChildNodes
                    report.AppendLine(field.LocalName & ": " & field.InnerText)
                Next
                File.AppendAllText(Path.Combine(m_Folder, "exceptions.log"), report.ToString())
                context.Response.StatusCode = 202
            Case "/appdeploy/calvavioappsmiscws.asmx " & MailNs & " SendMail"
                Dim mail As New StringBuilder
                mail.AppendLine("To: " & Field(operation, "mailRecipient"))
                mail.AppendLine("Cc: " & Field(operation, "mailCC"))
                mail.AppendLine("From: " & Field(operation, "mailSender"))
                mail.AppendLine("Subject: " & Field(operation, "mailSubject"))
                mail.AppendLine()
                mail.Append(Field(operation, "mailBody"))
                File.WriteAllText(Path.Combine(m_Folder, "mail", DateTime.Now.ToString("yyyyMMdd-HHmmss-") & Guid.NewGuid().ToString("N") & ".txt"), mail.ToString())
                Reply(context.Response, 200, "text/xml; charset=utf-8", Envelope("<SendMailResponse xmlns=""" & MailNs & """><SendMailResult>true</SendMailResult></SendMailResponse>"))
            Case Else
                Reply(context.Response, 500, "text/xml; charset=utf-8", Envelope("<soap:Fault><faultcode>soap:Client</faultcode><faultstring>Unknown operation " & Escape(strOperation) & " at " & Escape(strPath) & "</faultstring></soap:Fault>"))
        End Select
    End Sub

    ' The Utility array of the catalogue; LastWriteTime is the file time of the utility's zip.
    Private Function Utilities45() As String
        Dim catalogue As New XmlDocument
        catalogue.Load(m_Catalogue)
        Dim result As New StringBuilder
        Dim settings As New XmlWriterSettings
        settings.OmitXmlDeclaration = True
        settings.ConformanceLevel = ConformanceLevel.Fragment
        Using xw As XmlWriter = XmlWriter.Create(result, settings)
            xw.WriteStartElement("Utilities45Response", UtilServiceNs)
            xw.WriteStartElement("Utilities45Result", UtilServiceNs)
            For Each utility As XmlElement In catalogue.DocumentElement.SelectNodes("utility")
                xw.WriteStartElement("Utility", UtilServiceNs)
                For Each strName As String In New String() {"Name", "FileName", "ConsoleOnly", "Description", "URL", "Version"}
                    xw.WriteElementString(strName, UtilServiceNs, utility.GetAttribute(strName))
                Next
                Dim strZip As String = ZipFile(utility.GetAttribute("URL").Replace(".dll", ".zip"))
                If File.Exists(strZip) Then
                    xw.WriteElementString("LastWriteTime", UtilServiceNs, XmlConvert.ToString(File.GetLastWriteTime(strZip), XmlDateTimeSerializationMode.Local))
                End If
                xw.WriteEndElement()
            Next
            xw.WriteEndElement()
            xw.WriteEndElement()
        End Using
        Return result.ToString()
    End Function

    Private Function ZipFile(ByVal strRelative As String) As String
        Return Path.Combine(m_Folder, "utilities45", Uri.UnescapeDataString(strRelative))
    End Function

    Private Function Field(ByVal operation As XmlElement, ByVal strName As String) As String
        Dim node As XmlNode = operation.SelectSingleNode("*[local-name()='" & strName & "']")
        If node Is Nothing Then Return ""
        Return node.InnerText
    End Function

    Private Function Escape(ByVal strText As String) As String
        Return System.Security.SecurityElement.Escape(strText)
    End Function

    Private Function Envelope(ByVal strBody As String) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & SoapNs & """><soap:Body>" & strBody & "</soap:Body></soap:Envelope>"
    End Function

    Private Sub Reply(ByVal response As HttpListenerResponse, ByVal status As Integer, ByVal strType As String, ByVal strText As String)
        Dim data As Byte() = Encoding.UTF8.GetBytes(strText)
        response.StatusCode = status
        response.ContentType = strType
        response.OutputStream.Write(data, 0, data.Length)
    End Sub

End Module
