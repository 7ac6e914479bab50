' Holds an IDPartner and IDProvozovna pair for WCF transfer; the constructor sets both, replacing
' the -1 initializers.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsLoginInfo

        Sub New(ByVal idpart As Integer, ByVal idprov As Integer)
            IDPartner = idpart
            IDProvozovna = idprov
        End Sub
        <DataMember()> _
        Public IDPartner As Integer = -1
        <DataMember()> _
        Public IDProvozovna As Integer = -1

    End Class

End Namespace
