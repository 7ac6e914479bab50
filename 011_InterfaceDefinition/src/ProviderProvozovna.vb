''' <summary>
''' Holds a set of text values, one integer and one boolean for a named entry, each reached through
''' a property that reads and writes its own private backing field with no checks or conversion. The
''' Serializable attribute lets .NET runtime serialization persist instances; that mechanism stores
''' the private fields by name, so renaming or removing a backing field changes the serialized form.
''' </summary>
<System.Serializable()>
Public Class ProviderProvozovna
    ''' <summary>
    ''' String fields start as Nothing rather than empty strings, so a property that was never set
    ''' returns Nothing to its reader.
    ''' </summary>
    Private _Nazev As String
    Private _AdrUlice As String
    Private _AdrMesto As String
    Private _AdrPSC As String
    Private _AdrOkres As String
    Private _AdrKraj As String
    Private _AdrStat As String
    ''' <summary>
    ''' AdrStatZkratka and AdrIDStat are stored independently of AdrStat, and no setter updates the
    ''' others, so keeping the three consistent is left to whoever fills them.
    ''' </summary>
    Private _AdrStatZkratka As String
    ''' <summary>
    ''' An unset Integer reads as 0, so a stored 0 cannot be told apart from a value that was never
    ''' assigned.
    ''' </summary>
    Private _AdrIDStat As Integer
    Private _AdrTelefon As String
    Private _AdrFax As String
    Private _AdrMobil As String
    Private _AdrEmail As String
    Private _AdrWww As String
    ''' <summary>
    ''' Defaults to False until a caller sets it.
    ''' </summary>
    Private _ADRJakoSidlo As Boolean

    ''' <summary>
    ''' Each setter in this class stores the incoming value as given, including Nothing or untrimmed
    ''' text, and the getter returns exactly that value.
    ''' </summary>
    Public Property Nazev As String
        Get
            Return _Nazev
        End Get
        Set(Value As String)
            _Nazev = Value
        End Set
    End Property

    Public Property AdrUlice As String
        Get
            Return _AdrUlice
        End Get
        Set(Value As String)
            _AdrUlice = Value
        End Set
    End Property

    Public Property AdrMesto As String
        Get
            Return _AdrMesto
        End Get
        Set(Value As String)
            _AdrMesto = Value
        End Set
    End Property

    Public Property AdrPSC As String
        Get
            Return _AdrPSC
        End Get
        Set(Value As String)
            _AdrPSC = Value
        End Set
    End Property

    Public Property AdrOkres As String
        Get
            Return _AdrOkres
        End Get
        Set(Value As String)
            _AdrOkres = Value
        End Set
    End Property

    Public Property AdrKraj As String
        Get
            Return _AdrKraj
        End Get
        Set(Value As String)
            _AdrKraj = Value
        End Set
    End Property

    Public Property AdrStat As String
        Get
            Return _AdrStat
        End Get
        Set(Value As String)
            _AdrStat = Value
        End Set
    End Property

    Public Property AdrStatZkratka As String
        Get
            Return _AdrStatZkratka
        End Get
        Set(Value As String)
            _AdrStatZkratka = Value
        End Set
    End Property

    Public Property AdrIDStat As Integer
        Get
            Return _AdrIDStat
        End Get
        Set(Value As Integer)
            _AdrIDStat = Value
        End Set
    End Property

    Public Property AdrTelefon As String
        Get
            Return _AdrTelefon
        End Get
        Set(Value As String)
            _AdrTelefon = Value
        End Set
    End Property

    Public Property AdrFax As String
        Get
            Return _AdrFax
        End Get
        Set(Value As String)
            _AdrFax = Value
        End Set
    End Property

    Public Property AdrMobil As String
        Get
            Return _AdrMobil
        End Get
        Set(Value As String)
            _AdrMobil = Value
        End Set
    End Property

    Public Property AdrEmail As String
        Get
            Return _AdrEmail
        End Get
        Set(Value As String)
            _AdrEmail = Value
        End Set
    End Property

    Public Property AdrWww As String
        Get
            Return _AdrWww
        End Get
        Set(Value As String)
            _AdrWww = Value
        End Set
    End Property

    Public Property ADRJakoSidlo As Boolean
        Get
            Return _ADRJakoSidlo
        End Get
        Set(Value As Boolean)
            _ADRJakoSidlo = Value
        End Set
    End Property

    ''' <summary>
    ''' The parameterless constructor leaves every field at its default, so an instance starts empty
    ''' and is filled afterwards through the property setters.
    ''' </summary>
    Sub New()

    End Sub

End Class
