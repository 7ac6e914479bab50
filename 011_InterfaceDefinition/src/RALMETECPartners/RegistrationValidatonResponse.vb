' Serializable result holding IDPartner, IDPartnerProvozovna and PartnerName; PartnerExist is True
' after either ID-taking constructor and False after the parameterless one, which leaves the IDs
' at -1.
Namespace RALMETECPartners
<System.Serializable()> _
Public Class RegistrationValidatonResponse
    Public Property IDPartner() As Integer = -1
    Public Property IDPartnerProvozovna() As Integer = -1
    Public Property PartnerName() As String = String.Empty
    Public Property PartnerExist() As Boolean = False

    Public Sub New(ByVal idPartner As Integer, ByVal idPartnerProvozovna As Integer, ByVal partnerName As String)
        Me.IDPartner = idPartner
        Me.IDPartnerProvozovna = idPartnerProvozovna
        Me.PartnerName = partnerName
        Me.PartnerExist = True
    End Sub

    ''' <summary>
    ''' Chains to the three-argument constructor with an empty name, so PartnerExist is still True.
    ''' </summary>
    Public Sub New(ByVal idPartner As Integer, ByVal idPartnerProvozovna As Integer)
        Me.New(idPartner, idPartnerProvozovna, String.Empty)
    End Sub

    Public Sub New()
        Me.PartnerExist = False
    End Sub
End Class
End Namespace
