Namespace CurrentConnection
''' <summary>
''' Stredisko a sklad, pod kterymi relace pracuje. -1 znamena nenastaveno.
''' </summary>
Public Class CurrentSessionInfo
    Private iIDStredisko As Integer = -1
    Private iIDSklad As Integer = -1

    Public Sub New(ByVal IDStredisko As Integer, ByVal IDSklad As Integer)
        iIDStredisko = IDStredisko
        iIDSklad = IDSklad
    End Sub

    Public Property IDStredisko As Integer
        Get
            Return iIDStredisko
        End Get
        Set(ByVal value As Integer)
            iIDStredisko = value
        End Set
    End Property

    Public Property IDSklad As Integer
        Get
            Return iIDSklad
        End Get
        Set(ByVal value As Integer)
            iIDSklad = value
        End Set
    End Property

    ''' <summary>
    ''' Prihlaseny uzivatel relace; -1 pred prihlasenim.
    ''' </summary>
    Public ReadOnly Property IDUser As Integer
        Get
            If mdCurrent.User Is Nothing Then Return -1
            Return mdCurrent.User.ID
        End Get
    End Property

    ''' <summary>
    ''' Zamestnanec relace: uzivatele a zamestnanci jsou tytez zaznamy (UZIVATELE), takze je to
    ''' prihlaseny uzivatel.
    ''' </summary>
    Public ReadOnly Property IDZamestnanec As Integer
        Get
            Return IDUser
        End Get
    End Property
End Class
End Namespace
