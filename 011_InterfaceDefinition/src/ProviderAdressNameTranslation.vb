''' <summary>
''' Holds four text values (Nazev, Adress, Phone, Email) fixed at construction and exposed only
''' through read-only properties, so an instance never changes after it is built.
''' </summary>
<Serializable()> _
Public Class ProviderAdressNameTranslation
    Private _Nazev As String
    Private _Adress As String
    Private _Phone As String
    Private _Email As String

    ''' <summary>
    ''' Untyped parameters arrive as Object and are converted to String on assignment; a value that
    ''' cannot convert throws at run time.
    ''' </summary>
    Public Sub New(ByVal nazev, ByVal adress, ByVal phone, ByVal email)
        Me._Nazev = nazev
        Me._Adress = adress
        Me._Phone = phone
        Me._Email = email
    End Sub

    Public ReadOnly Property Nazev() As String
        Get
            Return Me._Nazev
        End Get
    End Property

    Public ReadOnly Property Adress() As String
        Get
            Return Me._Adress
        End Get
    End Property

    Public ReadOnly Property Phone() As String
        Get
            Return Me._Phone
        End Get
    End Property

    Public ReadOnly Property Email() As String
        Get
            Return Me._Email
        End Get
    End Property
End Class
