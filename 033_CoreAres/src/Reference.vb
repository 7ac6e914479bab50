' Wraps the positional results of two asynchronous service calls, checkVat and checkVatApprox, in
' typed event arguments that are handed to completion handlers. Each class keeps the raw Object
' array it is built with and exposes one read-only property per slot, converting the element at a
' fixed index to its declared type. Every getter first calls RaiseExceptionIfNecessary, so reading
' any property of a failed or cancelled call throws instead of returning data. The indexes must
' stay in step with the order in which the caller fills the array.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Event arguments for a completed checkVat call. The base class carries the error, the
''' cancellation flag and the caller's user state, while the six result values live in the array
''' below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class checkVatCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Stored as passed in. Slots 0 to 5 map to Result, countryCode, vatNumber, valid, name and
    ''' address.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Declared Friend, so only code in the same assembly can build these arguments. A Nothing
    ''' results array is accepted here and only fails later, when a property reads it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Date
        Get
            ' Throws when the base class recorded a cancellation (InvalidOperationException) or an
            ' error (TargetInvocationException wrapping it). Callers should check Error and
            ' Cancelled before reading any result.
            Me.RaiseExceptionIfNecessary
            ' CType converts the boxed value, and a Nothing slot yields the default Date rather
            ' than an exception.
            Return CType(Me.results(0),Date)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property countryCode() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' DirectCast needs the slot to hold a String or Nothing. Any other type throws
            ' InvalidCastException, and an array shorter than two elements throws
            ' IndexOutOfRangeException.
            Return DirectCast(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property vatNumber() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property valid() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' CType to Boolean also accepts convertible values such as the string "True", and it
            ' turns Nothing into False.
            Return CType(Me.results(3),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property name() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(4),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property address() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(5),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class checkVatApproxCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Expects 21 slots. Indexes 0 to 9 carry the date, identifiers, trader details and validity,
    ''' 10 to 19 alternate a matchCode with its Specified flag, and 20 holds the request identifier.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same contract as the checkVat constructor; only the length and layout of the expected array
    ''' differ.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Date
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Date)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property countryCode() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(1),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property vatNumber() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(2),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderName() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(3),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderCompanyType() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(4),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderStreet() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(5),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderPostcode() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(6),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderCity() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(7),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property valid() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' In this class valid sits at index 8, not 3 as in checkVat, so the index layouts of
            ' the two classes cannot be shared.
            Return CType(Me.results(8),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderAddress() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return DirectCast(Me.results(9),String)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderNameMatch() As matchCode
        Get
            Me.RaiseExceptionIfNecessary
            ' Each matchCode at an even index from 10 to 18 is followed by its Specified flag at
            ' the next odd index. For example, traderNameMatch at 10 pairs with
            ' traderNameMatchSpecified at 11, which tells whether the code was supplied. A Nothing
            ' slot converts to the enum's zero value.
            Return CType(Me.results(10),matchCode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderNameMatchSpecified() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(11),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderCompanyTypeMatch() As matchCode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(12),matchCode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderCompanyTypeMatchSpecified() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(13),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderStreetMatch() As matchCode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(14),matchCode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderStreetMatchSpecified() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(15),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderPostcodeMatch() As matchCode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(16),matchCode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderPostcodeMatchSpecified() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(17),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderCityMatch() As matchCode
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(18),matchCode)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property traderCityMatchSpecified() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(19),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property requestIdentifier() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' This is the last slot, index 20. An array with fewer than 21 elements makes this
            ' getter throw IndexOutOfRangeException.
            Return DirectCast(Me.results(20),String)
        End Get
    End Property
End Class
