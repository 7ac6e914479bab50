' Holds a partner's ID, name and address plus a separate delivery ID, name and address. Its only
' constructor is empty, so callers fill the fields after New.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsPartnerInfo

        Sub New()
        End Sub
        <DataMember()> _
        Public IDPartner As Integer = -1
        <DataMember()> _
        Public PartnerName As String = ""
        <DataMember()> _
        Public PartnerAddress As String = ""
        <DataMember()> _
        Public IDPartnerDelivery As Integer = -1
        <DataMember()> _
        Public PartnerNameDelivery As String = ""
        <DataMember()> _
        Public PartnerAdressDelivery As String = ""

    End Class

End Namespace
