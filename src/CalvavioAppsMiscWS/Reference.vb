' Carries the outcome of asynchronous web service calls back to their completion handlers. Each
' event-args class wraps an Object array of return values together with the error, cancellation
' flag and caller state held by its AsyncCompletedEventArgs base. Instances are built through a
' Friend constructor, so only code in this assembly can create them, and each is passed to the
' matching delegate declared below. A handler reads Result, which first rethrows any recorded
' failure or cancellation and only then casts element 0 to the call's return type: Boolean,
' String, DataSet or one of the DataSet subclasses declared at the end. Option Strict Off allows
' late binding and implicit narrowing conversions throughout.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CalvavioAppsMiscWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TestSendMailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw return values of one finished call. Only element 0 is ever read, so any
        ''' further elements are ignored. The array reference is kept as passed, not copied, so
        ''' later changes to that array by its creator show up through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly; a handler receives instances
        ''' but cannot make them. When exception is set, the results array is never indexed, because
        ''' Result rethrows before reaching the cast.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base stores these values as Error, Cancelled and UserState. A Visual Basic
            ' constructor must call MyBase.New before any other statement, which is why the field
            ' is set afterwards.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is the only typed view of the returned value. Error, Cancelled and UserState come
        ''' from the base and can be read without throwing.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If Error is set, this throws TargetInvocationException wrapping it; otherwise,
                ' if the call was cancelled, it throws InvalidOperationException. A handler that
                ' skips checking Error therefore still cannot read a value from a failed call.
                ' Example: cancelled True with results {True} throws here instead of returning
                ' True.
                Me.RaiseExceptionIfNecessary
                ' CType on a Nothing element yields False rather than throwing, so results
                ' {Nothing} cannot be told apart from a returned False. Convertible values such as
                ' the string "True" are converted, and unconvertible ones throw
                ' InvalidCastException. A Nothing array throws NullReferenceException, and an
                ' empty array throws IndexOutOfRangeException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendMail_x56CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState is passed through untouched. A handler that starts several calls of this kind
        ''' can tell the completions apart by the token it supplied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read runs the failure check and the cast again. Nothing is cached, so reading
        ''' Result twice on a failed call throws twice.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Numeric elements convert too: 0 gives False, and any other number, such as 1,
                ' gives True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendMailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The constructor does not validate results. A wrong-length or wrong-typed array is
        ''' detected only when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' This check comes before the cast, so a handler that wants to avoid exceptions
                ' must test Error and Cancelled itself before touching Result.
                Me.RaiseExceptionIfNecessary
                ' Example: results {False} with no error returns False, while results {True} with
                ' cancelled True never reaches this line.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendMailEx_x56CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Private and never reassigned after construction, so Result always reflects the array
        ''' given to the constructor.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing Nothing for exception and False for cancelled marks a successful call. Only
            ' then does Result return a value.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing in element 0 reads as False here, the same as in the other Boolean
                ' results.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendMailExCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Object elements let one array type carry results of any type; the cast in Result
        ''' restores the Boolean.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Error takes precedence over cancellation. If both are set,
                ' TargetInvocationException is thrown, not InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Under Option Strict Off the conversion is done at run time by the Visual Basic
                ' conversion helpers, so a string element such as "false" also converts.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetStreetsBeginningWithCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold a DataSet. Because the array is typed Object, that
        ''' expectation is enforced only by the cast in Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unlike the Boolean results, this one comes back as Nothing when element 0 is Nothing, so
        ''' callers need a null check even after a successful call.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' This is a reference conversion. It returns the same DataSet object the array
                ' holds, so changes made through Result are visible to any other holder of that
                ' array. A non-DataSet element throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPostAdressForZipCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Each completion gets its own instance, and its fields are never changed after this
        ''' constructor returns.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String result has no fallback like Boolean's False. A Nothing element returns Nothing
        ''' and an empty string stays empty, so both cases need handling.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Non-string values are converted by Visual Basic rules, so a numeric element such
                ' as 12345 comes back as "12345".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetMunicipalityForZipCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The field and the constructor parameter share a name, so Me is needed to assign the
            ' field rather than the parameter to itself.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Read-only; the value can be set only through the constructor.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results {"x"} with no error returns "x", while results {Nothing}
                ' returns Nothing, not an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMSBatchCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' A handler can reach only one value from this array, element 0. Any further values the
        ''' array carried stay unreachable.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reads of this property need a Try block, or a prior check of Error and Cancelled,
        ''' because a failed call throws instead of returning False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element and a returned False look the same here, so a handler cannot
                ' use Result alone to tell them apart.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMSIxderiaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Because the constructor is Friend rather than Public, code in another assembly cannot
        ''' build an instance directly to simulate a completion.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Cancelled is kept separate from exception, so a cancelled call can be reported with
            ' no Error at all. RaiseExceptionIfNecessary still throws for it.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only after the base check passes, meaning Error is Nothing and Cancelled
                ' is False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stored once and shared with whoever built the array; this class does not copy it.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' No setter and no cached value; every read goes back to the array.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results {True, "extra"} returns True, and the second element is
                ' ignored.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationByIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a WeatherLocationDS, a DataSet subclass declared at the end
        ''' of this namespace.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed as the DataSet subclass, so a handler gets that type without a cast of its own.
        ''' </summary>
        Public ReadOnly Property Result() As WeatherLocationDS
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast succeeds only when element 0 is a WeatherLocationDS or derives from it.
                ' A plain DataSet in that slot throws InvalidCastException even if its tables
                ' match, while Nothing passes through as Nothing.
                Return CType(Me.results(0),WeatherLocationDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationsActiveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The exception argument is stored as recorded. It is wrapped in TargetInvocationException
        ''' only when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As WeatherLocationDS
            Get
                Me.RaiseExceptionIfNecessary
                ' Several classes here share this result type, so code that consumes
                ' WeatherLocationDS can be written once and fed from any of their completions.
                Return CType(Me.results(0),WeatherLocationDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SMHI_IsCustomerUpdatedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState may be Nothing. It is stored as given and has no effect on Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' True here is simply element 0 converted; the class adds no meaning beyond the cast.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' If element 0 holds a DataSet or another object with no Boolean conversion, this
                ' line throws InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SMHI_SetCustomerUpdatedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Set exactly once, in the constructor below.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' None of the arguments are checked for Nothing. A Nothing results array fails only later,
        ''' and only if Result is read after a successful call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Any exception thrown here comes out of the property getter, so the handler sees
                ' it at its read of Result, not at the point the call finished.
                Me.RaiseExceptionIfNecessary
                ' Conversion follows the other Boolean results: Nothing gives False, and a number
                ' gives True unless it is zero.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SMHI_WeatherLocationNewByOldLocationIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The base keeps userState as UserState, which a handler can still read when Result
        ''' throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Can return Nothing after a successful call if element 0 was Nothing, so test the value
        ''' before reading its tables.
        ''' </summary>
        Public ReadOnly Property Result() As WeatherLocationDS
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: with Error Nothing, Cancelled False and results {ds}, where ds is a
                ' WeatherLocationDS, the same ds object is returned.
                Return CType(Me.results(0),WeatherLocationDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationsBySubscriptionIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds a WeatherLocationDS or Nothing when the call succeeded; anything else
        ''' makes Result throw.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Constructor-time state only; no member of this class changes it afterwards.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A handler that reads this while ignoring Error gets a TargetInvocationException whose
        ''' InnerException is the recorded error.
        ''' </summary>
        Public ReadOnly Property Result() As WeatherLocationDS
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),WeatherLocationDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationsAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Accepts any Object array; the element type is checked only by the cast in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As WeatherLocationDS
            Get
                ' This throws before the cast, so a handler that catches only InvalidCastException
                ' will not catch failures of the call itself.
                Me.RaiseExceptionIfNecessary
                ' The object is handed out by reference, so filling or clearing its tables changes
                ' what later reads of Result return.
                Return CType(Me.results(0),WeatherLocationDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationsByRegionAndCountryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The cancelled flag lets a completion report that the operation stopped without any error
        ''' object.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same type as the other WeatherLocationDS results, so the checks a handler applies there
        ''' apply here too.
        ''' </summary>
        Public ReadOnly Property Result() As WeatherLocationDS
            Get
                Me.RaiseExceptionIfNecessary
                ' An element of the base DataSet type, rather than the subclass, fails this cast.
                Return CType(Me.results(0),WeatherLocationDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationRegionsByCountryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Not exposed directly; a handler reaches element 0 only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As WeatherLocationDS
            Get
                ' If Cancelled is True, this throws InvalidOperationException even when element 0
                ' holds a valid DataSet.
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 yields Nothing with no exception.
                Return CType(Me.results(0),WeatherLocationDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationCountriesAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Holds no reference back to the object that raised the event; the handler gets that
        ''' through the delegate's sender argument.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result throws for failed or cancelled calls, so UserState, Error and Cancelled are the
        ''' only values readable in every case without an exception.
        ''' </summary>
        Public ReadOnly Property Result() As WeatherLocationDS
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results {Nothing} with no error returns Nothing, while results {New
                ' DataSet()} throws InvalidCastException.
                Return CType(Me.results(0),WeatherLocationDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationAndMunicipalityBySubscriptionIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 here is a WeatherLocationMunicipalityDS, not the WeatherLocationDS used by the
        ''' neighbouring location results.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed to the municipality DataSet subclass declared at the end of the namespace.
        ''' </summary>
        Public ReadOnly Property Result() As WeatherLocationMunicipalityDS
            Get
                Me.RaiseExceptionIfNecessary
                ' A WeatherLocationDS in element 0 fails this cast, because the two subclasses
                ' both derive from DataSet and not from each other.
                Return CType(Me.results(0),WeatherLocationMunicipalityDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherDataByLocationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept as-is. If its creator reused one array for several completions, every
        ''' instance would see the last value written into it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns a WeatherDataDS, which is distinct from the location DataSet types.
        ''' </summary>
        Public ReadOnly Property Result() As WeatherDataDS
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through, and an element of any other DataSet subclass throws
                ' InvalidCastException.
                Return CType(Me.results(0),WeatherDataDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherDataBySubscriptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same four values as every other constructor here; only the Result type
        ''' differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As WeatherDataDS
            Get
                ' The by-location result shares WeatherDataDS, so one handler body can process
                ' either once Result has been read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),WeatherDataDS)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GeoCodeToLonLatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Whatever the creator places in element 0 is what Result will try to convert to String.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returned as a single String. This class does not split or parse it, so any structure
        ''' inside the text is left to the handler.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results {"abc"} returns "abc" exactly, and results {Nothing} returns
                ' Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub TestSendMailCompletedEventHandler(ByVal sender As Object, ByVal e As TestSendMailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SendMail_x56CompletedEventHandler(ByVal sender As Object, ByVal e As SendMail_x56CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SendMailCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SendMailEx_x56CompletedEventHandler(ByVal sender As Object, ByVal e As SendMailEx_x56CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SendMailExCompletedEventHandler(ByVal sender As Object, ByVal e As SendMailExCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetStreetsBeginningWithCompletedEventHandler(ByVal sender As Object, ByVal e As GetStreetsBeginningWithCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetPostAdressForZipCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPostAdressForZipCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GetMunicipalityForZipCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetMunicipalityForZipCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SendSMSBatchCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSBatchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SendSMSIxderiaCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSIxderiaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SendSMSCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherLocationByIdCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherLocationByIdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherLocationsActiveCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherLocationsActiveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SMHI_IsCustomerUpdatedCompletedEventHandler(ByVal sender As Object, ByVal e As SMHI_IsCustomerUpdatedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SMHI_SetCustomerUpdatedCompletedEventHandler(ByVal sender As Object, ByVal e As SMHI_SetCustomerUpdatedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub SMHI_WeatherLocationNewByOldLocationIdCompletedEventHandler(ByVal sender As Object, ByVal e As SMHI_WeatherLocationNewByOldLocationIdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherLocationsBySubscriptionIdCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherLocationsBySubscriptionIdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherLocationsAllCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherLocationsAllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherLocationsByRegionAndCountryCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherLocationsByRegionAndCountryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherLocationRegionsByCountryCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherLocationRegionsByCountryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherLocationCountriesAllCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherLocationCountriesAllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherLocationAndMunicipalityBySubscriptionIdCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherLocationAndMunicipalityBySubscriptionIdCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherDataByLocationCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherDataByLocationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub WeatherDataBySubscriptionCompletedEventHandler(ByVal sender As Object, ByVal e As WeatherDataBySubscriptionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub GeoCodeToLonLatCompletedEventHandler(ByVal sender As Object, ByVal e As GeoCodeToLonLatCompletedEventArgs)
    
    '''<remarks/>
    <System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class MailAttachmentDS
        Inherits System.Data.DataSet
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationDS
        Inherits System.Data.DataSet
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherLocationMunicipalityDS
        Inherits System.Data.DataSet
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class WeatherDataDS
        Inherits System.Data.DataSet
    End Class
    
End Namespace
