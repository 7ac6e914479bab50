' Repeats the promotion summary fields and adds small and large banner image URIs and a list of
' wsPromotionItem entries. It declares those fields itself rather than inheriting from
' wsPromotion.
Imports System.Collections.Generic
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsPromotionDetail

        Sub New()
        End Sub

        <DataMember()> _
         Public PromotionID As Integer = -1
        <DataMember()> _
        Public PromotionName As String = ""
        <DataMember()> _
        Public PromotionDescription As String = ""
        <DataMember()> _
       Public PromotionValidFrom As DateTime
        <DataMember()> _
        Public PromotionValidTo As DateTime
        <DataMember()> _
         Public BannerImageSmallURI As String = ""
        <DataMember()> _
        Public BannerImageLargeURI As String = ""
        <DataMember()> _
        Public PromotionHTMLContent As String = ""
        <DataMember()> _
        Public HasPromotionHTMLContent As Boolean = False
        <DataMember()> _
        Public HasItems As Boolean = False
        ''' <summary>
        ''' Starts as an empty list, so code that builds a detail with New can call Add directly.
        ''' That does not hold after deserialization, because DataContractSerializer skips field
        ''' initializers.
        ''' </summary>
        <DataMember()> _
        Public Items As List(Of wsPromotionItem) = New List(Of wsPromotionItem)
    End Class
End Namespace
