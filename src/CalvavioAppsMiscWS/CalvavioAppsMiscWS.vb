' Exposes a remote SOAP service as blocking, Begin/End and event-based calls, with operations
' whose signatures take mail fields, SMS recipients, zip codes, street and address text, and
' weather location or subscription ids. Each blocking method hands its arguments to Invoke and
' unboxes the first result, and its Begin/End pair does the same through BeginInvoke and
' EndInvoke. Each XxxAsync method passes a lazily cached SendOrPostCallback to InvokeAsync, and
' the matching private handler wraps the InvokeCompletedEventArgs into an operation-specific args
' object before raising XxxCompleted. The only state shared across calls is those cached delegates
' and one flag recording whether UseDefaultCredentials was chosen explicitly. The Url setter reads
' that flag to drop default credentials that the constructor turned on implicitly once the
' endpoint moves off localHost.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CalvavioAppsMiscWS
    
    ''' <summary>
    ''' The binding namespace given here is reused as the request and response namespace and as the
    ''' prefix of every SOAP action below, so all of them change together. DebuggerStepThrough makes
    ''' the debugger step over these members instead of into them, and DesignerCategory code makes
    ''' designers open the class as plain code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CalvavioAppsMiscWSSoap", [Namespace]:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS")>  _
    Public Class CalvavioAppsMiscWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for TestSendMailAsync. It stays Nothing until the first asynchronous
        ''' call creates it, and every later call reuses it, so each completion is routed to
        ''' OnTestSendMailOperationCompleted.
        ''' </summary>
        Private TestSendMailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SendMail_x56Async, created on its first call and reused
        ''' afterwards.
        ''' </summary>
        Private SendMail_x56OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SendMailAsync, pointing at OnSendMailOperationCompleted
        ''' once created.
        ''' </summary>
        Private SendMailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SendMailEx_x56Async.
        ''' </summary>
        Private SendMailEx_x56OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SendMailExAsync.
        ''' </summary>
        Private SendMailExOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for GetStreetsBeginningWithAsync.
        ''' </summary>
        Private GetStreetsBeginningWithOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for GetPostAdressForZipCodeAsync.
        ''' </summary>
        Private GetPostAdressForZipCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for GetMunicipalityForZipCodeAsync.
        ''' </summary>
        Private GetMunicipalityForZipCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SendSMSBatchAsync.
        ''' </summary>
        Private SendSMSBatchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SendSMSIxderiaAsync.
        ''' </summary>
        Private SendSMSIxderiaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SendSMSAsync.
        ''' </summary>
        Private SendSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherLocationByIdAsync.
        ''' </summary>
        Private WeatherLocationByIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherLocationsActiveAsync.
        ''' </summary>
        Private WeatherLocationsActiveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SMHI_IsCustomerUpdatedAsync.
        ''' </summary>
        Private SMHI_IsCustomerUpdatedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SMHI_SetCustomerUpdatedAsync.
        ''' </summary>
        Private SMHI_SetCustomerUpdatedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for SMHI_WeatherLocationNewByOldLocationIdAsync.
        ''' </summary>
        Private SMHI_WeatherLocationNewByOldLocationIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherLocationsBySubscriptionIdAsync.
        ''' </summary>
        Private WeatherLocationsBySubscriptionIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherLocationsAllAsync.
        ''' </summary>
        Private WeatherLocationsAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherLocationsByRegionAndCountryAsync.
        ''' </summary>
        Private WeatherLocationsByRegionAndCountryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherLocationRegionsByCountryAsync.
        ''' </summary>
        Private WeatherLocationRegionsByCountryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherLocationCountriesAllAsync.
        ''' </summary>
        Private WeatherLocationCountriesAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherLocationAndMunicipalityBySubscriptionIdAsync.
        ''' </summary>
        Private WeatherLocationAndMunicipalityBySubscriptionIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherDataByLocationAsync.
        ''' </summary>
        Private WeatherDataByLocationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for WeatherDataBySubscriptionAsync.
        ''' </summary>
        Private WeatherDataBySubscriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for GeoCodeToLonLatAsync, the last operation in the class.
        ''' </summary>
        Private GeoCodeToLonLatOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has assigned UseDefaultCredentials through this class, or once the
        ''' constructor found a non-local endpoint. While it is False, the Url setter may switch
        ''' default credentials off when the endpoint leaves localHost, and it never switches them
        ''' back on.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Assigns the fixed endpoint and then decides whether the default-credential setting
        ''' counts as implicit, which is the case only for a localHost endpoint, or as owned by the
        ''' caller.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowing Url setter. Its credential branch needs the flag to be
            ' False, which holds because the field starts False, so at this point the result
            ' depends only on whether the base Url held before this assignment is local.
            Me.Url = "https://dotnettools.example/AppDeploy/CalvavioAppsMiscWS.asmx"
            ' The fixed address does not name localHost, so IsLocalFileSystemWebService returns
            ' False and the Else branch runs. Only a localHost endpoint on port 1024 or above
            ' would turn default credentials on implicitly.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Writes through the shadowing property, which also sets the flag to True. The
                ' next line must come after it and reset the flag to False so the choice counts as
                ' implicit; in the opposite order the flag would stay True and the Url setter
                ' could never undo it.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote endpoint leaves UseDefaultCredentials at the base value and marks the
                ' setting as owned by the caller, so later Url changes never touch the
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also revoke default credentials
        ''' that were enabled implicitly. Shadows hides the base member instead of overriding it, so
        ''' an assignment through a reference typed as the base class skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, nobody set
                ' UseDefaultCredentials explicitly, and the new endpoint is not local. AndAlso
                ' stops early, so the new value is parsed only when the first two hold. For
                ' example, moving from localHost on port 8080 to a remote host clears the
                ' credentials, while moving from port 8080 to 9090 on localHost keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the flag stays False and this change
                    ' still counts as implicit. Moving back to a local endpoint later does not
                    ' turn the credentials on again; only the constructor ever does that.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base Url is replaced only after the check, because the check compares the
                ' old endpoint with the new one. If parsing the new value in the check throws,
                ' this line is never reached and the old Url stays.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that a caller made a choice. Once it has been
        ''' set to either True or False, the Url setter leaves the credentials alone for the life of
        ''' the instance.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set after the value on every assignment. No member resets the flag to False, so
                ' the implicit state cannot come back short of creating a new instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by OnTestSendMailOperationCompleted after TestSendMailAsync finishes; the
        ''' blocking call and the Begin/End pair never raise it.
        ''' </summary>
        Public Event TestSendMailCompleted As TestSendMailCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for calls started through SendMail_x56Async.
        ''' </summary>
        Public Event SendMail_x56Completed As SendMail_x56CompletedEventHandler
        
        ''' <summary>
        ''' Raised only for calls started through SendMailAsync.
        ''' </summary>
        Public Event SendMailCompleted As SendMailCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for calls started through SendMailEx_x56Async.
        ''' </summary>
        Public Event SendMailEx_x56Completed As SendMailEx_x56CompletedEventHandler
        
        ''' <summary>
        ''' Raised only for calls started through SendMailExAsync.
        ''' </summary>
        Public Event SendMailExCompleted As SendMailExCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a GetStreetsBeginningWithAsync call ends; the args carry the DataSet reply
        ''' or the error.
        ''' </summary>
        Public Event GetStreetsBeginningWithCompleted As GetStreetsBeginningWithCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a GetPostAdressForZipCodeAsync call ends.
        ''' </summary>
        Public Event GetPostAdressForZipCodeCompleted As GetPostAdressForZipCodeCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a GetMunicipalityForZipCodeAsync call ends.
        ''' </summary>
        Public Event GetMunicipalityForZipCodeCompleted As GetMunicipalityForZipCodeCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a SendSMSBatchAsync call ends.
        ''' </summary>
        Public Event SendSMSBatchCompleted As SendSMSBatchCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a SendSMSIxderiaAsync call ends.
        ''' </summary>
        Public Event SendSMSIxderiaCompleted As SendSMSIxderiaCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a SendSMSAsync call ends.
        ''' </summary>
        Public Event SendSMSCompleted As SendSMSCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherLocationByIdAsync call ends.
        ''' </summary>
        Public Event WeatherLocationByIdCompleted As WeatherLocationByIdCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherLocationsActiveAsync call ends.
        ''' </summary>
        Public Event WeatherLocationsActiveCompleted As WeatherLocationsActiveCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an SMHI_IsCustomerUpdatedAsync call ends.
        ''' </summary>
        Public Event SMHI_IsCustomerUpdatedCompleted As SMHI_IsCustomerUpdatedCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an SMHI_SetCustomerUpdatedAsync call ends.
        ''' </summary>
        Public Event SMHI_SetCustomerUpdatedCompleted As SMHI_SetCustomerUpdatedCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an SMHI_WeatherLocationNewByOldLocationIdAsync call ends.
        ''' </summary>
        Public Event SMHI_WeatherLocationNewByOldLocationIdCompleted As SMHI_WeatherLocationNewByOldLocationIdCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherLocationsBySubscriptionIdAsync call ends.
        ''' </summary>
        Public Event WeatherLocationsBySubscriptionIdCompleted As WeatherLocationsBySubscriptionIdCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherLocationsAllAsync call ends.
        ''' </summary>
        Public Event WeatherLocationsAllCompleted As WeatherLocationsAllCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherLocationsByRegionAndCountryAsync call ends.
        ''' </summary>
        Public Event WeatherLocationsByRegionAndCountryCompleted As WeatherLocationsByRegionAndCountryCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherLocationRegionsByCountryAsync call ends.
        ''' </summary>
        Public Event WeatherLocationRegionsByCountryCompleted As WeatherLocationRegionsByCountryCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherLocationCountriesAllAsync call ends.
        ''' </summary>
        Public Event WeatherLocationCountriesAllCompleted As WeatherLocationCountriesAllCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherLocationAndMunicipalityBySubscriptionIdAsync call ends.
        ''' </summary>
        Public Event WeatherLocationAndMunicipalityBySubscriptionIdCompleted As WeatherLocationAndMunicipalityBySubscriptionIdCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherDataByLocationAsync call ends.
        ''' </summary>
        Public Event WeatherDataByLocationCompleted As WeatherDataByLocationCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a WeatherDataBySubscriptionAsync call ends.
        ''' </summary>
        Public Event WeatherDataBySubscriptionCompleted As WeatherDataBySubscriptionCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a GeoCodeToLonLatAsync call ends, including when the call failed or was
        ''' cancelled.
        ''' </summary>
        Public Event GeoCodeToLonLatCompleted As GeoCodeToLonLatCompletedEventHandler
        
        ''' <summary>
        ''' The first attribute argument is the SOAPAction header value. With Literal use and
        ''' Wrapped style, the four parameters become child elements named after them inside a
        ''' TestSendMail wrapper in the request namespace, so renaming a parameter changes the
        ''' message on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/TestSendMail", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestSendMail(ByVal mailRecipient As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String) As Boolean
            ' Invoke finds this method's SOAP metadata by the name string, serializes the array by
            ' position against the parameter list, and blocks until the reply arrives. A SOAP
            ' fault surfaces as a SoapException instead of a return value.
            Dim results() As Object = Me.Invoke("TestSendMail", New Object() {mailRecipient, mailSubject, mailBody, mailSender})
            ' Element zero of results is the return value, and any out parameters would follow it.
            ' CType unboxes it; under VB conversion rules a Nothing element would give False
            ' rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns an IAsyncResult for
        ''' EndTestSendMail. The name string must equal the blocking method's name because the base
        ''' class reads the SOAP metadata from that method.
        ''' </summary>
        Public Function BeginTestSendMail(ByVal mailRecipient As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TestSendMail", New Object() {mailRecipient, mailSubject, mailBody, mailSender}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call started by BeginTestSendMail completes, rethrows any fault or
        ''' transport error from it, and then unboxes the Boolean the same way TestSendMail does.
        ''' </summary>
        Public Function EndTestSendMail(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. Without a distinct state object,
        ''' a caller cannot single this call out later for CancelAsync.
        ''' </summary>
        Public Overloads Sub TestSendMailAsync(ByVal mailRecipient As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String)
            Me.TestSendMailAsync(mailRecipient, mailSubject, mailBody, mailSender, Nothing)
        End Sub
        
        Public Overloads Sub TestSendMailAsync(ByVal mailRecipient As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal userState As Object)
            ' The completion delegate is built on first use and kept in the field, so repeated
            ' calls share one delegate instead of allocating a new one each time.
            If (Me.TestSendMailOperationCompleted Is Nothing) Then
                Me.TestSendMailOperationCompleted = AddressOf Me.OnTestSendMailOperationCompleted
            End If
            ' Returns at once. When the reply or an error arrives, the base class posts the cached
            ' delegate through the synchronization context captured at this call, so the handler
            ' runs on the caller's context, for example a UI thread.
            Me.InvokeAsync("TestSendMail", New Object() {mailRecipient, mailSubject, mailBody, mailSender}, Me.TestSendMailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives what InvokeAsync posts; arg carries an InvokeCompletedEventArgs holding the
        ''' results array, error, cancel flag and userState.
        ''' </summary>
        Private Sub OnTestSendMailOperationCompleted(ByVal arg As Object)
            ' TestSendMailCompletedEvent is the hidden field VB creates for the event. Checking it
            ' first skips building the args object when no handler is attached.
            If (Not (Me.TestSendMailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four fields are passed unchanged, so a failed call reaches the handler
                ' through Error instead of as an exception thrown here.
                RaiseEvent TestSendMailCompleted(Me, New TestSendMailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes ten parameters, with mailBCC between mailCC and mailSubject. The XmlElement
        ''' attribute on attachmentData sends the byte array as base64 text inside its element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SendMail_x56", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMail_x56(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailBCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal attachmentFile As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal attachmentData() As Byte, ByVal szIdentification As String) As Boolean
            ' The ten values appear in signature order, because Invoke pairs them with the
            ' parameters of SendMail_x56 purely by position.
            Dim results() As Object = Me.Invoke("SendMail_x56", New Object() {customerGUID, mailRecipient, mailCC, mailBCC, mailSubject, mailBody, mailSender, attachmentFile, attachmentData, szIdentification})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The attachmentData parameter here has no base64 attribute, yet it is encoded the same
        ''' way, because serialization follows the metadata of the method named by the string, not
        ''' this signature.
        ''' </summary>
        Public Function BeginSendMail_x56(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailBCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal attachmentFile As String, ByVal attachmentData() As Byte, ByVal szIdentification As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendMail_x56", New Object() {customerGUID, mailRecipient, mailCC, mailBCC, mailSubject, mailBody, mailSender, attachmentFile, attachmentData, szIdentification}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean reply of the call started by BeginSendMail_x56 and rethrows its
        ''' failure.
        ''' </summary>
        Public Function EndSendMail_x56(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the next overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendMail_x56Async(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailBCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal attachmentFile As String, ByVal attachmentData() As Byte, ByVal szIdentification As String)
            Me.SendMail_x56Async(customerGUID, mailRecipient, mailCC, mailBCC, mailSubject, mailBody, mailSender, attachmentFile, attachmentData, szIdentification, Nothing)
        End Sub
        
        Public Overloads Sub SendMail_x56Async(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailBCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal attachmentFile As String, ByVal attachmentData() As Byte, ByVal szIdentification As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate, as every XxxAsync method does.
            If (Me.SendMail_x56OperationCompleted Is Nothing) Then
                Me.SendMail_x56OperationCompleted = AddressOf Me.OnSendMail_x56OperationCompleted
            End If
            ' Uses the same ten-element array layout as the blocking call, so both paths send the
            ' same message.
            Me.InvokeAsync("SendMail_x56", New Object() {customerGUID, mailRecipient, mailCC, mailBCC, mailSubject, mailBody, mailSender, attachmentFile, attachmentData, szIdentification}, Me.SendMail_x56OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMail_x56OperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached to SendMail_x56Completed.
            If (Not (Me.SendMail_x56CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the four completion fields in SendMail_x56CompletedEventArgs before
                ' raising the event on the captured context.
                RaiseEvent SendMail_x56Completed(Me, New SendMail_x56CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes nine parameters and has no mailBCC; otherwise it is shaped like SendMail_x56, with
        ''' attachmentFile as a string and attachmentData sent as base64.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SendMail", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMail(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal attachmentFile As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal attachmentData() As Byte, ByVal szIdentification As String) As Boolean
            ' Position matters: mailSubject is the fourth value here but the fifth in
            ' SendMail_x56, so copying an array between the two would shift every later field into
            ' the wrong element.
            Dim results() As Object = Me.Invoke("SendMail", New Object() {customerGUID, mailRecipient, mailCC, mailSubject, mailBody, mailSender, attachmentFile, attachmentData, szIdentification})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SendMail; the name string ties it to the blocking method's
        ''' metadata.
        ''' </summary>
        Public Function BeginSendMail(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal attachmentFile As String, ByVal attachmentData() As Byte, ByVal szIdentification As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendMail", New Object() {customerGUID, mailRecipient, mailCC, mailSubject, mailBody, mailSender, attachmentFile, attachmentData, szIdentification}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BeginSendMail call and unboxes its Boolean reply.
        ''' </summary>
        Public Function EndSendMail(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SendMailAsync(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal attachmentFile As String, ByVal attachmentData() As Byte, ByVal szIdentification As String)
            Me.SendMailAsync(customerGUID, mailRecipient, mailCC, mailSubject, mailBody, mailSender, attachmentFile, attachmentData, szIdentification, Nothing)
        End Sub
        
        Public Overloads Sub SendMailAsync(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal attachmentFile As String, ByVal attachmentData() As Byte, ByVal szIdentification As String, ByVal userState As Object)
            ' Creates the completion delegate only on the first asynchronous SendMail.
            If (Me.SendMailOperationCompleted Is Nothing) Then
                Me.SendMailOperationCompleted = AddressOf Me.OnSendMailOperationCompleted
            End If
            ' Sends the same nine-value array as the blocking call and returns immediately.
            Me.InvokeAsync("SendMail", New Object() {customerGUID, mailRecipient, mailCC, mailSubject, mailBody, mailSender, attachmentFile, attachmentData, szIdentification}, Me.SendMailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMailOperationCompleted(ByVal arg As Object)
            ' Skips building the args object when no handler is attached to SendMailCompleted.
            If (Not (Me.SendMailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SendMailCompleted with the results, error, cancel flag and userState
                ' unchanged.
                RaiseEvent SendMailCompleted(Me, New SendMailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Replaces the file name and byte array of SendMail_x56 with a MailAttachmentDS typed
        ''' dataset. A DataSet writes its own schema and data into its element, so attachments go as
        ''' XML rows rather than raw base64 parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SendMailEx_x56", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMailEx_x56(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailBCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal dsAttachments As MailAttachmentDS, ByVal szIdentification As String) As Boolean
            ' dsAttachments is the eighth of nine values, just after mailSender.
            Dim results() As Object = Me.Invoke("SendMailEx_x56", New Object() {customerGUID, mailRecipient, mailCC, mailBCC, mailSubject, mailBody, mailSender, dsAttachments, szIdentification})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start; dsAttachments is serialized when the request is written, not when
        ''' this method is called.
        ''' </summary>
        Public Function BeginSendMailEx_x56(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailBCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal dsAttachments As MailAttachmentDS, ByVal szIdentification As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendMailEx_x56", New Object() {customerGUID, mailRecipient, mailCC, mailBCC, mailSubject, mailBody, mailSender, dsAttachments, szIdentification}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BeginSendMailEx_x56 call and unboxes the Boolean result.
        ''' </summary>
        Public Function EndSendMailEx_x56(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SendMailEx_x56Async(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailBCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal dsAttachments As MailAttachmentDS, ByVal szIdentification As String)
            Me.SendMailEx_x56Async(customerGUID, mailRecipient, mailCC, mailBCC, mailSubject, mailBody, mailSender, dsAttachments, szIdentification, Nothing)
        End Sub
        
        Public Overloads Sub SendMailEx_x56Async(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailBCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal dsAttachments As MailAttachmentDS, ByVal szIdentification As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.SendMailEx_x56OperationCompleted Is Nothing) Then
                Me.SendMailEx_x56OperationCompleted = AddressOf Me.OnSendMailEx_x56OperationCompleted
            End If
            ' Same nine-value layout as SendMailEx_x56.
            Me.InvokeAsync("SendMailEx_x56", New Object() {customerGUID, mailRecipient, mailCC, mailBCC, mailSubject, mailBody, mailSender, dsAttachments, szIdentification}, Me.SendMailEx_x56OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMailEx_x56OperationCompleted(ByVal arg As Object)
            ' Raises SendMailEx_x56Completed only when a handler is attached.
            If (Not (Me.SendMailEx_x56CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendMailEx_x56Completed(Me, New SendMailEx_x56CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SendMailEx_x56 without mailBCC. dsAttachments therefore moves from eighth to seventh
        ''' position, and the argument arrays of the two methods cannot be swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SendMailEx", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMailEx(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal dsAttachments As MailAttachmentDS, ByVal szIdentification As String) As Boolean
            ' Eight values in signature order, ending with szIdentification.
            Dim results() As Object = Me.Invoke("SendMailEx", New Object() {customerGUID, mailRecipient, mailCC, mailSubject, mailBody, mailSender, dsAttachments, szIdentification})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SendMailEx.
        ''' </summary>
        Public Function BeginSendMailEx(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal dsAttachments As MailAttachmentDS, ByVal szIdentification As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendMailEx", New Object() {customerGUID, mailRecipient, mailCC, mailSubject, mailBody, mailSender, dsAttachments, szIdentification}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a BeginSendMailEx call; a fault from the service is rethrown here.
        ''' </summary>
        Public Function EndSendMailEx(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SendMailExAsync(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal dsAttachments As MailAttachmentDS, ByVal szIdentification As String)
            Me.SendMailExAsync(customerGUID, mailRecipient, mailCC, mailSubject, mailBody, mailSender, dsAttachments, szIdentification, Nothing)
        End Sub
        
        Public Overloads Sub SendMailExAsync(ByVal customerGUID As String, ByVal mailRecipient As String, ByVal mailCC As String, ByVal mailSubject As String, ByVal mailBody As String, ByVal mailSender As String, ByVal dsAttachments As MailAttachmentDS, ByVal szIdentification As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.SendMailExOperationCompleted Is Nothing) Then
                Me.SendMailExOperationCompleted = AddressOf Me.OnSendMailExOperationCompleted
            End If
            ' Same eight-value layout as the blocking call.
            Me.InvokeAsync("SendMailEx", New Object() {customerGUID, mailRecipient, mailCC, mailSubject, mailBody, mailSender, dsAttachments, szIdentification}, Me.SendMailExOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMailExOperationCompleted(ByVal arg As Object)
            ' Raises SendMailExCompleted only when a handler is attached.
            If (Not (Me.SendMailExCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendMailExCompleted(Me, New SendMailExCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation that returns an untyped System.Data.DataSet, so its tables and
        ''' columns are known only at run time, unlike the typed weather datasets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/GetStreetsBeginningWith", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStreetsBeginningWith(ByVal strStreetStart As String) As System.Data.DataSet
            ' Sends a single-element array holding strStreetStart.
            Dim results() As Object = Me.Invoke("GetStreetsBeginningWith", New Object() {strStreetStart})
            ' CType on a reference type passes Nothing through, so an empty reply reaches the
            ' caller as Nothing rather than as an exception.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of GetStreetsBeginningWith.
        ''' </summary>
        Public Function BeginGetStreetsBeginningWith(ByVal strStreetStart As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetStreetsBeginningWith", New Object() {strStreetStart}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to DataSet.
        ''' </summary>
        Public Function EndGetStreetsBeginningWith(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetStreetsBeginningWithAsync(ByVal strStreetStart As String)
            Me.GetStreetsBeginningWithAsync(strStreetStart, Nothing)
        End Sub
        
        Public Overloads Sub GetStreetsBeginningWithAsync(ByVal strStreetStart As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.GetStreetsBeginningWithOperationCompleted Is Nothing) Then
                Me.GetStreetsBeginningWithOperationCompleted = AddressOf Me.OnGetStreetsBeginningWithOperationCompleted
            End If
            ' Sends the same single-element array as the blocking call.
            Me.InvokeAsync("GetStreetsBeginningWith", New Object() {strStreetStart}, Me.GetStreetsBeginningWithOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStreetsBeginningWithOperationCompleted(ByVal arg As Object)
            ' Raises GetStreetsBeginningWithCompleted only when a handler is attached.
            If (Not (Me.GetStreetsBeginningWithCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStreetsBeginningWithCompleted(Me, New GetStreetsBeginningWithCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' zipCode is typed String, not Integer, so a value such as 01234 keeps its leading zero.
        ''' The reply is returned as one string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/GetPostAdressForZipCode", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPostAdressForZipCode(ByVal zipCode As String) As String
            ' Sends a one-element array holding zipCode.
            Dim results() As Object = Me.Invoke("GetPostAdressForZipCode", New Object() {zipCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of GetPostAdressForZipCode.
        ''' </summary>
        Public Function BeginGetPostAdressForZipCode(ByVal zipCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPostAdressForZipCode", New Object() {zipCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to String.
        ''' </summary>
        Public Function EndGetPostAdressForZipCode(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetPostAdressForZipCodeAsync(ByVal zipCode As String)
            Me.GetPostAdressForZipCodeAsync(zipCode, Nothing)
        End Sub
        
        Public Overloads Sub GetPostAdressForZipCodeAsync(ByVal zipCode As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.GetPostAdressForZipCodeOperationCompleted Is Nothing) Then
                Me.GetPostAdressForZipCodeOperationCompleted = AddressOf Me.OnGetPostAdressForZipCodeOperationCompleted
            End If
            Me.InvokeAsync("GetPostAdressForZipCode", New Object() {zipCode}, Me.GetPostAdressForZipCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPostAdressForZipCodeOperationCompleted(ByVal arg As Object)
            ' Raises GetPostAdressForZipCodeCompleted only when a handler is attached.
            If (Not (Me.GetPostAdressForZipCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPostAdressForZipCodeCompleted(Me, New GetPostAdressForZipCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as GetPostAdressForZipCode, a single string zipCode, and a String
        ''' reply; only the operation name and SOAP action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/GetMunicipalityForZipCode", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMunicipalityForZipCode(ByVal zipCode As String) As String
            ' The name string selects this method's action, so copying this line from the
            ' postal-address call without changing the name would send the other operation.
            Dim results() As Object = Me.Invoke("GetMunicipalityForZipCode", New Object() {zipCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of GetMunicipalityForZipCode.
        ''' </summary>
        Public Function BeginGetMunicipalityForZipCode(ByVal zipCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetMunicipalityForZipCode", New Object() {zipCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to String.
        ''' </summary>
        Public Function EndGetMunicipalityForZipCode(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetMunicipalityForZipCodeAsync(ByVal zipCode As String)
            Me.GetMunicipalityForZipCodeAsync(zipCode, Nothing)
        End Sub
        
        Public Overloads Sub GetMunicipalityForZipCodeAsync(ByVal zipCode As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.GetMunicipalityForZipCodeOperationCompleted Is Nothing) Then
                Me.GetMunicipalityForZipCodeOperationCompleted = AddressOf Me.OnGetMunicipalityForZipCodeOperationCompleted
            End If
            Me.InvokeAsync("GetMunicipalityForZipCode", New Object() {zipCode}, Me.GetMunicipalityForZipCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMunicipalityForZipCodeOperationCompleted(ByVal arg As Object)
            ' Raises GetMunicipalityForZipCodeCompleted only when a handler is attached.
            If (Not (Me.GetMunicipalityForZipCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMunicipalityForZipCodeCompleted(Me, New GetMunicipalityForZipCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' tfnRecipients is a String array. Literal serialization writes it as one element with a
        ''' child per entry, so an empty array sends the element with no entries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SendSMSBatch", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMSBatch(ByVal customerGUID As String, ByVal tfnRecipients() As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal fullNameSender As String) As Boolean
            ' Seven values; the recipient array is the second and travels as a single argument.
            Dim results() As Object = Me.Invoke("SendSMSBatch", New Object() {customerGUID, tfnRecipients, nameSender, userSender, smsBody, szIdentification, fullNameSender})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SendSMSBatch.
        ''' </summary>
        Public Function BeginSendSMSBatch(ByVal customerGUID As String, ByVal tfnRecipients() As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal fullNameSender As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendSMSBatch", New Object() {customerGUID, tfnRecipients, nameSender, userSender, smsBody, szIdentification, fullNameSender}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and unboxes its Boolean reply.
        ''' </summary>
        Public Function EndSendSMSBatch(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SendSMSBatchAsync(ByVal customerGUID As String, ByVal tfnRecipients() As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal fullNameSender As String)
            Me.SendSMSBatchAsync(customerGUID, tfnRecipients, nameSender, userSender, smsBody, szIdentification, fullNameSender, Nothing)
        End Sub
        
        Public Overloads Sub SendSMSBatchAsync(ByVal customerGUID As String, ByVal tfnRecipients() As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal fullNameSender As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.SendSMSBatchOperationCompleted Is Nothing) Then
                Me.SendSMSBatchOperationCompleted = AddressOf Me.OnSendSMSBatchOperationCompleted
            End If
            ' Same seven-value layout as the blocking call.
            Me.InvokeAsync("SendSMSBatch", New Object() {customerGUID, tfnRecipients, nameSender, userSender, smsBody, szIdentification, fullNameSender}, Me.SendSMSBatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMSBatchOperationCompleted(ByVal arg As Object)
            ' Raises SendSMSBatchCompleted only when a handler is attached.
            If (Not (Me.SendSMSBatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMSBatchCompleted(Me, New SendSMSBatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-recipient counterpart of SendSMSBatch, with the same seven parameters in the same
        ''' order and a String tfnRecipient in place of the array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SendSMSIxderia", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMSIxderia(ByVal customerGUID As String, ByVal tfnRecipient As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal fullNameSender As String) As Boolean
            ' Sends seven values, with fullNameSender last.
            Dim results() As Object = Me.Invoke("SendSMSIxderia", New Object() {customerGUID, tfnRecipient, nameSender, userSender, smsBody, szIdentification, fullNameSender})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SendSMSIxderia.
        ''' </summary>
        Public Function BeginSendSMSIxderia(ByVal customerGUID As String, ByVal tfnRecipient As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal fullNameSender As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendSMSIxderia", New Object() {customerGUID, tfnRecipient, nameSender, userSender, smsBody, szIdentification, fullNameSender}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and unboxes its Boolean reply.
        ''' </summary>
        Public Function EndSendSMSIxderia(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SendSMSIxderiaAsync(ByVal customerGUID As String, ByVal tfnRecipient As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal fullNameSender As String)
            Me.SendSMSIxderiaAsync(customerGUID, tfnRecipient, nameSender, userSender, smsBody, szIdentification, fullNameSender, Nothing)
        End Sub
        
        Public Overloads Sub SendSMSIxderiaAsync(ByVal customerGUID As String, ByVal tfnRecipient As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal fullNameSender As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.SendSMSIxderiaOperationCompleted Is Nothing) Then
                Me.SendSMSIxderiaOperationCompleted = AddressOf Me.OnSendSMSIxderiaOperationCompleted
            End If
            Me.InvokeAsync("SendSMSIxderia", New Object() {customerGUID, tfnRecipient, nameSender, userSender, smsBody, szIdentification, fullNameSender}, Me.SendSMSIxderiaOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMSIxderiaOperationCompleted(ByVal arg As Object)
            ' Raises SendSMSIxderiaCompleted only when a handler is attached.
            If (Not (Me.SendSMSIxderiaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMSIxderiaCompleted(Me, New SendSMSIxderiaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes six parameters: the SendSMSIxderia set without fullNameSender. It is the shortest
        ''' of the three SMS operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SendSMS", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMS(ByVal customerGUID As String, ByVal tfnRecipient As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String) As Boolean
            ' Sends six values, ending with szIdentification.
            Dim results() As Object = Me.Invoke("SendSMS", New Object() {customerGUID, tfnRecipient, nameSender, userSender, smsBody, szIdentification})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SendSMS.
        ''' </summary>
        Public Function BeginSendSMS(ByVal customerGUID As String, ByVal tfnRecipient As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendSMS", New Object() {customerGUID, tfnRecipient, nameSender, userSender, smsBody, szIdentification}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and unboxes its Boolean reply.
        ''' </summary>
        Public Function EndSendSMS(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SendSMSAsync(ByVal customerGUID As String, ByVal tfnRecipient As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String)
            Me.SendSMSAsync(customerGUID, tfnRecipient, nameSender, userSender, smsBody, szIdentification, Nothing)
        End Sub
        
        Public Overloads Sub SendSMSAsync(ByVal customerGUID As String, ByVal tfnRecipient As String, ByVal nameSender As String, ByVal userSender As String, ByVal smsBody As String, ByVal szIdentification As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.SendSMSOperationCompleted Is Nothing) Then
                Me.SendSMSOperationCompleted = AddressOf Me.OnSendSMSOperationCompleted
            End If
            Me.InvokeAsync("SendSMS", New Object() {customerGUID, tfnRecipient, nameSender, userSender, smsBody, szIdentification}, Me.SendSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMSOperationCompleted(ByVal arg As Object)
            ' Raises SendSMSCompleted only when a handler is attached.
            If (Not (Me.SendSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMSCompleted(Me, New SendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a WeatherLocationDS typed dataset. szLocation is a String here, while
        ''' SMHI_WeatherLocationNewByOldLocationId takes its id as an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherLocationById", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherLocationById(ByVal szLocation As String) As WeatherLocationDS
            ' Sends a one-element array holding szLocation.
            Dim results() As Object = Me.Invoke("WeatherLocationById", New Object() {szLocation})
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of WeatherLocationById.
        ''' </summary>
        Public Function BeginWeatherLocationById(ByVal szLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherLocationById", New Object() {szLocation}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationDS.
        ''' </summary>
        Public Function EndWeatherLocationById(ByVal asyncResult As System.IAsyncResult) As WeatherLocationDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherLocationByIdAsync(ByVal szLocation As String)
            Me.WeatherLocationByIdAsync(szLocation, Nothing)
        End Sub
        
        Public Overloads Sub WeatherLocationByIdAsync(ByVal szLocation As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherLocationByIdOperationCompleted Is Nothing) Then
                Me.WeatherLocationByIdOperationCompleted = AddressOf Me.OnWeatherLocationByIdOperationCompleted
            End If
            Me.InvokeAsync("WeatherLocationById", New Object() {szLocation}, Me.WeatherLocationByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherLocationByIdOperationCompleted(ByVal arg As Object)
            ' Raises WeatherLocationByIdCompleted only when a handler is attached.
            If (Not (Me.WeatherLocationByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherLocationByIdCompleted(Me, New WeatherLocationByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no parameters, so the wrapped request element is sent empty and only the action
        ''' selects the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherLocationsActive", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherLocationsActive() As WeatherLocationDS
            ' New Object(-1) {} declares an upper bound of -1, which in VB is an array of zero
            ' elements, matching the empty parameter list.
            Dim results() As Object = Me.Invoke("WeatherLocationsActive", New Object(-1) {})
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start; it passes the same empty array.
        ''' </summary>
        Public Function BeginWeatherLocationsActive(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherLocationsActive", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationDS.
        ''' </summary>
        Public Function EndWeatherLocationsActive(ByVal asyncResult As System.IAsyncResult) As WeatherLocationDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' The only argument left to default is userState, which is passed as Nothing.
        ''' </summary>
        Public Overloads Sub WeatherLocationsActiveAsync()
            Me.WeatherLocationsActiveAsync(Nothing)
        End Sub
        
        Public Overloads Sub WeatherLocationsActiveAsync(ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherLocationsActiveOperationCompleted Is Nothing) Then
                Me.WeatherLocationsActiveOperationCompleted = AddressOf Me.OnWeatherLocationsActiveOperationCompleted
            End If
            Me.InvokeAsync("WeatherLocationsActive", New Object(-1) {}, Me.WeatherLocationsActiveOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherLocationsActiveOperationCompleted(ByVal arg As Object)
            ' Raises WeatherLocationsActiveCompleted only when a handler is attached.
            If (Not (Me.WeatherLocationsActiveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherLocationsActiveCompleted(Me, New WeatherLocationsActiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean query keyed by the string szId. It takes the same single argument as
        ''' SMHI_SetCustomerUpdated, which follows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SMHI_IsCustomerUpdated", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SMHI_IsCustomerUpdated(ByVal szId As String) As Boolean
            ' Sends a one-element array holding szId.
            Dim results() As Object = Me.Invoke("SMHI_IsCustomerUpdated", New Object() {szId})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SMHI_IsCustomerUpdated.
        ''' </summary>
        Public Function BeginSMHI_IsCustomerUpdated(ByVal szId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SMHI_IsCustomerUpdated", New Object() {szId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and unboxes its Boolean reply.
        ''' </summary>
        Public Function EndSMHI_IsCustomerUpdated(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SMHI_IsCustomerUpdatedAsync(ByVal szId As String)
            Me.SMHI_IsCustomerUpdatedAsync(szId, Nothing)
        End Sub
        
        Public Overloads Sub SMHI_IsCustomerUpdatedAsync(ByVal szId As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.SMHI_IsCustomerUpdatedOperationCompleted Is Nothing) Then
                Me.SMHI_IsCustomerUpdatedOperationCompleted = AddressOf Me.OnSMHI_IsCustomerUpdatedOperationCompleted
            End If
            Me.InvokeAsync("SMHI_IsCustomerUpdated", New Object() {szId}, Me.SMHI_IsCustomerUpdatedOperationCompleted, userState)
        End Sub
        
        Private Sub OnSMHI_IsCustomerUpdatedOperationCompleted(ByVal arg As Object)
            ' Raises SMHI_IsCustomerUpdatedCompleted only when a handler is attached.
            If (Not (Me.SMHI_IsCustomerUpdatedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SMHI_IsCustomerUpdatedCompleted(Me, New SMHI_IsCustomerUpdatedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as SMHI_IsCustomerUpdated, one szId string and a Boolean reply, but
        ''' under its own action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SMHI_SetCustomerUpdated", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SMHI_SetCustomerUpdated(ByVal szId As String) As Boolean
            ' Sends a one-element array holding szId.
            Dim results() As Object = Me.Invoke("SMHI_SetCustomerUpdated", New Object() {szId})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of SMHI_SetCustomerUpdated.
        ''' </summary>
        Public Function BeginSMHI_SetCustomerUpdated(ByVal szId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SMHI_SetCustomerUpdated", New Object() {szId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and unboxes its Boolean reply.
        ''' </summary>
        Public Function EndSMHI_SetCustomerUpdated(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SMHI_SetCustomerUpdatedAsync(ByVal szId As String)
            Me.SMHI_SetCustomerUpdatedAsync(szId, Nothing)
        End Sub
        
        Public Overloads Sub SMHI_SetCustomerUpdatedAsync(ByVal szId As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.SMHI_SetCustomerUpdatedOperationCompleted Is Nothing) Then
                Me.SMHI_SetCustomerUpdatedOperationCompleted = AddressOf Me.OnSMHI_SetCustomerUpdatedOperationCompleted
            End If
            Me.InvokeAsync("SMHI_SetCustomerUpdated", New Object() {szId}, Me.SMHI_SetCustomerUpdatedOperationCompleted, userState)
        End Sub
        
        Private Sub OnSMHI_SetCustomerUpdatedOperationCompleted(ByVal arg As Object)
            ' Raises SMHI_SetCustomerUpdatedCompleted only when a handler is attached.
            If (Not (Me.SMHI_SetCustomerUpdatedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SMHI_SetCustomerUpdatedCompleted(Me, New SMHI_SetCustomerUpdatedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string is split over two lines with the &amp; operator, and the joined text
        ''' is the namespace followed by SMHI_WeatherLocationNewByOldLocationId. locationIdOld is an
        ''' Integer and is sent as an XML schema int.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/SMHI_WeatherLocationNewByOldLo" & _
            "cationId", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SMHI_WeatherLocationNewByOldLocationId(ByVal locationIdOld As Integer) As WeatherLocationDS
            ' The Integer is boxed into the Object array; Invoke unboxes it against the parameter
            ' type when writing the request.
            Dim results() As Object = Me.Invoke("SMHI_WeatherLocationNewByOldLocationId", New Object() {locationIdOld})
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of the same lookup.
        ''' </summary>
        Public Function BeginSMHI_WeatherLocationNewByOldLocationId(ByVal locationIdOld As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SMHI_WeatherLocationNewByOldLocationId", New Object() {locationIdOld}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationDS.
        ''' </summary>
        Public Function EndSMHI_WeatherLocationNewByOldLocationId(ByVal asyncResult As System.IAsyncResult) As WeatherLocationDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SMHI_WeatherLocationNewByOldLocationIdAsync(ByVal locationIdOld As Integer)
            Me.SMHI_WeatherLocationNewByOldLocationIdAsync(locationIdOld, Nothing)
        End Sub
        
        Public Overloads Sub SMHI_WeatherLocationNewByOldLocationIdAsync(ByVal locationIdOld As Integer, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.SMHI_WeatherLocationNewByOldLocationIdOperationCompleted Is Nothing) Then
                Me.SMHI_WeatherLocationNewByOldLocationIdOperationCompleted = AddressOf Me.OnSMHI_WeatherLocationNewByOldLocationIdOperationCompleted
            End If
            Me.InvokeAsync("SMHI_WeatherLocationNewByOldLocationId", New Object() {locationIdOld}, Me.SMHI_WeatherLocationNewByOldLocationIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnSMHI_WeatherLocationNewByOldLocationIdOperationCompleted(ByVal arg As Object)
            ' Raises SMHI_WeatherLocationNewByOldLocationIdCompleted only when a handler is
            ' attached.
            If (Not (Me.SMHI_WeatherLocationNewByOldLocationIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SMHI_WeatherLocationNewByOldLocationIdCompleted(Me, New SMHI_WeatherLocationNewByOldLocationIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another action split across two lines; the pieces join to the namespace followed by
        ''' WeatherLocationsBySubscriptionId. It returns every matching location in one
        ''' WeatherLocationDS.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherLocationsBySubscriptionI" & _
            "d", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherLocationsBySubscriptionId(ByVal szId As String) As WeatherLocationDS
            ' Sends a one-element array holding szId.
            Dim results() As Object = Me.Invoke("WeatherLocationsBySubscriptionId", New Object() {szId})
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of WeatherLocationsBySubscriptionId.
        ''' </summary>
        Public Function BeginWeatherLocationsBySubscriptionId(ByVal szId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherLocationsBySubscriptionId", New Object() {szId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationDS.
        ''' </summary>
        Public Function EndWeatherLocationsBySubscriptionId(ByVal asyncResult As System.IAsyncResult) As WeatherLocationDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherLocationsBySubscriptionIdAsync(ByVal szId As String)
            Me.WeatherLocationsBySubscriptionIdAsync(szId, Nothing)
        End Sub
        
        Public Overloads Sub WeatherLocationsBySubscriptionIdAsync(ByVal szId As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherLocationsBySubscriptionIdOperationCompleted Is Nothing) Then
                Me.WeatherLocationsBySubscriptionIdOperationCompleted = AddressOf Me.OnWeatherLocationsBySubscriptionIdOperationCompleted
            End If
            Me.InvokeAsync("WeatherLocationsBySubscriptionId", New Object() {szId}, Me.WeatherLocationsBySubscriptionIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherLocationsBySubscriptionIdOperationCompleted(ByVal arg As Object)
            ' Raises WeatherLocationsBySubscriptionIdCompleted only when a handler is attached.
            If (Not (Me.WeatherLocationsBySubscriptionIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherLocationsBySubscriptionIdCompleted(Me, New WeatherLocationsBySubscriptionIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless like WeatherLocationsActive and returns the same dataset type; only the
        ''' action distinguishes the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherLocationsAll", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherLocationsAll() As WeatherLocationDS
            ' A zero-element array, because the operation takes no arguments.
            Dim results() As Object = Me.Invoke("WeatherLocationsAll", New Object(-1) {})
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start that passes the same empty array.
        ''' </summary>
        Public Function BeginWeatherLocationsAll(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherLocationsAll", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationDS.
        ''' </summary>
        Public Function EndWeatherLocationsAll(ByVal asyncResult As System.IAsyncResult) As WeatherLocationDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherLocationsAllAsync()
            Me.WeatherLocationsAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub WeatherLocationsAllAsync(ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherLocationsAllOperationCompleted Is Nothing) Then
                Me.WeatherLocationsAllOperationCompleted = AddressOf Me.OnWeatherLocationsAllOperationCompleted
            End If
            Me.InvokeAsync("WeatherLocationsAll", New Object(-1) {}, Me.WeatherLocationsAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherLocationsAllOperationCompleted(ByVal arg As Object)
            ' Raises WeatherLocationsAllCompleted only when a handler is attached.
            If (Not (Me.WeatherLocationsAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherLocationsAllCompleted(Me, New WeatherLocationsAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action is split across two lines again. Region comes before country both in the
        ''' signature and in the array, and swapping them in the array alone would send each value
        ''' under the other's element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherLocationsByRegionAndCoun" & _
            "try", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherLocationsByRegionAndCountry(ByVal szRegion As String, ByVal szCountry As String) As WeatherLocationDS
            ' Two values, szRegion first and then szCountry.
            Dim results() As Object = Me.Invoke("WeatherLocationsByRegionAndCountry", New Object() {szRegion, szCountry})
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start with the same two-value order.
        ''' </summary>
        Public Function BeginWeatherLocationsByRegionAndCountry(ByVal szRegion As String, ByVal szCountry As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherLocationsByRegionAndCountry", New Object() {szRegion, szCountry}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationDS.
        ''' </summary>
        Public Function EndWeatherLocationsByRegionAndCountry(ByVal asyncResult As System.IAsyncResult) As WeatherLocationDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherLocationsByRegionAndCountryAsync(ByVal szRegion As String, ByVal szCountry As String)
            Me.WeatherLocationsByRegionAndCountryAsync(szRegion, szCountry, Nothing)
        End Sub
        
        Public Overloads Sub WeatherLocationsByRegionAndCountryAsync(ByVal szRegion As String, ByVal szCountry As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherLocationsByRegionAndCountryOperationCompleted Is Nothing) Then
                Me.WeatherLocationsByRegionAndCountryOperationCompleted = AddressOf Me.OnWeatherLocationsByRegionAndCountryOperationCompleted
            End If
            Me.InvokeAsync("WeatherLocationsByRegionAndCountry", New Object() {szRegion, szCountry}, Me.WeatherLocationsByRegionAndCountryOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherLocationsByRegionAndCountryOperationCompleted(ByVal arg As Object)
            ' Raises WeatherLocationsByRegionAndCountryCompleted only when a handler is attached.
            If (Not (Me.WeatherLocationsByRegionAndCountryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherLocationsByRegionAndCountryCompleted(Me, New WeatherLocationsByRegionAndCountryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the country alone and reuses WeatherLocationDS for the reply rather than a
        ''' separate region type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherLocationRegionsByCountr" & _
            "y", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherLocationRegionsByCountry(ByVal szCountry As String) As WeatherLocationDS
            ' Sends a one-element array holding szCountry.
            Dim results() As Object = Me.Invoke("WeatherLocationRegionsByCountry", New Object() {szCountry})
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of WeatherLocationRegionsByCountry.
        ''' </summary>
        Public Function BeginWeatherLocationRegionsByCountry(ByVal szCountry As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherLocationRegionsByCountry", New Object() {szCountry}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationDS.
        ''' </summary>
        Public Function EndWeatherLocationRegionsByCountry(ByVal asyncResult As System.IAsyncResult) As WeatherLocationDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherLocationRegionsByCountryAsync(ByVal szCountry As String)
            Me.WeatherLocationRegionsByCountryAsync(szCountry, Nothing)
        End Sub
        
        Public Overloads Sub WeatherLocationRegionsByCountryAsync(ByVal szCountry As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherLocationRegionsByCountryOperationCompleted Is Nothing) Then
                Me.WeatherLocationRegionsByCountryOperationCompleted = AddressOf Me.OnWeatherLocationRegionsByCountryOperationCompleted
            End If
            Me.InvokeAsync("WeatherLocationRegionsByCountry", New Object() {szCountry}, Me.WeatherLocationRegionsByCountryOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherLocationRegionsByCountryOperationCompleted(ByVal arg As Object)
            ' Raises WeatherLocationRegionsByCountryCompleted only when a handler is attached.
            If (Not (Me.WeatherLocationRegionsByCountryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherLocationRegionsByCountryCompleted(Me, New WeatherLocationRegionsByCountryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The third parameterless operation, and it also returns WeatherLocationDS.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherLocationCountriesAll", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherLocationCountriesAll() As WeatherLocationDS
            ' A zero-element array, as for the other calls without parameters.
            Dim results() As Object = Me.Invoke("WeatherLocationCountriesAll", New Object(-1) {})
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start that passes the empty array.
        ''' </summary>
        Public Function BeginWeatherLocationCountriesAll(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherLocationCountriesAll", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationDS.
        ''' </summary>
        Public Function EndWeatherLocationCountriesAll(ByVal asyncResult As System.IAsyncResult) As WeatherLocationDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherLocationCountriesAllAsync()
            Me.WeatherLocationCountriesAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub WeatherLocationCountriesAllAsync(ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherLocationCountriesAllOperationCompleted Is Nothing) Then
                Me.WeatherLocationCountriesAllOperationCompleted = AddressOf Me.OnWeatherLocationCountriesAllOperationCompleted
            End If
            Me.InvokeAsync("WeatherLocationCountriesAll", New Object(-1) {}, Me.WeatherLocationCountriesAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherLocationCountriesAllOperationCompleted(ByVal arg As Object)
            ' Raises WeatherLocationCountriesAllCompleted only when a handler is attached.
            If (Not (Me.WeatherLocationCountriesAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherLocationCountriesAllCompleted(Me, New WeatherLocationCountriesAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation that returns WeatherLocationMunicipalityDS. Its action is split
        ''' across two lines and joins to the namespace followed by the full method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherLocationAndMunicipality" & _
            "BySubscriptionId", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherLocationAndMunicipalityBySubscriptionId(ByVal szId As String) As WeatherLocationMunicipalityDS
            ' Sends a one-element array holding szId.
            Dim results() As Object = Me.Invoke("WeatherLocationAndMunicipalityBySubscriptionId", New Object() {szId})
            ' Casting to any other dataset type here would fail at run time, because the reply is
            ' deserialized as WeatherLocationMunicipalityDS from this method's return type.
            Return CType(results(0),WeatherLocationMunicipalityDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of the same lookup.
        ''' </summary>
        Public Function BeginWeatherLocationAndMunicipalityBySubscriptionId(ByVal szId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherLocationAndMunicipalityBySubscriptionId", New Object() {szId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherLocationMunicipalityDS.
        ''' </summary>
        Public Function EndWeatherLocationAndMunicipalityBySubscriptionId(ByVal asyncResult As System.IAsyncResult) As WeatherLocationMunicipalityDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherLocationMunicipalityDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherLocationAndMunicipalityBySubscriptionIdAsync(ByVal szId As String)
            Me.WeatherLocationAndMunicipalityBySubscriptionIdAsync(szId, Nothing)
        End Sub
        
        Public Overloads Sub WeatherLocationAndMunicipalityBySubscriptionIdAsync(ByVal szId As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherLocationAndMunicipalityBySubscriptionIdOperationCompleted Is Nothing) Then
                Me.WeatherLocationAndMunicipalityBySubscriptionIdOperationCompleted = AddressOf Me.OnWeatherLocationAndMunicipalityBySubscriptionIdOperationCompleted
            End If
            Me.InvokeAsync("WeatherLocationAndMunicipalityBySubscriptionId", New Object() {szId}, Me.WeatherLocationAndMunicipalityBySubscriptionIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherLocationAndMunicipalityBySubscriptionIdOperationCompleted(ByVal arg As Object)
            ' Raises WeatherLocationAndMunicipalityBySubscriptionIdCompleted only when a handler
            ' is attached.
            If (Not (Me.WeatherLocationAndMunicipalityBySubscriptionIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherLocationAndMunicipalityBySubscriptionIdCompleted(Me, New WeatherLocationAndMunicipalityBySubscriptionIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Year and locationNr are Integers and bNrIsLocation is a Boolean, sent as XML schema int
        ''' and boolean. Element names follow the parameter names exactly, including the capital Y
        ''' of Year, and XML names are case-sensitive.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherDataByLocation", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherDataByLocation(ByVal Year As Integer, ByVal locationNr As Integer, ByVal bNrIsLocation As Boolean) As WeatherDataDS
            ' Three values in signature order; the two Integers and the Boolean are boxed into the
            ' array.
            Dim results() As Object = Me.Invoke("WeatherDataByLocation", New Object() {Year, locationNr, bNrIsLocation})
            Return CType(results(0),WeatherDataDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start with the same three values.
        ''' </summary>
        Public Function BeginWeatherDataByLocation(ByVal Year As Integer, ByVal locationNr As Integer, ByVal bNrIsLocation As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherDataByLocation", New Object() {Year, locationNr, bNrIsLocation}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherDataDS.
        ''' </summary>
        Public Function EndWeatherDataByLocation(ByVal asyncResult As System.IAsyncResult) As WeatherDataDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherDataDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherDataByLocationAsync(ByVal Year As Integer, ByVal locationNr As Integer, ByVal bNrIsLocation As Boolean)
            Me.WeatherDataByLocationAsync(Year, locationNr, bNrIsLocation, Nothing)
        End Sub
        
        Public Overloads Sub WeatherDataByLocationAsync(ByVal Year As Integer, ByVal locationNr As Integer, ByVal bNrIsLocation As Boolean, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherDataByLocationOperationCompleted Is Nothing) Then
                Me.WeatherDataByLocationOperationCompleted = AddressOf Me.OnWeatherDataByLocationOperationCompleted
            End If
            Me.InvokeAsync("WeatherDataByLocation", New Object() {Year, locationNr, bNrIsLocation}, Me.WeatherDataByLocationOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherDataByLocationOperationCompleted(ByVal arg As Object)
            ' Raises WeatherDataByLocationCompleted only when a handler is attached.
            If (Not (Me.WeatherDataByLocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherDataByLocationCompleted(Me, New WeatherDataByLocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-slot shape as WeatherDataByLocation, but SubscriptionNumber is a String
        ''' rather than an Integer, and the Boolean is named ReturnLocationId.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/WeatherDataBySubscription", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WeatherDataBySubscription(ByVal Year As Integer, ByVal SubscriptionNumber As String, ByVal ReturnLocationId As Boolean) As WeatherDataDS
            ' Year, SubscriptionNumber and ReturnLocationId are sent in that order.
            Dim results() As Object = Me.Invoke("WeatherDataBySubscription", New Object() {Year, SubscriptionNumber, ReturnLocationId})
            Return CType(results(0),WeatherDataDS)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of WeatherDataBySubscription.
        ''' </summary>
        Public Function BeginWeatherDataBySubscription(ByVal Year As Integer, ByVal SubscriptionNumber As String, ByVal ReturnLocationId As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("WeatherDataBySubscription", New Object() {Year, SubscriptionNumber, ReturnLocationId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to WeatherDataDS.
        ''' </summary>
        Public Function EndWeatherDataBySubscription(ByVal asyncResult As System.IAsyncResult) As WeatherDataDS
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WeatherDataDS)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub WeatherDataBySubscriptionAsync(ByVal Year As Integer, ByVal SubscriptionNumber As String, ByVal ReturnLocationId As Boolean)
            Me.WeatherDataBySubscriptionAsync(Year, SubscriptionNumber, ReturnLocationId, Nothing)
        End Sub
        
        Public Overloads Sub WeatherDataBySubscriptionAsync(ByVal Year As Integer, ByVal SubscriptionNumber As String, ByVal ReturnLocationId As Boolean, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.WeatherDataBySubscriptionOperationCompleted Is Nothing) Then
                Me.WeatherDataBySubscriptionOperationCompleted = AddressOf Me.OnWeatherDataBySubscriptionOperationCompleted
            End If
            Me.InvokeAsync("WeatherDataBySubscription", New Object() {Year, SubscriptionNumber, ReturnLocationId}, Me.WeatherDataBySubscriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnWeatherDataBySubscriptionOperationCompleted(ByVal arg As Object)
            ' Raises WeatherDataBySubscriptionCompleted only when a handler is attached.
            If (Not (Me.WeatherDataBySubscriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WeatherDataBySubscriptionCompleted(Me, New WeatherDataBySubscriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three address strings and returns one string. The layout of the returned text is
        ''' decided by the service and is not parsed here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS/GeoCodeToLonLat", RequestNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", ResponseNamespace:="http://tempuri.org/CalvavioAppDeployWS/CalvavioAppsMiscWS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GeoCodeToLonLat(ByVal szAdress1 As String, ByVal szAdress2 As String, ByVal szAdress3 As String) As String
            ' The three address parts go in the order szAdress1, szAdress2, szAdress3.
            Dim results() As Object = Me.Invoke("GeoCodeToLonLat", New Object() {szAdress1, szAdress2, szAdress3})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of GeoCodeToLonLat.
        ''' </summary>
        Public Function BeginGeoCodeToLonLat(ByVal szAdress1 As String, ByVal szAdress2 As String, ByVal szAdress3 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GeoCodeToLonLat", New Object() {szAdress1, szAdress2, szAdress3}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the Begin call and casts element zero to String.
        ''' </summary>
        Public Function EndGeoCodeToLonLat(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GeoCodeToLonLatAsync(ByVal szAdress1 As String, ByVal szAdress2 As String, ByVal szAdress3 As String)
            Me.GeoCodeToLonLatAsync(szAdress1, szAdress2, szAdress3, Nothing)
        End Sub
        
        Public Overloads Sub GeoCodeToLonLatAsync(ByVal szAdress1 As String, ByVal szAdress2 As String, ByVal szAdress3 As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.GeoCodeToLonLatOperationCompleted Is Nothing) Then
                Me.GeoCodeToLonLatOperationCompleted = AddressOf Me.OnGeoCodeToLonLatOperationCompleted
            End If
            Me.InvokeAsync("GeoCodeToLonLat", New Object() {szAdress1, szAdress2, szAdress3}, Me.GeoCodeToLonLatOperationCompleted, userState)
        End Sub
        
        Private Sub OnGeoCodeToLonLatOperationCompleted(ByVal arg As Object)
            ' Raises GeoCodeToLonLatCompleted only when a handler is attached.
            If (Not (Me.GeoCodeToLonLatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GeoCodeToLonLatCompleted(Me, New GeoCodeToLonLatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Makes the base class's protected CancelAsync public. It targets a pending XxxAsync call
        ''' started with the same userState, whose Completed event then reports Cancelled as True.
        ''' Calls started through Begin methods are not tracked by userState and are unaffected.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the URL's host equals localHost, ignoring case, and its port is
        ''' 1024 or above. For example, LOCALHOST on port 8080 gives True, the same host on port 80
        ''' gives False, and any other host gives False whatever its port.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' An absent URL counts as not local instead of reaching the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' which propagates out to the Url setter or the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' When the URL names no port, Port holds the scheme default, 80 for http and 443 for
            ' https, so both fall below 1024 and give False. The host is compared as text, so a
            ' numeric loopback address does not match.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
