' Reports an exception to outside services in two ways. SendToCalvavio gathers the failing
' method's full name, the exception's details, the host and domain names and the calling
' assembly's version, then posts them to an exception-logging web service.
' sendMailToVasterasSupport mails the full exception text through a separate mail web service.
' Both endpoint URLs are read from the application settings. Every step runs inside Try blocks
' whose failures are discarded, so neither method passes an exception back to its caller.
Imports System.Reflection
Public Class SupportSubs

    Public Shared Sub SendToCalvavio(ByVal ex As System.Exception, ByVal CurrentMethod As System.Reflection.MethodBase, ByVal extraInfo As String)

        Try
            Dim WSError As New WebServiceExceptionLogger.WebServiceExceptionLogger
            WSError.Url = System.Configuration.ConfigurationManager.AppSettings("WebServiceExceptionLoggerUrl")
            Dim strMethod As String = CurrentMethod.Name
            Dim strApp As String = ""
            Try
                ' Qualifies the name with its type, so Load on a class VSOC.Main becomes
                ' VSOC.Main.Load; if ReflectedType is Nothing, the exception falls back to the
                ' bare name.
                strMethod = CurrentMethod.ReflectedType.FullName & "." & strMethod
            Catch eee As Exception
                strMethod = CurrentMethod.Name
            End Try

            Dim strSource As String = ""
            Dim strTargetSite As String = ""
            Dim strStackTrace As String = ""
            Dim strMsg As String = ""
            Dim strExceptionType As String = ""
            ' If ex is Nothing, the first access throws here, every field below stays empty, and
            ' the report is still sent with only the method name.
            Try
                If ex.Source IsNot Nothing Then strSource = ex.Source
                If ex.TargetSite IsNot Nothing AndAlso ex.TargetSite.Name IsNot Nothing Then strTargetSite = ex.TargetSite.Name
                If ex.StackTrace IsNot Nothing Then strStackTrace = ex.StackTrace
                Try
                    ' The host lines come first and ex.Message is appended after them; a failure
                    ' part-way keeps whatever lines were already built.
                    strMsg = "Server: " & System.Environment.MachineName.ToString & " " & vbCrLf
                    strMsg &= "Domän: " & System.Environment.UserDomainName.ToString & " " & vbCrLf
                    strMsg &= "Info: " & extraInfo & " " & vbCrLf
                Catch eae As Exception
                End Try

                If ex.Message IsNot Nothing Then strMsg &= ex.Message
                If ex.GetType IsNot Nothing Then strExceptionType = ex.GetType.ToString
                ' This is the version of the assembly whose code called SendToCalvavio.
                strApp = System.Reflection.Assembly.GetCallingAssembly.GetName.Version.ToString
            Catch eee As Exception
            End Try
            Try
                Dim strCustomer As String = System.Configuration.ConfigurationManager.AppSettings("Customer")
            Catch eee As Exception
            End Try
            WSError.NewException2("VSOC", strMethod, strApp, strExceptionType, strMsg, strSource, strTargetSite, strStackTrace, 0)

        Catch eee As Exception
        End Try

    End Sub

    Public Shared Sub sendMailToVasterasSupport(ByVal ex As Exception)
        Try
            Dim strMessage As String = "Körning av VSOC gick av okänd anledning fel hos kund" & vbCrLf & vbCrLf

            Try
                strMessage &= "Server: " & System.Environment.MachineName.ToString & " " & vbCrLf
                strMessage &= "Domän: " & System.Environment.UserDomainName.ToString & " " & vbCrLf
            Catch eae As Exception
            End Try

            strMessage &= vbCrLf & vbCrLf
            ' ex.ToString carries the type, message and stack trace; if ex is Nothing this throws
            ' and no mail is sent.
            strMessage &= ex.ToString

            Dim mail As New CalvavioAppsMiscWS.CalvavioAppsMiscWS
            mail.Url = System.Configuration.ConfigurationManager.AppSettings("CalvavioAppsMiscWSUrl")
            mail.SendMail("<MAIL_SERVICE_KEY>", "support@helpdesk.example", "developer@helpdesk.example", "VSOC - problem att ladda verktyg", strMessage, "VSOC@helpdesk.example", "", Nothing, "")
        Catch ex2 As Exception
        End Try

    End Sub

End Class
