' Request body for fetching several motors at once with the extended record shape. It carries a
' LongList of motor ids, provider, optional country and lang, and a motorDetails2 Boolean, and
' pairs with MotorByIds2Response. MotorByIds2SingleRequest and MotorByIds2StringListRequest carry
' the same members with other types for motorIds.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIds2Request

        ''' <summary>
        ''' Typed as LongList. It may be Nothing, and is then written as an element marked null.
        ''' </summary>
        Private motorIdsField As LongList

        Private providerField As Integer

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' A plain Boolean with no IsNullable marking, so it is always sent and goes out as False
        ''' unless a caller sets it.
        ''' </summary>
        Private motorDetails2Field As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorIds() As LongList
            Get
                Return Me.motorIdsField
            End Get
            Set(ByVal value As LongList)
                Me.motorIdsField = value
            End Set
        End Property

        ''' <summary>
        ''' provider is always sent, and an instance where it was never set sends 0.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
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

        Public Property motorDetails2() As Boolean
            Get
                Return Me.motorDetails2Field
            End Get
            Set(ByVal value As Boolean)
                Me.motorDetails2Field = value
            End Set
        End Property
    End Class

End Namespace
