' Summarizes one promotion with its ID, name, description, validity window and HTML content, plus
' two Boolean flags; no code here links the flags to the other fields.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsPromotion

        Sub New()
        End Sub

        <DataMember()> _
        Public PromotionID As Integer = -1
        <DataMember()> _
        Public PromotionName As String = ""
        <DataMember()> _
        Public PromotionDescription As String = ""
        ''' <summary>
        ''' Neither validity bound has an initializer, so both start at DateTime.MinValue when built
        ''' through the empty constructor.
        ''' </summary>
        <DataMember()> _
        Public PromotionValidFrom As DateTime
        <DataMember()> _
        Public PromotionValidTo As DateTime
        <DataMember()> _
        Public PromotionHTMLContent As String = ""
        <DataMember()> _
        Public HasPromotionHTMLContent As Boolean = False
        <DataMember()> _
        Public HasItems As Boolean = False
    End Class

End Namespace
