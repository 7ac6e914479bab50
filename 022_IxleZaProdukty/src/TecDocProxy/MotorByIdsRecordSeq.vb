' Holds the MotorByIdsRecord array inside a MotorByIdsResponse together with an empty flag.
Namespace TecDocProxy

    <System.Serializable(), _
   System.Diagnostics.DebuggerStepThrough(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
   Public Class MotorByIdsRecordSeq

        ''' <summary>
        ''' Set on its own and never computed from arrayField, so a reader should also test array
        ''' for Nothing or zero length.
        ''' </summary>
        Private emptyField As Boolean

        Private arrayField As MotorByIdsRecord()

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing when the XML marks it null, so guard it before looping.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As MotorByIdsRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As MotorByIdsRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

End Namespace
