Namespace NETCore.Licencing
''' <summary>
''' Licence, kterou vydava dodavatel informacniho systemu. Dokud neni nactena (LicenceLoaded),
''' aplikace se nespusti.
''' </summary>
Public Class Licence

    ''' <summary>
    ''' Omezeni poctu soucasne pracujicich uzivatelu, ktere licence udava.
    ''' </summary>
    Public Class UserLimitations
        Private iUseUserCountRestriction As Boolean = False
        Private iTotalUserCount As Integer = 0
        Private iUniqueUserCount As Integer = 0

        Public ReadOnly Property UseUserCountRestriction As Boolean
            Get
                Return iUseUserCountRestriction
            End Get
        End Property
        Public ReadOnly Property TotalUserCount As Integer
            Get
                Return iTotalUserCount
            End Get
        End Property
        Public ReadOnly Property UniqueUserCount As Integer
            Get
                Return iUniqueUserCount
            End Get
        End Property
    End Class

    Private iLicenceLoaded As Boolean = False
    Private iUserLimitation As New UserLimitations
    Private iSupportIDs As New List(Of Integer)

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Nacte licenci vydanou dodavatelem. Licenci vydava a overuje jen dodavatel; zde zadna
    ''' vydana neni (zadny klic, soubor ani zaznam), proto vraci licenci s LicenceLoaded = False
    ''' a aplikace se podle ni nespusti.
    ''' </summary>
    Public Shared Function LoadLicence() As Licence
        Return New Licence
    End Function

    Public ReadOnly Property LicenceLoaded As Boolean
        Get
            Return iLicenceLoaded
        End Get
    End Property

    Public ReadOnly Property UserLimitation As UserLimitations
        Get
            Return iUserLimitation
        End Get
    End Property

    ''' <summary>
    ''' True, kdyz licence uvadi uzivatele jako podporu dodavatele (na ty se omezeni poctu
    ''' uzivatelu nevztahuje).
    ''' </summary>
    Public Function VerifySupportIDExist(ByVal IDUser As Integer) As Boolean
        Return iSupportIDs.Contains(IDUser)
    End Function

    Private iModules As New List(Of String)

    ''' <summary>
    ''' True, kdyz licence nabizi modul s danym klicem hlavni nabidky.
    ''' </summary>
    Public Function ModuleLicenced(ByVal Key As String) As Boolean
        Return iModules.Contains(Key)
    End Function

    ''' <summary>Funkce, kterou licence povoluje podle klice (ModuleLicenced).</summary>
    Public Class LicencedFeature
        Private iLicence As Licence
        Private iKey As String
        Friend Sub New(ByVal Owner As Licence, ByVal Key As String)
            iLicence = Owner
            iKey = Key
        End Sub
        Public ReadOnly Property Allowed As Boolean
            Get
                Return iLicence.ModuleLicenced(iKey)
            End Get
        End Property
    End Class

    ''' <summary>Funkce klienta, ktere licence povoluje.</summary>
    Public Class ClientSideFeatures
        Public ReadOnly TecDoc As LicencedFeature
        ''' <summary>Ucetnictvi majetku (prezauctovani dobropisu po zmene data, 052).</summary>
        Public ReadOnly Ucetnictvi_Majetek As LicencedFeature
        Friend Sub New(ByVal Owner As Licence)
            TecDoc = New LicencedFeature(Owner, "TECDOC")
            Ucetnictvi_Majetek = New LicencedFeature(Owner, "UCETNICTVI_MAJETEK")
        End Sub
    End Class

    ''' <summary>Serverove sluzby, ktere licence povoluje.</summary>
    Public Class ServerSideFeatures
        Public ReadOnly PhoneServer As LicencedFeature
        Friend Sub New(ByVal Owner As Licence)
            PhoneServer = New LicencedFeature(Owner, "PHONESERVER")
        End Sub
    End Class

    Public ReadOnly Property ClientSide As ClientSideFeatures
        Get
            Return New ClientSideFeatures(Me)
        End Get
    End Property

    Public ReadOnly Property ServerSide As ServerSideFeatures
        Get
            Return New ServerSideFeatures(Me)
        End Get
    End Property

    Private iOwner As String = ""

    ''' <summary>Vlastnik, pro ktereho dodavatel licenci vydal; bez nactene licence prazdny.</summary>
    Public ReadOnly Property Owner As String
        Get
            Return iOwner
        End Get
    End Property

End Class
End Namespace
