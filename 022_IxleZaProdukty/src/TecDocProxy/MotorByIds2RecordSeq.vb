' Holds the MotorByIds2Record array of a MotorByIds2Response along with an empty flag that is
' stored, not computed.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIds2RecordSeq

        ''' <summary>
        ''' Never computed from arrayField, because the two are set separately. Also test array for
        ''' Nothing or zero length.
        ''' </summary>
        Private emptyField As Boolean

        Private arrayField As MotorByIds2Record()

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing when the element is marked null, so guard it before looping.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As MotorByIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As MotorByIds2Record())
                Me.arrayField = value
            End Set
        End Property
    End Class

End Namespace
