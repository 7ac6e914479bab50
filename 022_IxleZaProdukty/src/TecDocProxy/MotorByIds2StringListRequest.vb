' Has the same shape as MotorByIds2Request, but motorIds is a StringList, so ids are supplied as
' strings and this class does no conversion on them. provider and motorDetails2 are value types
' that are always written. motorIds, country and lang may be Nothing, and they then go out marked
' null.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIds2StringListRequest

        ''' <summary>
        ''' Held as a StringList, and the class neither parses nor checks the strings, so text that
        ''' is not a number passes through unchanged.
        ''' </summary>
        Private motorIdsField As StringList

        Private providerField As Integer

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Always sent, and False unless a caller sets it.
        ''' </summary>
        Private motorDetails2Field As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorIds() As StringList
            Get
                Return Me.motorIdsField
            End Get
            Set(ByVal value As StringList)
                Me.motorIdsField = value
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' lang and country pass through unchanged and are sent marked null when Nothing.
        ''' </summary>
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
