' Pairs an image's integer ID with its raw bytes for WCF transfer; Image stays Nothing until the
' constructor sets it.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsArticleImage

        Sub New(ByVal id As Integer, ByVal image As Byte())
            Me.ID = id
            Me.Image = image
        End Sub

        <DataMember()> _
        Public ID As Integer
        <DataMember()> _
        Public Image() As Byte = Nothing

    End Class

End Namespace
