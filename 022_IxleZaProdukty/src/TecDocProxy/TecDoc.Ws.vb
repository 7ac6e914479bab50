' Declares serializable SOAP-encoded data classes for a thumbnail lookup by article id, plus two
' further standalone types. The lookup is sent as ThumbnailByArticleIdRequest and answered by
' ThumbnailByArticleIdResponse, whose data sequence holds ThumbnailByArticleIdRecord items.
' ShortCuts2Request and RequiredAttributesRecord are the two other types. As in the vehicle
' classes, each property passes straight through to its private field. Booleans, Integers and
' Longs without a nullable wrapper are always sent, with their default when unset, and Nothing
' references go out as nil elements.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy

    ''' <summary>
    ''' One thumbnail entry. thumbDocId is text while thumbTypeId is a nullable Long, so a nil type
    ''' id reads as Nothing rather than 0. thumbFileName is stored as received, and nothing here
    ''' builds a path or link from it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ThumbnailByArticleIdRecord

        Private thumbDocIdField As String

        Private thumbTypeIdField As System.Nullable(Of Long)

        Private thumbFileNameField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property thumbDocId() As String
            Get
                Return Me.thumbDocIdField
            End Get
            Set(ByVal value As String)
                Me.thumbDocIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property thumbTypeId() As System.Nullable(Of Long)
            Get
                Return Me.thumbTypeIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.thumbTypeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property thumbFileName() As String
            Get
                Return Me.thumbFileNameField
            End Get
            Set(ByVal value As String)
                Me.thumbFileNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Empty flag and array are set independently, so check array for Nothing before looping even
    ''' when empty is False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ThumbnailByArticleIdRecordSeq

        Private emptyField As Boolean

        Private arrayField() As ThumbnailByArticleIdRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As ThumbnailByArticleIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As ThumbnailByArticleIdRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' status and statusText are not interpreted here, and data may be Nothing. Reading thumbnails
    ''' goes through data, then data.array, then each record, with a Nothing check at each step.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ThumbnailByArticleIdResponse

        Private statusField As Integer

        Private statusTextField As String

        Private dataField As ThumbnailByArticleIdRecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(ByVal value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ThumbnailByArticleIdRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As ThumbnailByArticleIdRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Both members are plain value types, so a request left unset sends articleId 0 and provider
    ''' 0; nothing here rejects those values.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ThumbnailByArticleIdRequest

        Private articleIdField As Long

        Private providerField As Integer

        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set(ByVal value As Long)
                Me.articleIdField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed under a different SOAP namespace from the article classes around it, as given in its
    ''' attribute, so the serializer writes its type under that namespace. linkingTargetType and
    ''' lang are free strings sent as given, or as nil when Nothing, and provider goes out as 0 when
    ''' unset.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ShortCuts2Request

        Private providerField As Integer

        Private linkingTargetTypeField As String

        Private langField As String

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(ByVal value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' dutyFlag has three states: True, False, and Nothing when the message carries nil. Test
    ''' HasValue before reading Value to tell "not given" from False. criteriaId is likewise
    ''' Nothing, not 0, when absent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class RequiredAttributesRecord

        Private criteriaIdField As System.Nullable(Of Long)

        Private dutyFlagField As System.Nullable(Of Boolean)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property criteriaId() As System.Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.criteriaIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property dutyFlag() As System.Nullable(Of Boolean)
            Get
                Return Me.dutyFlagField
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.dutyFlagField = value
            End Set
        End Property
    End Class

End Namespace
