' Request body for looking up a mark by id. The caller fills markId, provider and linked, plus
' optional country and lang strings, and the SOAP serializer writes these properties into the
' call.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class MarkByIdRequest

        ''' <summary>
        ''' markId, provider and linked are value types with no IsNullable marking, so they are
        ''' always written; leaving one unset sends 0 or False rather than omitting it. For example,
        ''' New MarkByIdRequest() with only markId = 5 set still sends provider 0 and linked False.
        ''' </summary>
        Private markIdField As Long

        Private providerField As Integer

        Private countryField As String

        Private linkedField As Boolean

        Private langField As String

        Public Property markId() As Long
            Get
                Return Me.markIdField
            End Get
            Set(ByVal value As Long)
                Me.markIdField = value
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

        ''' <summary>
        ''' country and lang may be left as Nothing, and they then go out as elements marked null.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        Public Property linked() As Boolean
            Get
                Return Me.linkedField
            End Get
            Set(ByVal value As Boolean)
                Me.linkedField = value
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

End Namespace
