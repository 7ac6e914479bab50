' Plain mutable data carriers for one shipped package. ShippingPackageDetail holds the sender and
' recipient, the current media, creation and direction details, document and package numbers,
' status, route, type, notes and declared value. ShippingPackageAddress holds the account, the
' identifiers and the postal fields of one party. Both classes are serializable, and every
' property is a direct get/set over a private field with no validation. Every string starts empty,
' so a freshly built detail never returns Nothing unless a caller assigns it.
Imports Microsoft.VisualBasic


Namespace RALMETECInformation

    <Serializable()> _
    Public Class ShippingPackageDetail

#Region " Jednotlivé části balíku "

        ''' <summary>
        ''' Each detail gets its own address instances, so editing Sender.City does not change
        ''' Recipient. The setter also accepts Nothing, after which reading Sender.Name throws.
        ''' </summary>
        Private _Sender As New ShippingPackageAddress
        Public Property Sender() As ShippingPackageAddress
            Get
                Return Me._Sender
            End Get
            Set(ByVal value As ShippingPackageAddress)
                Me._Sender = value
            End Set
        End Property

        Private _Recipient As New ShippingPackageAddress
        Public Property Recipient() As ShippingPackageAddress
            Get
                Return Me._Recipient
            End Get
            Set(ByVal value As ShippingPackageAddress)
                Me._Recipient = value
            End Set
        End Property

        ''' <summary>
        ''' CurrentMedia and CurrentMediaType are separate fields, and nothing here keeps them
        ''' consistent.
        ''' </summary>
        Private _CurrentMedia As String = String.Empty
        Public Property CurrentMedia() As String
            Get
                Return Me._CurrentMedia
            End Get
            Set(ByVal value As String)
                Me._CurrentMedia = value
            End Set
        End Property


#End Region

#Region " Odesílací informace "

        ''' <summary>
        ''' Now is read when each instance is created, so this holds the local clock time at
        ''' construction until a caller overwrites it.
        ''' </summary>
        Private _CreatedDT As DateTime = Now
        Public Property CreatedDT() As DateTime
            Get
                Return Me._CreatedDT
            End Get
            Set(ByVal value As DateTime)
                Me._CreatedDT = value
            End Set
        End Property

        ''' <summary>
        ''' Free text stored apart from CreatedDT; setting one does not update the other.
        ''' </summary>
        Private _CreatedT As String = String.Empty
        Public Property CreatedT() As String
            Get
                Return Me._CreatedT
            End Get
            Set(ByVal value As String)
                Me._CreatedT = value
            End Set
        End Property

        ''' <summary>
        ''' Direction is free text, and no fixed set of values is enforced.
        ''' </summary>
        Private _Direction As String = String.Empty
        Public Property Direction() As String
            Get
                Return Me._Direction
            End Get
            Set(ByVal value As String)
                Me._Direction = value
            End Set
        End Property

        ''' <summary>
        ''' The backing field is declared below the property, but its 0 initializer still runs when
        ''' the object is built.
        ''' </summary>
        Public Property Container() As Integer
            Get
                Return Me._Container
            End Get
            Set(ByVal value As Integer)
                Me._Container = value
            End Set
        End Property
        Private _Container As Integer = 0


#End Region

        ''' <summary>
        ''' Document and package numbers are kept as strings, so leading zeros such as "00123"
        ''' survive.
        ''' </summary>
        Private _DocumentNumber As String = String.Empty
        Public Property DocumentNumber() As String
            Get
                Return Me._DocumentNumber
            End Get
            Set(ByVal value As String)
                Me._DocumentNumber = value
            End Set
        End Property

        Private _PackageNumber As String = String.Empty
        Public Property PackageNumber() As String
            Get
                Return Me._PackageNumber
            End Get
            Set(ByVal value As String)
                Me._PackageNumber = value
            End Set
        End Property

        ''' <summary>
        ''' A plain integer that defaults to 0. No code here limits which values it may take.
        ''' </summary>
        Private _Status As Integer = 0
        Public Property Status() As Integer
            Get
                Return Me._Status
            End Get
            Set(ByVal value As Integer)
                Me._Status = value
            End Set
        End Property

        Private _Route As String = String.Empty
        Public Property Route() As String
            Get
                Return Me._Route
            End Get
            Set(ByVal value As String)
                Me._Route = value
            End Set
        End Property

        Private _CurrentMediaType As Integer = 0
        Public Property CurrentMediaType() As Integer
            Get
                Return Me._CurrentMediaType
            End Get
            Set(ByVal value As Integer)
                Me._CurrentMediaType = value
            End Set
        End Property

        Private _PackageType As String = String.Empty
        Public Property PackageType() As String
            Get
                Return Me._PackageType
            End Get
            Set(ByVal value As String)
                Me._PackageType = value
            End Set
        End Property

        ''' <summary>
        ''' No length limit or trimming is applied to the notes.
        ''' </summary>
        Private _Notes As String = String.Empty
        Public Property Notes() As String
            Get
                Return Me._Notes
            End Get
            Set(ByVal value As String)
                Me._Notes = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as Decimal rather than Double, so amounts such as 0.1 + 0.2 add up to exactly
        ''' 0.3.
        ''' </summary>
        Private _Value As Decimal = 0
        Public Property Value() As Decimal
            Get
                Return Me._Value
            End Get
            Set(ByVal value As Decimal)
                Me._Value = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Every field starts as an empty string, so a new address can be read without null checks.
    ''' </summary>
    <Serializable()> _
    Public Class ShippingPackageAddress
        Private _Account As String = String.Empty
        Public Property Account() As String
            Get
                Return _Account
            End Get
            Set(ByVal value As String)
                _Account = value
            End Set
        End Property

        Private _Identificator As String = String.Empty
        Public Property Identificator() As String
            Get
                Return _Identificator
            End Get
            Set(ByVal value As String)
                _Identificator = value
            End Set
        End Property

        ''' <summary>
        ''' The property name is part of the public shape of the class as it stands, so renaming it
        ''' breaks any code that uses it.
        ''' </summary>
        Private _InnerIdentificaror As String = String.Empty
        Public Property InnerIdentificaror() As String
            Get
                Return _InnerIdentificaror
            End Get
            Set(ByVal value As String)
                _InnerIdentificaror = value
            End Set
        End Property

        Private _Name As String = String.Empty
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set(ByVal value As String)
                _Name = value
            End Set
        End Property

        Private _City As String = String.Empty
        Public Property City() As String
            Get
                Return _City
            End Get
            Set(ByVal value As String)
                _City = value
            End Set
        End Property

        Private _Street As String = String.Empty
        Public Property Street() As String
            Get
                Return _Street
            End Get
            Set(ByVal value As String)
                _Street = value
            End Set
        End Property

        ''' <summary>
        ''' The zip code is text, so formats with spaces or leading zeros such as "012 34" are kept
        ''' as entered.
        ''' </summary>
        Private _ZipCode As String = String.Empty
        Public Property ZipCode() As String
            Get
                Return _ZipCode
            End Get
            Set(ByVal value As String)
                _ZipCode = value
            End Set
        End Property

        Private _Country As String = String.Empty
        Public Property Country() As String
            Get
                Return _Country
            End Get
            Set(ByVal value As String)
                _Country = value
            End Set
        End Property

    End Class

End Namespace
