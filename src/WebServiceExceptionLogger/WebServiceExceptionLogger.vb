' Client proxy that sends exception reports to a SOAP web service and reads stored reports back.
' Each remote operation is reachable four ways: a blocking call through Invoke, a Begin/End pair
' built on IAsyncResult, and two Async overloads that report back through a Completed event fed by
' a lazily cached callback delegate. Every form packs its arguments into an object array in
' wire-parameter order and reads a return value, if there is one, from element zero of the
' results. Url and UseDefaultCredentials share a flag so that default credentials turned on
' automatically for a localhost endpoint are turned off again when the endpoint moves elsewhere,
' unless the caller chose them explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebServiceExceptionLogger
    
    ''' <summary>
    ''' The binding name and XML namespace here must agree with the RequestNamespace,
    ''' ResponseNamespace and SOAP action on each method attribute below, because the base protocol
    ''' builds every message from these attributes rather than from the method names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceExceptionLoggerSoap", [Namespace]:="http://dotnettoolsvitec.se/WebServiceExceptionLogger")>  _
    Public Class WebServiceExceptionLogger
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for NewExceptionAsync, created on first use and then reused for
        ''' every later call so each async request does not allocate a new delegate.
        ''' </summary>
        Private NewExceptionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for NewException2Async, built on first use like the one
        ''' above.
        ''' </summary>
        Private NewException2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for NewExceptionWithGUIDAsync, built on first use.
        ''' </summary>
        Private NewExceptionWithGUIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for ExceptionAndAddtionalInfoGUIDAsync, built on first use.
        ''' </summary>
        Private ExceptionAndAddtionalInfoGUIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for GetAllExceptionsAsync, built on first use.
        ''' </summary>
        Private GetAllExceptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached completion delegate for GetExceptionsAsync, built on first use.
        ''' </summary>
        Private GetExceptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential choice should be left alone: set by any write through the
        ''' UseDefaultCredentials property, and by the constructor when the default Url is not a
        ''' localhost endpoint. The Url setter reads it to decide whether it may switch default
        ''' credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor must run first so that MyBase.Url and
            ' MyBase.UseDefaultCredentials exist before the shadowing properties below touch them.
            MyBase.New
            ' This goes through the shadowing Url setter; MyBase.Url is still Nothing at this
            ' point, so IsLocalFileSystemWebService returns False for the old value and the setter
            ' leaves credentials untouched.
            Me.Url = "https://dotnettools.example/WebServiceExceptionLogger/webserviceexceptionlogger.asmx"
            ' The check needs a port of 1024 or more on host localhost, so the default https
            ' address on port 443 of a remote host takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment runs through the shadowing setter, which also marks the choice
                ' as explicit; the next line must come after it to undo that mark.
                Me.UseDefaultCredentials = true
                ' Marks the credential choice as automatic so a later move to a non-local Url may
                ' switch default credentials back off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local default endpoint, default credentials are not turned on here,
                ' and later Url changes never alter them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that every change of endpoint can re-check the automatic
        ''' credential choice before the new address takes effect.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly instead of the shadowing one, so the
                    ' explicit flag stays False and the choice remains automatic.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the old one has been checked above, because
                ' the check needs the previous value of MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller made an explicit choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value is stored before the flag is set, so any caller assignment, including
                ' True, shields it from the Url setter afterwards.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event NewExceptionCompleted As NewExceptionCompletedEventHandler
        
        '''<remarks/>
        Public Event NewException2Completed As NewException2CompletedEventHandler
        
        '''<remarks/>
        Public Event NewExceptionWithGUIDCompleted As NewExceptionWithGUIDCompletedEventHandler
        
        '''<remarks/>
        Public Event ExceptionAndAddtionalInfoGUIDCompleted As ExceptionAndAddtionalInfoGUIDCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAllExceptionsCompleted As GetAllExceptionsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExceptionsCompleted As GetExceptionsCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dotnettoolsvitec.se/WebServiceExceptionLogger/NewException", RequestNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", ResponseNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NewException(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer) As Integer
            ' Invoke finds the method by this name and uses its SoapDocumentMethod attribute to
            ' build the message, so the name must match exactly and the array must list the nine
            ' parameters in declaration order.
            Dim results() As Object = Me.Invoke("NewException", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId})
            ' The integer the service returns is the only element of the results array; with
            ' Option Strict Off the CType conversion is checked only at run time.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginNewException(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking; the returned IAsyncResult must be handed
            ' to EndNewException to collect the integer result.
            Return Me.BeginInvoke("NewException", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndNewException(ByVal asyncResult As System.IAsyncResult) As Integer
            ' EndInvoke waits until the call begun by BeginNewException finishes and throws here
            ' if the request failed, so errors surface at the End call rather than at Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub NewExceptionAsync(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer)
            ' Passing Nothing as userState means this call cannot be told apart from others in the
            ' NewExceptionCompleted handler or targeted individually by CancelAsync.
            Me.NewExceptionAsync(WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub NewExceptionAsync(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal userState As Object)
            ' Creates the completion delegate only on the first async call; later calls reuse the
            ' field.
            If (Me.NewExceptionOperationCompleted Is Nothing) Then
                Me.NewExceptionOperationCompleted = AddressOf Me.OnNewExceptionOperationCompleted
            End If
            ' InvokeAsync returns at once and later calls the cached delegate with an
            ' InvokeCompletedEventArgs; CancelAsync matches pending calls by userState, so
            ' concurrent calls that must be cancelled separately need distinct state objects.
            Me.InvokeAsync("NewException", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId}, Me.NewExceptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnNewExceptionOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field; with no subscribers the result, including
            ' any error, is dropped silently.
            If (Not (Me.NewExceptionCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes InvokeCompletedEventArgs to this callback, so the cast
                ' does not fail for calls started by NewExceptionAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed event
                ' arguments so handlers can read the integer result or the failure.
                RaiseEvent NewExceptionCompleted(Me, New NewExceptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dotnettoolsvitec.se/WebServiceExceptionLogger/NewException2", RequestNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", OneWay:=true, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub NewException2(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer)
            ' The attribute marks NewException2 as one-way, so no response body is expected: there
            ' is no result to return, and the caller learns of nothing the service does after
            ' accepting the message.
            Me.Invoke("NewException2", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId})
        End Sub
        
        '''<remarks/>
        Public Function BeginNewException2(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins the one-way request; EndNewException2 must still be called with the returned
            ' IAsyncResult to complete it and observe transport errors.
            Return Me.BeginInvoke("NewException2", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndNewException2(ByVal asyncResult As System.IAsyncResult)
            ' The results array is ignored because a one-way operation yields no values.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub NewException2Async(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer)
            ' Forwards with a Nothing userState, as the other parameterless-state overloads do.
            Me.NewException2Async(WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub NewException2Async(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal userState As Object)
            ' Builds the NewException2 completion delegate only on first use.
            If (Me.NewException2OperationCompleted Is Nothing) Then
                Me.NewException2OperationCompleted = AddressOf Me.OnNewException2OperationCompleted
            End If
            ' Queued exactly like NewExceptionAsync; only the completion handling below differs.
            Me.InvokeAsync("NewException2", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId}, Me.NewException2OperationCompleted, userState)
        End Sub
        
        Private Sub OnNewException2OperationCompleted(ByVal arg As Object)
            ' With no NewException2Completed subscribers the completion is discarded.
            If (Not (Me.NewException2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A plain AsyncCompletedEventArgs is raised because a one-way call carries no
                ' Results to expose; handlers see only Error, Cancelled and UserState.
                RaiseEvent NewException2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dotnettoolsvitec.se/WebServiceExceptionLogger/NewExceptionWithGUID", RequestNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", ResponseNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NewExceptionWithGUID(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal GUID As String, ByVal DbVersion As String) As Integer
            ' Same shape as NewException but with two more trailing strings, GUID and DbVersion;
            ' the array order must stay aligned with the eleven declared parameters.
            Dim results() As Object = Me.Invoke("NewExceptionWithGUID", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, GUID, DbVersion})
            ' The integer result is read from the first result element, as in NewException.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginNewExceptionWithGUID(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal GUID As String, ByVal DbVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins NewExceptionWithGUID; pair it with EndNewExceptionWithGUID.
            Return Me.BeginInvoke("NewExceptionWithGUID", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, GUID, DbVersion}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndNewExceptionWithGUID(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Blocks until the matching Begin call completes and rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub NewExceptionWithGUIDAsync(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal GUID As String, ByVal DbVersion As String)
            ' Forwards with a Nothing userState to the full overload.
            Me.NewExceptionWithGUIDAsync(WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, GUID, DbVersion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub NewExceptionWithGUIDAsync(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal GUID As String, ByVal DbVersion As String, ByVal userState As Object)
            ' The completion delegate is built once and cached in its field.
            If (Me.NewExceptionWithGUIDOperationCompleted Is Nothing) Then
                Me.NewExceptionWithGUIDOperationCompleted = AddressOf Me.OnNewExceptionWithGUIDOperationCompleted
            End If
            ' The eleven arguments travel in the same order as in the blocking form.
            Me.InvokeAsync("NewExceptionWithGUID", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, GUID, DbVersion}, Me.NewExceptionWithGUIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnNewExceptionWithGUIDOperationCompleted(ByVal arg As Object)
            ' The result is raised only when a NewExceptionWithGUIDCompleted handler is attached.
            If (Not (Me.NewExceptionWithGUIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed through so the typed event arguments can hand the integer back
                ' to the handler.
                RaiseEvent NewExceptionWithGUIDCompleted(Me, New NewExceptionWithGUIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dotnettoolsvitec.se/WebServiceExceptionLogger/ExceptionAndAddtionalInfoGU"& _ 
            "ID", RequestNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", ResponseNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExceptionAndAddtionalInfoGUID(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal GUID As String, ByVal DbVersion As String, ByVal AdditionalInfo As String) As Integer
            ' Adds AdditionalInfo as a twelfth parameter after DbVersion; the operation name keeps
            ' its spelling because Invoke looks the method up by this exact string.
            Dim results() As Object = Me.Invoke("ExceptionAndAddtionalInfoGUID", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, GUID, DbVersion, AdditionalInfo})
            ' The integer result comes from the first element of the results array.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginExceptionAndAddtionalInfoGUID(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal GUID As String, ByVal DbVersion As String, ByVal AdditionalInfo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins the twelve-argument request; collect it with
            ' EndExceptionAndAddtionalInfoGUID.
            Return Me.BeginInvoke("ExceptionAndAddtionalInfoGUID", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, GUID, DbVersion, AdditionalInfo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndExceptionAndAddtionalInfoGUID(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Waits for completion and throws if the request failed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ExceptionAndAddtionalInfoGUIDAsync(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal GUID As String, ByVal DbVersion As String, ByVal AdditionalInfo As String)
            ' Forwards with a Nothing userState to the full overload.
            Me.ExceptionAndAddtionalInfoGUIDAsync(WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, GUID, DbVersion, AdditionalInfo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ExceptionAndAddtionalInfoGUIDAsync(ByVal WebServiceName As String, ByVal WebServiceMethodName As String, ByVal WebServiceVersion As String, ByVal ExceptionType As String, ByVal ExceptionMessage As String, ByVal ExceptionSource As String, ByVal ExceptionTargetSite As String, ByVal StackTrace As String, ByVal CustomerId As Integer, ByVal GUID As String, ByVal DbVersion As String, ByVal AdditionalInfo As String, ByVal userState As Object)
            ' Built on first use and then reused for later async calls.
            If (Me.ExceptionAndAddtionalInfoGUIDOperationCompleted Is Nothing) Then
                Me.ExceptionAndAddtionalInfoGUIDOperationCompleted = AddressOf Me.OnExceptionAndAddtionalInfoGUIDOperationCompleted
            End If
            ' Argument order matches the blocking and Begin forms exactly.
            Me.InvokeAsync("ExceptionAndAddtionalInfoGUID", New Object() {WebServiceName, WebServiceMethodName, WebServiceVersion, ExceptionType, ExceptionMessage, ExceptionSource, ExceptionTargetSite, StackTrace, CustomerId, GUID, DbVersion, AdditionalInfo}, Me.ExceptionAndAddtionalInfoGUIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnExceptionAndAddtionalInfoGUIDOperationCompleted(ByVal arg As Object)
            ' Skips the event when nothing is subscribed.
            If (Not (Me.ExceptionAndAddtionalInfoGUIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the integer reply to handlers through the typed event arguments.
                RaiseEvent ExceptionAndAddtionalInfoGUIDCompleted(Me, New ExceptionAndAddtionalInfoGUIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dotnettoolsvitec.se/WebServiceExceptionLogger/GetAllExceptions", RequestNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", ResponseNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllExceptions() As WebServiceExceptionDS
            ' The operation takes no parameters, so an empty array (upper bound -1) is sent
            ' instead of Nothing.
            Dim results() As Object = Me.Invoke("GetAllExceptions", New Object(-1) {})
            ' The first result element is cast to WebServiceExceptionDS; a reply of another type
            ' fails this cast at run time.
            Return CType(results(0),WebServiceExceptionDS)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllExceptions(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Also sends an empty argument array; pair with EndGetAllExceptions.
            Return Me.BeginInvoke("GetAllExceptions", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllExceptions(ByVal asyncResult As System.IAsyncResult) As WebServiceExceptionDS
            ' Blocks until the matching Begin completes and rethrows any error.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as in the blocking form.
            Return CType(results(0),WebServiceExceptionDS)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllExceptionsAsync()
            ' Forwards with a Nothing userState.
            Me.GetAllExceptionsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllExceptionsAsync(ByVal userState As Object)
            ' Built on first use and then cached.
            If (Me.GetAllExceptionsOperationCompleted Is Nothing) Then
                Me.GetAllExceptionsOperationCompleted = AddressOf Me.OnGetAllExceptionsOperationCompleted
            End If
            ' The empty array matches the parameterless operation.
            Me.InvokeAsync("GetAllExceptions", New Object(-1) {}, Me.GetAllExceptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllExceptionsOperationCompleted(ByVal arg As Object)
            ' Without subscribers the returned data set is discarded.
            If (Not (Me.GetAllExceptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on so handlers can read the data set from the typed event
                ' arguments.
                RaiseEvent GetAllExceptionsCompleted(Me, New GetAllExceptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dotnettoolsvitec.se/WebServiceExceptionLogger/GetExceptions", RequestNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", ResponseNamespace:="http://dotnettoolsvitec.se/WebServiceExceptionLogger", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExceptions(ByVal startdate As Date, ByVal EndDate As Date, ByVal customerGuid As String) As WebServiceExceptionDS
            ' Sends startdate, EndDate and customerGuid in that order; any filtering by them
            ' happens in the service, not in this client.
            Dim results() As Object = Me.Invoke("GetExceptions", New Object() {startdate, EndDate, customerGuid})
            ' The first result element is cast to WebServiceExceptionDS, as in GetAllExceptions.
            Return CType(results(0),WebServiceExceptionDS)
        End Function
        
        '''<remarks/>
        Public Function BeginGetExceptions(ByVal startdate As Date, ByVal EndDate As Date, ByVal customerGuid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins the filtered query; pair with EndGetExceptions.
            Return Me.BeginInvoke("GetExceptions", New Object() {startdate, EndDate, customerGuid}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetExceptions(ByVal asyncResult As System.IAsyncResult) As WebServiceExceptionDS
            ' Blocks until completion and rethrows any failure from the request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),WebServiceExceptionDS)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetExceptionsAsync(ByVal startdate As Date, ByVal EndDate As Date, ByVal customerGuid As String)
            ' Forwards with a Nothing userState.
            Me.GetExceptionsAsync(startdate, EndDate, customerGuid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetExceptionsAsync(ByVal startdate As Date, ByVal EndDate As Date, ByVal customerGuid As String, ByVal userState As Object)
            ' Built on first use and reused for later calls.
            If (Me.GetExceptionsOperationCompleted Is Nothing) Then
                Me.GetExceptionsOperationCompleted = AddressOf Me.OnGetExceptionsOperationCompleted
            End If
            ' The three arguments are in the same order as in the blocking form.
            Me.InvokeAsync("GetExceptions", New Object() {startdate, EndDate, customerGuid}, Me.GetExceptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExceptionsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.GetExceptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on so handlers can read the data set.
                RaiseEvent GetExceptionsCompleted(Me, New GetExceptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending InvokeAsync call whose userState matches; that call's Completed
            ' event then reports Cancelled instead of a result.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as local only when its host is localhost and its port is 1024 or more;
        ''' this decides whether default credentials are turned on automatically and when they are
        ''' turned off again.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, and the shared empty-string instance, count as non-local without parsing,
            ' which covers the first Url assignment in the constructor while MyBase.Url is still
            ' unset.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw, and that exception
            ' propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host, or localhost on a port below 1024, is treated as non-local.
            Return false
        End Function
    End Class
    
End Namespace
