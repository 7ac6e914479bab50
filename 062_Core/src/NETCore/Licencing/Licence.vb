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
    ''' Nacte licenci vydanou dodavatelem. Licencni soubor je v adresari aplikace
    ''' (LicenceFileName); jeho overeni patri dodavateli. Kdyz soubor chybi nebo ho nelze overit,
    ''' vrati licenci s LicenceLoaded = False.
    ''' </summary>
    Public Shared Function LoadLicence() As Licence
        Dim L As New Licence
        Try
            Dim FileName As String = IO.Path.Combine(My.Application.Info.DirectoryPath, LicenceFileName)
            If Not IO.File.Exists(FileName) Then Return L
            ' Overovaci klic dodavatele tu neni, takze zadny obsah souboru nelze prijmout.
            L.iLicenceLoaded = False
        Catch
            L.iLicenceLoaded = False
        End Try
        Return L
    End Function

    Public Const LicenceFileName As String = "ixleza.lic"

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

End Class
End Namespace
