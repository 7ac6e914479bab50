' Has the same members as MotorByIds2Request, except that motorIds is a single Long rather than a
' LongList, so one id travels per request. The value-type members motorIds, provider and
' motorDetails2 are always written, while country and lang may go out marked null.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIds2SingleRequest

        ''' <summary>
        ''' Despite the plural name, this holds exactly one Long, and an instance where it was never
        ''' set sends 0 as the id.
        ''' </summary>
        Private motorIdsField As Long

        Private providerField As Integer

        Private countryField As String

        Private langField As String

        Private motorDetails2Field As Boolean

        Public Property motorIds() As Long
            Get
                Return Me.motorIdsField
            End Get
            Set(ByVal value As Long)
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

        ''' <summary>
        ''' A Nothing country is written as an element marked null rather than left out.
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Always sent, and False unless set, as in the list-based request classes.
        ''' </summary>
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
