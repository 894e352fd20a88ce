' Defines a SOAP client for a utility web service, together with the types its replies map to.
' UtilService exposes five parameterless operations, and each can be called in three ways: a
' blocking call, a Begin/End pair around IAsyncResult, or an event-based Async call. For the Async
' call, a private callback wraps the reply in a per-operation EventArgs and raises the matching
' Completed event. Three operations return arrays of Utility, a plain record filled from XML, and
' two return string arrays. The class also tracks whether UseDefaultCredentials was set by the
' caller, so that moving Url away from a localhost service clears default credentials only when
' they were switched on automatically.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace localhost
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding and the XML namespace in which every request
    ''' and reply below is serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="UtilServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class UtilService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has its own cached completion callback, so each Async call raises only
        ''' its own Completed event.
        ''' </summary>
        Private UtilitiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Utilities2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Utilities45OperationCompleted As System.Threading.SendOrPostCallback
        
        Private DBVersionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DBVersions2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set to True by any caller assignment to UseDefaultCredentials, or by the constructor
        ''' when the URL is not local; it is False only after the constructor switched default
        ''' credentials on itself. The Url setter reads it to decide whether to undo that automatic
        ''' choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This assignment goes through the Shadows setter while MyBase.Url is still empty, so
            ' the credential check there is false and only the URL is stored.
            Me.Url = "http://localhost/utilservice/utilservice.asmx"
            ' The default URL has no explicit port, so its port is 80, below 1024;
            ' IsLocalFileSystemWebService therefore returns False, the Else branch runs, and the
            ' flag becomes True.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through Me runs the Shadows setter, which sets the flag True; the next
                ' line must come after it to put the flag back to False and mark the choice as
                ' automatic.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because this is Shadows rather than Overrides, only assignments made through a
        ''' UtilService reference get the credential check; assignments through a base-class
        ''' reference skip it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three conditions hold: the current
                ' URL is a localhost service on a high port, the credentials were switched on
                ' automatically, and the new URL is not such a service. Moving from localhost port
                ' 8080 to another host turns them off, while moving between two localhost high
                ' ports keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This is written on MyBase so the Shadows setter does not run and the flag
                    ' stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any explicit assignment, even of the current value, marks the choice as the
                ' caller's, so later Url changes no longer clear it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event UtilitiesCompleted As UtilitiesCompletedEventHandler
        
        '''<remarks/>
        Public Event Utilities2Completed As Utilities2CompletedEventHandler
        
        '''<remarks/>
        Public Event Utilities45Completed As Utilities45CompletedEventHandler
        
        '''<remarks/>
        Public Event DBVersionsCompleted As DBVersionsCompletedEventHandler
        
        '''<remarks/>
        Public Event DBVersions2Completed As DBVersions2CompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Utilities", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Utilities() As Utility()
            ' New Object(-1) {} is a zero-length argument array, since the operation takes no
            ' parameters; Invoke posts the request and returns the decoded reply parts.
            Dim results() As Object = Me.Invoke("Utilities", New Object(-1) {})
            ' The first reply part is cast to a Utility array; a Nothing part returns Nothing, and
            ' a part of another type throws InvalidCastException.
            Return CType(results(0),Utility())
        End Function
        
        '''<remarks/>
        Public Function BeginUtilities(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking; pass the returned IAsyncResult to
            ' EndUtilities to get the array or the failure.
            Return Me.BeginInvoke("Utilities", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUtilities(ByVal asyncResult As System.IAsyncResult) As Utility()
            ' EndInvoke waits if the request has not finished yet and rethrows any failure from
            ' it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Utility())
        End Function
        
        '''<remarks/>
        Public Overloads Sub UtilitiesAsync()
            ' Passes Nothing as user state, so a handler cannot tell this call apart from others
            ' by UserState.
            Me.UtilitiesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UtilitiesAsync(ByVal userState As Object)
            ' The delegate is created on the first call and then kept in the field, so later calls
            ' reuse it.
            If (Me.UtilitiesOperationCompleted Is Nothing) Then
                Me.UtilitiesOperationCompleted = AddressOf Me.OnUtilitiesOperationCompleted
            End If
            ' On completion, InvokeAsync hands the stored callback an InvokeCompletedEventArgs
            ' carrying the results, the error, the cancel flag and the userState.
            Me.InvokeAsync("Utilities", New Object(-1) {}, Me.UtilitiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUtilitiesOperationCompleted(ByVal arg As Object)
            ' UtilitiesCompletedEvent is the hidden delegate field that Visual Basic creates for
            ' the event; testing it skips the cast and the EventArgs allocation when no handler is
            ' attached.
            If (Not (Me.UtilitiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results are passed along unread; a failure or cancellation surfaces only
                ' when a handler reads Result.
                RaiseEvent UtilitiesCompleted(Me, New UtilitiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Utilities2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Utilities2() As Utility()
            ' The reply is handled just as in Utilities, so any change to this cast must be
            ' mirrored in EndUtilities2 and in Utilities2CompletedEventArgs.Result.
            Dim results() As Object = Me.Invoke("Utilities2", New Object(-1) {})
            Return CType(results(0),Utility())
        End Function
        
        '''<remarks/>
        Public Function BeginUtilities2(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pair with EndUtilities2 and not with another operation's End method, whose cast
            ' would not match this reply.
            Return Me.BeginInvoke("Utilities2", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUtilities2(ByVal asyncResult As System.IAsyncResult) As Utility()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Utility())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Utilities2Async()
            Me.Utilities2Async(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Utilities2Async(ByVal userState As Object)
            If (Me.Utilities2OperationCompleted Is Nothing) Then
                ' This operation has its own delegate, separate from Utilities, so completing this
                ' call does not raise UtilitiesCompleted.
                Me.Utilities2OperationCompleted = AddressOf Me.OnUtilities2OperationCompleted
            End If
            Me.InvokeAsync("Utilities2", New Object(-1) {}, Me.Utilities2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUtilities2OperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completion is dropped and the reply is never read.
            If (Not (Me.Utilities2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Utilities2Completed(Me, New Utilities2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Utilities45", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Utilities45() As Utility()
            ' This is the third operation returning Utility records; its first reply part is cast
            ' in the same way.
            Dim results() As Object = Me.Invoke("Utilities45", New Object(-1) {})
            Return CType(results(0),Utility())
        End Function
        
        '''<remarks/>
        Public Function BeginUtilities45(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Utilities45", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUtilities45(ByVal asyncResult As System.IAsyncResult) As Utility()
            ' EndInvoke rethrows a failed request here rather than returning Nothing.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Utility())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Utilities45Async()
            Me.Utilities45Async(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Utilities45Async(ByVal userState As Object)
            If (Me.Utilities45OperationCompleted Is Nothing) Then
                ' Cached like the other callbacks, so Utilities45Async calls share one delegate.
                Me.Utilities45OperationCompleted = AddressOf Me.OnUtilities45OperationCompleted
            End If
            Me.InvokeAsync("Utilities45", New Object(-1) {}, Me.Utilities45OperationCompleted, userState)
        End Sub
        
        Private Sub OnUtilities45OperationCompleted(ByVal arg As Object)
            If (Not (Me.Utilities45CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error and cancel flag are copied into the EventArgs, where reading Result
                ' raises them.
                RaiseEvent Utilities45Completed(Me, New Utilities45CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBVersions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DBVersions() As String()
            ' Unlike the three Utility operations, the first reply part here is a string array;
            ' EndDBVersions and DBVersionsCompletedEventArgs use the same cast.
            Dim results() As Object = Me.Invoke("DBVersions", New Object(-1) {})
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginDBVersions(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DBVersions", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDBVersions(ByVal asyncResult As System.IAsyncResult) As String()
            ' A cast mismatch here throws InvalidCastException after the request has already
            ' succeeded.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub DBVersionsAsync()
            Me.DBVersionsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DBVersionsAsync(ByVal userState As Object)
            If (Me.DBVersionsOperationCompleted Is Nothing) Then
                ' The delegate is created on the first DBVersionsAsync call and reused afterwards.
                Me.DBVersionsOperationCompleted = AddressOf Me.OnDBVersionsOperationCompleted
            End If
            Me.InvokeAsync("DBVersions", New Object(-1) {}, Me.DBVersionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDBVersionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DBVersionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is handed over as received; DBVersionsCompletedEventArgs reads
                ' element 0 only when Result is requested.
                RaiseEvent DBVersionsCompleted(Me, New DBVersionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DBVersions2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DBVersions2() As String()
            ' This second string-array operation follows the same steps as DBVersions.
            Dim results() As Object = Me.Invoke("DBVersions2", New Object(-1) {})
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BeginDBVersions2(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DBVersions2", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDBVersions2(ByVal asyncResult As System.IAsyncResult) As String()
            ' Blocks until the request started by BeginDBVersions2 ends.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub DBVersions2Async()
            Me.DBVersions2Async(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DBVersions2Async(ByVal userState As Object)
            If (Me.DBVersions2OperationCompleted Is Nothing) Then
                ' Cached separately so that only DBVersions2Completed fires for this call.
                Me.DBVersions2OperationCompleted = AddressOf Me.OnDBVersions2OperationCompleted
            End If
            Me.InvokeAsync("DBVersions2", New Object(-1) {}, Me.DBVersions2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDBVersions2OperationCompleted(ByVal arg As Object)
            If (Not (Me.DBVersions2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion follows the same path as the other four operations, ending in a typed
                ' EventArgs.
                RaiseEvent DBVersions2Completed(Me, New DBVersions2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels a pending event-based call started with this userState; its Completed event
            ' then reports Cancelled, and reading Result throws InvalidOperationException.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a URL as a local service only when its host is localhost, in any letter case, and
        ''' its port is 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing or empty URL returns False before any parsing; this is the case the
            ' constructor's first Url assignment meets.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' URL text that is relative or malformed makes this constructor throw
            ' UriFormatException, which reaches the caller of the Url setter or of the
            ' constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Utility
        
        ''' <summary>
        ''' These are backing fields; the XML serializer fills the public properties below from
        ''' elements named after them.
        ''' </summary>
        Private nameField As String
        
        Private fileNameField As String
        
        ''' <summary>
        ''' If the reply has no such element, this stays False.
        ''' </summary>
        Private consoleOnlyField As Boolean
        
        Private descriptionField As String
        
        Private uRLField As String
        
        Private versionField As String
        
        ''' <summary>
        ''' Date is a value type, so a reply without this element leaves it at Date.MinValue rather
        ''' than Nothing.
        ''' </summary>
        Private lastWriteTimeField As Date
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set
                Me.fileNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ConsoleOnly() As Boolean
            Get
                Return Me.consoleOnlyField
            End Get
            Set
                Me.consoleOnlyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastWriteTime() As Date
            Get
                Return Me.lastWriteTimeField
            End Get
            Set
                Me.lastWriteTimeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UtilitiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw reply parts taken from InvokeCompletedEventArgs; only element 0 is ever
        ''' read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the completion callbacks, creates these
        ''' objects; the base class keeps the error, the cancel flag and the userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Utility()
            Get
                ' Throws a TargetInvocationException wrapping the error if the call failed, or
                ' InvalidOperationException if it was cancelled; check Error and Cancelled first
                ' to avoid this.
                Me.RaiseExceptionIfNecessary
                ' Same cast as in Utilities, applied only after the check above has passed.
                Return CType(Me.results(0),Utility())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Utilities2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply parts for a Utilities2 call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Utility()
            Get
                ' Raises the stored failure before any cast is attempted.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Utility())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Utilities45CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply parts for a Utilities45 call, read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Utility()
            Get
                ' A cancelled Utilities45 call throws here instead of returning Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Utility())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DBVersionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply parts for a DBVersions call; element 0 is a string array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                ' Raises the stored failure or cancellation first, as in the Utility versions.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DBVersions2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply parts for a DBVersions2 call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Same string-array cast as in DBVersions2 and EndDBVersions2, so a change to the
                ' reply type must touch all three.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UtilitiesCompletedEventHandler(ByVal sender As Object, ByVal e As UtilitiesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub Utilities2CompletedEventHandler(ByVal sender As Object, ByVal e As Utilities2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub Utilities45CompletedEventHandler(ByVal sender As Object, ByVal e As Utilities45CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub DBVersionsCompletedEventHandler(ByVal sender As Object, ByVal e As DBVersionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub DBVersions2CompletedEventHandler(ByVal sender As Object, ByVal e As DBVersions2CompletedEventArgs)
    
End Namespace
