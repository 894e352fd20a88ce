Namespace WebServiceExceptionLogger
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class NewExceptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The values the web method returned; only the first element is read, by Result. The
        ''' constructor stores the caller's array reference as it is.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create these arguments. The base class keeps
        ''' the error, the cancelled flag and the user state that RaiseExceptionIfNecessary checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Only read this after the call has completed. Reading it after a failed or cancelled call
        ''' throws instead of giving a value.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' AsyncCompletedEventArgs throws InvalidOperationException if the call was
                ' cancelled, or a TargetInvocationException wrapping Error if the call failed, so
                ' a failure never comes back as 0.
                Me.RaiseExceptionIfNecessary
                ' CType turns a Nothing element into 0. A Nothing or empty results array throws
                ' here.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class NewExceptionWithGUIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's return values in the same layout as the other completed-event
        ''' arguments, with the integer at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Gives the integer the web method returned. It is checked for error and cancellation the
        ''' same way as the other Result properties.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ExceptionAndAddtionalInfoGUIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The call's return values. Result reads element 0 only.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Gives the integer the web method returned, once the base class has found no error and no
        ''' cancellation.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' As in the other integer results, a Nothing element becomes 0 through CType, not
                ' an exception.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetAllExceptionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be the returned WebServiceExceptionDS.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Gives the returned data set, or rethrows the stored failure through
        ''' RaiseExceptionIfNecessary.
        ''' </summary>
        Public ReadOnly Property Result() As WebServiceExceptionDS
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element gives Nothing. An element of any type other than
                ' WebServiceExceptionDS throws InvalidCastException.
                Return CType(Me.results(0),WebServiceExceptionDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetExceptionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be the returned WebServiceExceptionDS, as in GetAllExceptions.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same pattern as GetAllExceptions: the stored failure is checked first, then element 0 is
        ''' cast to the data set type.
        ''' </summary>
        Public ReadOnly Property Result() As WebServiceExceptionDS
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),WebServiceExceptionDS)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub NewExceptionCompletedEventHandler(ByVal sender As Object, ByVal e As NewExceptionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub NewException2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub NewExceptionWithGUIDCompletedEventHandler(ByVal sender As Object, ByVal e As NewExceptionWithGUIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub ExceptionAndAddtionalInfoGUIDCompletedEventHandler(ByVal sender As Object, ByVal e As ExceptionAndAddtionalInfoGUIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetAllExceptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllExceptionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetExceptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetExceptionsCompletedEventArgs)
    
    '''<remarks/>
    <System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WebServiceExceptionDS
        Inherits System.Data.DataSet
    End Class
End Namespace
