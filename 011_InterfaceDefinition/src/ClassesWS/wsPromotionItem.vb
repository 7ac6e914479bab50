' Describes one product within a promotion, holding the promotion and item IDs, the product ID and
' code, the stock quantity, name and descriptions, standard and promotional prices, and four image
' URI strings.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsPromotionItem

        Sub New()

        End Sub

        <DataMember()> _
        Public PromotionID As Integer = -1
        <DataMember()> _
        Public PromotionItemID As Integer = -1
        <DataMember()> _
        Public IDProduct As Integer = -1
        <DataMember()> _
        Public ProductCode As String = ""
        ''' <summary>
        ''' Stock and both prices are Double, so they are binary floating point and may not hold
        ''' decimal amounts such as 0.1 exactly.
        ''' </summary>
        <DataMember()> _
        Public ItemsOnStock As Double = 0.0
        <DataMember()> _
        Public ItemName As String = ""
        <DataMember()> _
        Public ItemDescription As String = ""
        <DataMember()> _
        Public ItemDescriptionPromotion As String = ""
        <DataMember()> _
        Public ItemPriceStandard As Double = 0.0
        <DataMember()> _
        Public ItemPricePromotion As Double = 0.0
        <DataMember()> _
        Public ItemImageSmallURI As String = ""
        <DataMember()> _
        Public ItemImageLargeURI As String = ""
        ''' <summary>
        ''' The FullURI members are separate strings next to the plain URI ones; nothing here
        ''' derives one from the other.
        ''' </summary>
        <DataMember()> _
        Public ItemImageSmallFullURI As String = ""
        <DataMember()> _
        Public ItemImageLargeFullURI As String = ""

    End Class
End Namespace
