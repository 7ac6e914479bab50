' Carries one article across the service as a WCF data contract. Every public field is a
' DataMember whose field name is its wire name, so renaming a field changes what clients see.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsArticle

        ''' <summary>
        ''' Assigns all eleven fields, which replaces the -1 and empty-string initializers on this
        ''' path. DataContractSerializer runs neither this constructor nor the initializers when it
        ''' deserializes, so an absent member arrives as 0, Nothing or DateTime.MinValue.
        ''' </summary>
        Sub New(ByVal article_id As Integer, ByVal app_name As String, ByVal date_created As Date, ByVal date_edited As Date, ByVal version As Integer, ByVal lang As Integer, ByVal category As Integer, ByVal title As String, ByVal text1 As String, ByVal text2 As String, ByVal id_imagemain As Integer)
            articleID = article_id
            AppName = app_name
            DateCreated = date_created
            DateEdited = date_edited
            Me.Version = version
            Me.Lang = lang
            Me.Category = category
            Me.Title = title
            Me.Text1 = text1
            Me.Text2 = text2
            IDImageMain = id_imagemain
        End Sub

        <DataMember()> _
        Public articleID As Integer = -1
        <DataMember()> _
        Public AppName As String = ""
        <DataMember()> _
        Public DateCreated As Date = New DateTime
        <DataMember()> _
        Public DateEdited As Date = New DateTime
        <DataMember()> _
        Public Version As Integer = -1
        <DataMember()> _
        Public Lang As Integer = -1
        <DataMember()> _
        Public Category As Integer = -1
        <DataMember()> _
        Public Title As String = ""
        <DataMember()> _
        Public Text1 As String = ""
        <DataMember()> _
        Public Text2 As String = ""
        <DataMember()> _
        Public IDImageMain As Integer = -1

    End Class

End Namespace
