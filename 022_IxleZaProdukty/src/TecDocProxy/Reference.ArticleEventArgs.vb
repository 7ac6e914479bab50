' Carries the outcome of asynchronous web-service operations back to the code waiting for them.
' Each class wraps one finished call: the error, the cancel flag and the caller's state token go
' to the AsyncCompletedEventArgs base, and the raw reply goes into a private Object array. The
' typed Result property is the only way to reach that reply. It first calls
' RaiseExceptionIfNecessary, so a failed or cancelled call throws instead of returning data, and
' only then casts element 0 to the operation's response type. Classes whose names differ only by a
' Single or StringList suffix expose the same response type, so a single handler body can serve
' them all.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    ''' <summary>
    ''' Wraps the completion of getCriteriaFilterArticlesByValues; Error, Cancelled and UserState
    ''' come from the base class, and the reply can only be read through Result. The attributes make
    ''' the debugger step over these members and have designers open the class as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply values exactly as the constructor received them; only index 0 is ever read, so
        ''' any later elements are kept but ignored. The array reference itself is stored, so later
        ''' writes to that same array by its creator show up through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build one. When exception is Nothing and
        ''' cancelled is False, the reply must sit at index 0 of results. When the call failed,
        ''' results may be Nothing, because Result throws before it indexes the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base runs first and keeps exception as Error, cancelled as Cancelled and
            ' userState as UserState; none of them can change afterwards.
            MyBase.New(exception, cancelled, userState)
            ' No validation happens here: a Nothing or empty array is accepted and only fails
            ' later, when Result reads index 0.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Evaluated anew on every read, with nothing cached; each read repeats the error check and
        ''' the cast, so a faulted instance throws every time it is read.
        ''' </summary>
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesResponse
            Get
                ' If Error is set, this throws a TargetInvocationException whose InnerException is
                ' that error. Otherwise, if Cancelled is True, it throws an
                ' InvalidOperationException. Error wins when both are set, and handlers should
                ' unwrap InnerException to see the real fault. Example: exception = e → reading
                ' Result throws TargetInvocationException(InnerException = e), and results is
                ' never indexed.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {r} returns r itself, since the reference is converted
                ' without copying. {Nothing} returns Nothing. An empty array throws
                ' IndexOutOfRangeException. A Nothing array throws NullReferenceException. An
                ' element of another type throws InvalidCastException.
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getCriteriaFilterArticlesByValuesInterval; its Result type is shared
    ''' with the IntervalSingle and IntervalStringList wrappers below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesIntervalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only slot 0 matters here, as in every class of this file; a reply placed at any other
        ''' index is never returned.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The cancelled flag passed here decides whether Result throws InvalidOperationException
        ''' even when results holds a valid reply.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesIntervalResponse
            Get
                ' The check must come before the index: with cancelled True and results Nothing,
                ' swapping the two lines would raise NullReferenceException and hide the
                ' cancellation.
                Me.RaiseExceptionIfNecessary
                ' Returns CriteriaFilterArticlesByValuesIntervalResponse, the same type as the
                ' IntervalSingle and IntervalStringList variants, so their handlers can share
                ' code.
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesIntervalResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getCriteriaFilterArticlesByValuesIntervalSingle; it differs from the Interval
    ''' wrapper only in its class name, because Result has the same response type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesIntervalSingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stored unchanged and never resized or cleared by this class.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesIntervalResponse
            Get
                ' Reading Error or Cancelled directly never throws; a handler that tests them
                ' first can avoid the exception raised here.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element at index 0 comes back as Nothing, so callers still need a null
                ' check even after a clean completion.
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesIntervalResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getCriteriaFilterArticlesByValuesIntervalStringList, the third class returning
    ''' CriteriaFilterArticlesByValuesIntervalResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesIntervalStringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState is returned unchanged as UserState; it lets a handler tell apart several calls
        ''' of this operation that are in flight at once.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesIntervalResponse
            Get
                ' Throws on every read of a faulted instance, so caching the result of Result in a
                ' handler does not avoid repeated exceptions; only a successful read can be
                ' cached.
                Me.RaiseExceptionIfNecessary
                ' The cast converts the stored reference without creating a new object, so
                ' repeated reads return the same instance.
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesIntervalResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getCriteriaFilterArticlesByValuesNumeric; Result yields
    ''' CriteriaFilterArticlesByValuesNumericResponse, shared with the NumericSingle and
    ''' NumericStringList wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesNumericCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Typed as Object so this class needs no knowledge of how the reply was produced; the type
        ''' is only fixed at the cast in Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesNumericResponse
            Get
                ' Guards the cast below: on a faulted call, index 0 may be missing or hold
                ' something other than the response.
                Me.RaiseExceptionIfNecessary
                ' An element of any type other than CriteriaFilterArticlesByValuesNumericResponse,
                ' or a subtype of it, fails here with InvalidCastException.
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesNumericResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getCriteriaFilterArticlesByValuesNumericSingle; its Result type matches the
    ''' Numeric wrapper above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesNumericSingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Arguments are taken in the same order as in every class here: results, exception,
        ''' cancelled, userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesNumericResponse
            Get
                ' Example: exception = Nothing and cancelled = False → no throw, and control falls
                ' through to the cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesNumericResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getCriteriaFilterArticlesByValuesNumericStringList, the last of the three
    ''' classes sharing CriteriaFilterArticlesByValuesNumericResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesNumericStringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' ReadOnly with no setter: a handler cannot replace the reply through this property,
        ''' although the array's creator still can.
        ''' </summary>
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesNumericResponse
            Get
                ' Error takes precedence over Cancelled, so an instance with both set throws
                ' TargetInvocationException, not InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesNumericResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getCriteriaFilterArticlesByValuesSingle; Result yields
    ''' CriteriaFilterArticlesByValuesResponse, the same type as the first class in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesSingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Taking a reference means the creator can build the array once and hand it over
            ' without an extra copy.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results = {r, x} returns r; x is never looked at.
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getCriteriaFilterArticlesByValuesStringList, the third class exposing
    ''' CriteriaFilterArticlesByValuesResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCriteriaFilterArticlesByValuesStringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CriteriaFilterArticlesByValuesResponse
            Get
                ' If the call was cancelled, InvalidOperationException is thrown here even when a
                ' reply is present at index 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CriteriaFilterArticlesByValuesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getCsgDocumentDataByArticleId2, whose Result is a
    ''' CsgDocumentDataByArticleId2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCsgDocumentDataByArticleId2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' A Nothing results array is only safe when exception or cancelled makes Result throw
            ' first.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CsgDocumentDataByArticleId2Response
            Get
                Me.RaiseExceptionIfNecessary
                ' The only line that touches the stored array; everything before it depends on
                ' base-class state alone.
                Return CType(Me.results(0),CsgDocumentDataByArticleId2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getCsgDocumentsByArticleId, whose Result is a CsgDocumentsByArticleIdResponse;
    ''' this type differs from the document-data wrapper above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getCsgDocumentsByArticleIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply; its contents are read on each access to Result rather than once in the
        ''' constructor.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CsgDocumentsByArticleIdResponse
            Get
                ' Placing the check inside the getter means the exception surfaces where the reply
                ' is read, not where the event data is created.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CsgDocumentsByArticleIdResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getDirectArticlesByIds2; Result yields ArticlesByIds2Response, shared
    ''' with the Single and StringList variants.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getDirectArticlesByIds2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Because the constructor is Friend, code outside this assembly that wants to test a
        ''' handler cannot create instances directly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ArticlesByIds2Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results holding one ArticlesByIds2Response returns it; a Nothing entry
                ' returns Nothing without error.
                Return CType(Me.results(0),ArticlesByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getDirectArticlesByIds2Single; apart from its name, it behaves exactly like the
    ''' getDirectArticlesByIds2 wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getDirectArticlesByIds2SingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ArticlesByIds2Response
            Get
                ' A handler reading UserState before Result gets the token even when this line is
                ' about to throw.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ArticlesByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getDirectArticlesByIds2StringList, the third class returning
    ''' ArticlesByIds2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getDirectArticlesByIds2StringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ArticlesByIds2Response
            Get
                ' Example: cancelled = True and exception = Nothing → InvalidOperationException,
                ' with no inner exception to unwrap.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ArticlesByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getEngineIdsByTecDocEngineNo, whose Result is an
    ''' EngineIdsByTecDocEngineNoResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getEngineIdsByTecDocEngineNoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The field is assigned once here and never reassigned by any member of the class.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EngineIdsByTecDocEngineNoResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' An empty reply array raises IndexOutOfRangeException here rather than returning
                ' Nothing.
                Return CType(Me.results(0),EngineIdsByTecDocEngineNoResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getFuelTypes, whose Result is a FuelTypesResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getFuelTypesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As FuelTypesResponse
            Get
                ' Throwing here forces any handler that reads Result to face the failure, so it
                ' cannot quietly use a default reply.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FuelTypesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getGenericArticlesByManufacturer4; Result yields
    ''' GenericArticlesByManufacturer4Response, shared with its Single and StringList variants.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGenericArticlesByManufacturer4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GenericArticlesByManufacturer4Response
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast runs only after the base check has passed, so an InvalidCastException
                ' here means the success path stored the wrong type at index 0.
                Return CType(Me.results(0),GenericArticlesByManufacturer4Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getGenericArticlesByManufacturer4Single, with the same response type as the
    ''' version-4 wrapper above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGenericArticlesByManufacturer4SingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GenericArticlesByManufacturer4Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored object itself, so changes a handler makes to it are seen by
                ' anything else holding this instance.
                Return CType(Me.results(0),GenericArticlesByManufacturer4Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getGenericArticlesByManufacturer4StringList, the third class exposing
    ''' GenericArticlesByManufacturer4Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGenericArticlesByManufacturer4StringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GenericArticlesByManufacturer4Response
            Get
                ' Example: exception = e and cancelled = True → TargetInvocationException wrapping
                ' e, because Error is checked before Cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GenericArticlesByManufacturer4Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getGenericArticlesByManufacturer5, with the separate type
    ''' GenericArticlesByManufacturer5Response; handlers for version 4 or 6 cannot share its Result
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGenericArticlesByManufacturer5CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GenericArticlesByManufacturer5Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Only index 0 is read, so a reply array of length one is enough for a successful
                ' read.
                Return CType(Me.results(0),GenericArticlesByManufacturer5Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getGenericArticlesByManufacturer5Single, with the same response type as the
    ''' version-5 wrapper; no StringList variant of version 5 exists in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGenericArticlesByManufacturer5SingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GenericArticlesByManufacturer5Response
            Get
                ' Reading Result is where a handler first learns of a fault unless it tests Error
                ' or Cancelled itself.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GenericArticlesByManufacturer5Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getGenericArticlesByManufacturer6; Result yields
    ''' GenericArticlesByManufacturer6Response, shared with its Single and StringList variants.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGenericArticlesByManufacturer6CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GenericArticlesByManufacturer6Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results = {r6} with r6 a GenericArticlesByManufacturer6Response returns
                ' r6; a version-5 response at that index would throw InvalidCastException.
                Return CType(Me.results(0),GenericArticlesByManufacturer6Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getGenericArticlesByManufacturer6Single, identical in behaviour to the version-6
    ''' wrapper apart from its name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGenericArticlesByManufacturer6SingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GenericArticlesByManufacturer6Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GenericArticlesByManufacturer6Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getGenericArticlesByManufacturer6StringList, the third class returning
    ''' GenericArticlesByManufacturer6Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getGenericArticlesByManufacturer6StringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GenericArticlesByManufacturer6Response
            Get
                ' Without this call, a failed operation would return whatever happened to sit at
                ' index 0, or crash on a missing array, instead of reporting its real error.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GenericArticlesByManufacturer6Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getKeyValuesForTraderMode, whose Result is a
    ''' KeyValuesForTraderModeResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getKeyValuesForTraderModeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As KeyValuesForTraderModeResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing reply at index 0 is passed through as Nothing rather than being
                ' treated as an error.
                Return CType(Me.results(0),KeyValuesForTraderModeResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getLanguages, whose Result is a LanguagesResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getLanguagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As LanguagesResponse
            Get
                ' Example: a call cancelled before any reply arrived → results can be Nothing, and
                ' this throws InvalidOperationException before the index is reached.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),LanguagesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getLinkedChildNodesAllLinkingTarget; note that Result is typed
    ''' ChildNodesAllLinkingTarget2Response, with a 2 that the class name lacks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getLinkedChildNodesAllLinkingTargetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ChildNodesAllLinkingTarget2Response
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast target, not the class name, fixes what a handler receives: a
                ' ChildNodesAllLinkingTarget2Response.
                Return CType(Me.results(0),ChildNodesAllLinkingTarget2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getLinkedChildNodesAllLinkingTargetShortCut, whose Result is a
    ''' ChildNodesAllLinkingTargetShortCut2Response, a different type from the wrapper above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getLinkedChildNodesAllLinkingTargetShortCutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ChildNodesAllLinkingTargetShortCut2Response
            Get
                ' Both fault kinds end here: a stored error throws TargetInvocationException, and
                ' a plain cancellation throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ChildNodesAllLinkingTargetShortCut2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getLinkedShortCuts, whose Result is a ShortCuts2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getLinkedShortCutsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ShortCuts2Response
            Get
                Me.RaiseExceptionIfNecessary
                ' An element whose type does not match ShortCuts2Response throws
                ' InvalidCastException on each read, not just the first.
                Return CType(Me.results(0),ShortCuts2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getManufacturerInfosById; its Result type,
    ''' ManufacturerInfosByIdResponse, is distinct from the one in the ...ById2 wrapper below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getManufacturerInfosByIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ManufacturerInfosByIdResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results = {m} returns m; a ManufacturerInfosById2Response stored here
                ' instead would throw InvalidCastException.
                Return CType(Me.results(0),ManufacturerInfosByIdResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getManufacturerInfosById2, whose Result is a
    ''' ManufacturerInfosById2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getManufacturerInfosById2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ManufacturerInfosById2Response
            Get
                ' The base's stored exception is rethrown wrapped, not as itself, so catch clauses
                ' written for the original type must inspect InnerException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ManufacturerInfosById2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getMarkById, whose Result is a MarkByIdResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMarkByIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MarkByIdResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing after the cast inspects the response, so an empty but valid response
                ' object is returned as it is.
                Return CType(Me.results(0),MarkByIdResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getMotorByIds; Result yields MotorByIdsResponse, the same type as the
    ''' getMotorByIdsStringList wrapper further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorByIdsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorByIdsResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results = {Nothing, r} returns Nothing, because only slot 0 is read.
                Return CType(Me.results(0),MotorByIdsResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getMotorByIds2; Result yields MotorByIds2Response, shared with its
    ''' Single and StringList variants but not with the getMotorByIds wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorByIds2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorByIds2Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result twice performs the check and the cast twice; the same reference
                ' comes back each time.
                Return CType(Me.results(0),MotorByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getMotorByIds2Single, identical in behaviour to the getMotorByIds2 wrapper apart
    ''' from its name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorByIds2SingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorByIds2Response
            Get
                ' If the constructor was given a non-Nothing exception, every read of Result
                ' throws, whatever results holds.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MotorByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getMotorByIds2StringList, the third class returning MotorByIds2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorByIds2StringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorByIds2Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MotorByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for getMotorByIdsStringList; unlike the MotorByIds2 variants, its Result is
    ''' MotorByIdsResponse, matching getMotorByIds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorByIdsStringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorByIdsResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Because this cast target is MotorByIdsResponse, a handler written for
                ' getMotorByIds can read this Result with the same code.
                Return CType(Me.results(0),MotorByIdsResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getMotorIdsByManuIdCriteria, whose Result is a
    ''' MotorIdsByManuIdCriteriaResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorIdsByManuIdCriteriaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorIdsByManuIdCriteriaResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: an empty results array with no error and no cancellation throws
                ' IndexOutOfRangeException here.
                Return CType(Me.results(0),MotorIdsByManuIdCriteriaResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion wrapper for getMotorIdsByManuIdCriteria2, whose Result is a
    ''' MotorIdsByManuIdCriteria2Response, a different type from the wrapper above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorIdsByManuIdCriteria2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorIdsByManuIdCriteria2Response
            Get
                ' The same error-then-cancel order applies here as in every class in this file.
                Me.RaiseExceptionIfNecessary
                ' Returns the reference stored at index 0, or Nothing if that slot is empty.
                Return CType(Me.results(0),MotorIdsByManuIdCriteria2Response)
            End Get
        End Property
    End Class
    
End Namespace
