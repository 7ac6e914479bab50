' Wraps the outcome of asynchronous web-service calls so that each completion event can hand its
' subscriber a typed response object. Every class here takes four values in a Friend constructor:
' the raw results array, the error, the cancellation flag and the caller's state token. It passes
' the last three to AsyncCompletedEventArgs and keeps the array. Reading Result first lets the
' base class throw if the call failed or was cancelled, then casts element 0 of the array to that
' operation's response type. The classes share no state with one another, and each instance holds
' only the array handed to it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    ''' <summary>
    ''' Completion arguments for getMotorManufacturers2. Handlers should check Error and Cancelled,
    ''' or catch, before reading Result, because Result throws in either case rather than returning
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorManufacturers2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array that was passed in, not a copy, so later writes by anyone holding the
        ''' same array show up in Result. Only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code inside this assembly can build these arguments. Outside
        ''' subscribers receive them ready-made through the completion event.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, the cancellation flag and the user state, and
            ' exposes them as Error, Cancelled and UserState. RaiseExceptionIfNecessary consults
            ' these later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The value is not cached. Each read repeats the check and the cast, so reading it twice
        ''' on a failed call throws twice.
        ''' </summary>
        Public ReadOnly Property Result() As MotorManufacturers2Response
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled. It must stay before the
                ' indexing line, because on failure the array may hold nothing usable.
                Me.RaiseExceptionIfNecessary
                ' A Nothing array gives NullReferenceException, an empty one
                ' IndexOutOfRangeException, and an element of another type InvalidCastException. A
                ' Nothing element simply comes back as Nothing.
                Return CType(Me.results(0),MotorManufacturers2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for getMotorsByCarTypeManuIdTerm, built the same way as the class
    ''' above. Only the response type that Result casts to differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorsByCarTypeManuIdTermCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorsByCarTypeManuIdTermResponse
            Get
                ' The rethrow happens before the cast, so a handler reading Result on a failed
                ' call sees the original error as InnerException rather than an invalid-cast or
                ' index error.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MotorsByCarTypeManuIdTermResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getMotorsByCarTypeManuIdTerm2. Its Result type is
    ''' MotorsByCarTypeManuIdTerm2Response, distinct from the type in the class above, so handlers
    ''' for the two are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMotorsByCarTypeManuIdTerm2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Takes its values in the order results, exception, cancelled, userState. The base call
        ''' receives only the last three, in the order exception, cancelled, userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MotorsByCarTypeManuIdTerm2Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MotorsByCarTypeManuIdTerm2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getPegasusVersionInfo. Unlike most classes here, its Result type name,
    ''' VersionInfoResponse, does not follow the operation name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getPegasusVersionInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VersionInfoResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' If element 0 holds any type other than VersionInfoResponse, this cast throws
                ' InvalidCastException instead of returning Nothing, because CType does not fall
                ' back the way TryCast does.
                Return CType(Me.results(0),VersionInfoResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getRequiredAttributes, exposing a RequiredAttributesResponse through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getRequiredAttributesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The field is Private and has no setter, so the array reference cannot be replaced from
        ''' outside after construction. The array's contents can still change through any other
        ''' holder of the same reference.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As RequiredAttributesResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),RequiredAttributesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getShortCuts2; Result yields a ShortCuts2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getShortCuts2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ShortCuts2Response
            Get
                ' For a call reported as cancelled, this line throws InvalidOperationException
                ' before the array is read, whatever results contains.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ShortCuts2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getThumbnailByArticleId; Result returns a ThumbnailByArticleIdResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getThumbnailByArticleIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Read-only and without a backing field of its own: the value lives only in element 0 of
        ''' results.
        ''' </summary>
        Public ReadOnly Property Result() As ThumbnailByArticleIdResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ThumbnailByArticleIdResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleByIds. The getVehicleByIdsStringList class further down returns the
    ''' same VehicleByIdsResponse type, so handlers for both operations can share
    ''' response-processing code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleByIdsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleByIdsResponse
            Get
                ' Example: with Error set and Cancelled False, this line throws and the return
                ' below never runs.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleByIdsResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleByIds2. Result returns VehicleByIds2Response, the same type that the
    ''' Single and StringList variants below return.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleByIds2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The userState passed here reaches handlers as UserState. Handlers can use it to tell
        ''' apart several calls of this operation that are running at the same time.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleByIds2Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleByIds2Single. It shares VehicleByIds2Response with the class above,
    ''' so the response object alone does not reveal which of the three operations produced it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleByIds2SingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleByIds2Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Only element 0 is used; any further elements in results are ignored by this
                ' class.
                Return CType(Me.results(0),VehicleByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleByIds2StringList, the third class here whose Result is a
    ''' VehicleByIds2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleByIds2StringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Because three argument classes return this type, a change to VehicleByIds2Response
        ''' affects the handlers of all three operations.
        ''' </summary>
        Public ReadOnly Property Result() As VehicleByIds2Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleByIds2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleByIdsStringList, returning a VehicleByIdsResponse like
    ''' getVehicleByIds above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleByIdsStringListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleByIdsResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results holding one VehicleByIdsResponse, with no error and no
                ' cancellation, returns that object. A results array of length zero throws
                ' IndexOutOfRangeException here.
                Return CType(Me.results(0),VehicleByIdsResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByCarTypeManuIdModelIdCriteria2; Result is a
    ''' VehicleIdsByCarTypeManuIdModelIdCriteria2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByCarTypeManuIdModelIdCriteria2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByCarTypeManuIdModelIdCriteria2Response
            Get
                ' Must run before the array is touched. Without it, a cancelled call could surface
                ' as a null or index error that hides the real cause.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByCarTypeManuIdModelIdCriteria2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByCarTypeManuIdModelIdCriteria3. It mirrors the Criteria2 class
    ''' except for the response type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByCarTypeManuIdModelIdCriteria3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' This is the only constructor, so every instance carries all four values from the start.
        ''' Nothing lets them be set or changed later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByCarTypeManuIdModelIdCriteria3Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByCarTypeManuIdModelIdCriteria3Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByCarTypeManuIdTerm, returning a
    ''' VehicleIdsByCarTypeManuIdTermResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByCarTypeManuIdTermCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Gives handlers a typed value. Without it they would have to index and cast the Object
        ''' array themselves, which the Private field does not allow.
        ''' </summary>
        Public ReadOnly Property Result() As VehicleIdsByCarTypeManuIdTermResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByCarTypeManuIdTermResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByCarTypeManuIdTerm2, returning the Term2 response type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByCarTypeManuIdTerm2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Assigned after the base constructor has stored its state. Nothing reads results
            ' during construction, so this order has no further effect.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByCarTypeManuIdTerm2Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByCarTypeManuIdTerm2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByKTypeNumber; Result returns a VehicleIdsByKTypeNumberResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByKTypeNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByKTypeNumberResponse
            Get
                ' Inherited from AsyncCompletedEventArgs as a Protected method, so handlers cannot
                ' call it. Reading Error or Cancelled directly is their way to check the outcome
                ' without throwing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByKTypeNumberResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByKeyNumberPlates3, returning a
    ''' VehicleIdsByKeyNumberPlates3Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByKeyNumberPlates3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByKeyNumberPlates3Response
            Get
                Me.RaiseExceptionIfNecessary
                ' CType on a Nothing element yields Nothing. A successful call whose results slot
                ' is empty therefore gives handlers Nothing, not an exception.
                Return CType(Me.results(0),VehicleIdsByKeyNumberPlates3Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByMark; Result is a VehicleIdsByMarkResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByMarkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Example: with Cancelled True and Error Nothing, this property throws
        ''' InvalidOperationException on every read.
        ''' </summary>
        Public ReadOnly Property Result() As VehicleIdsByMarkResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByMarkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByMotor; Result returns a VehicleIdsByMotorResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByMotorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the reference only. No length or type check happens here, so a bad array is
            ' detected only when Result is read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByMotorResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByMotorResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByMotor2, the variant returning a VehicleIdsByMotor2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByMotor2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByMotor2Response
            Get
                ' When Error is set and Cancelled is also True, the error check runs first, so
                ' handlers see the wrapped error rather than the cancellation.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByMotor2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByVendorId, returning a VehicleIdsByVendorIdResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByVendorIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByVendorIdResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is the only slot read, so code that builds results for this class must
                ' put the VehicleIdsByVendorIdResponse there.
                Return CType(Me.results(0),VehicleIdsByVendorIdResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleIdsByVendorId2; Result is a VehicleIdsByVendorId2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleIdsByVendorId2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The exception parameter is Nothing on success. The base class then reports Error as
        ''' Nothing, and Result goes on to the cast.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleIdsByVendorId2Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleIdsByVendorId2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleManufacturers2, returning a VehicleManufacturers2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleManufacturers2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' DebuggerStepThrough on the class makes a debugger step over this getter instead of into
        ''' it. A failing cast here surfaces at the caller's line.
        ''' </summary>
        Public ReadOnly Property Result() As VehicleManufacturers2Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleManufacturers2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleManufacturers3. Result returns a VehicleManufacturers3Response, a
    ''' separate type from the Manufacturers2 response above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleManufacturers3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Each instance has its own field. Two argument objects share data only if the same array
        ''' was passed to both constructors.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleManufacturers3Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleManufacturers3Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleModels2, exposing a VehicleModels2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleModels2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleModels2Response
            Get
                Me.RaiseExceptionIfNecessary
                ' An InvalidCastException here means the array reached this class with a different
                ' response type in slot 0. That points at the code that built the arguments, not
                ' at the service call.
                Return CType(Me.results(0),VehicleModels2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleModels3; Result returns a VehicleModels3Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleModels3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The parameters are positional and two of them are typed Object. Swapping results and
        ''' userState at the call site still compiles, but breaks Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleModels3Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleModels3Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleSimplifiedSelection2, returning a
    ''' VehicleSimplifiedSelection2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleSimplifiedSelection2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Three classes here cover SimplifiedSelection 2, 3 and 4, each with its own response
        ''' type. A handler typed for one cannot receive the arguments of the others.
        ''' </summary>
        Public ReadOnly Property Result() As VehicleSimplifiedSelection2Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleSimplifiedSelection2Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleSimplifiedSelection3; Result is a
    ''' VehicleSimplifiedSelection3Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleSimplifiedSelection3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Uses the same reference-keeping assignment as the other classes. Nothing copies or
            ' freezes the array.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleSimplifiedSelection3Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleSimplifiedSelection3Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVehicleSimplifiedSelection4, returning a
    ''' VehicleSimplifiedSelection4Response. DesignerCategory "code" makes design-time tools open
    ''' the class as code rather than in a component designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVehicleSimplifiedSelection4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VehicleSimplifiedSelection4Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VehicleSimplifiedSelection4Response)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVendorIds, returning a VendorIdsResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVendorIdsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VendorIdsResponse
            Get
                ' The same guard runs in every Result getter here. Without it, Result would try to
                ' return data from a call that produced none.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VendorIdsResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Arguments for getVendorIds2, the last class in the namespace, returning a
    ''' VendorIds2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVendorIds2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VendorIds2Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: with results = {response}, exception Nothing and cancelled False, the
                ' guard passes and this returns response cast to VendorIds2Response.
                Return CType(Me.results(0),VendorIds2Response)
            End Get
        End Property
    End Class
    
End Namespace
