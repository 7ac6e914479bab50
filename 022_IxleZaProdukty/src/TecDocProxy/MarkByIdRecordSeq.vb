' Holds the MarkByIdRecord array of a MarkByIdResponse together with an empty flag.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class MarkByIdRecordSeq

        ''' <summary>
        ''' Set independently of arrayField, and nothing in the class keeps the two consistent.
        ''' Checking array for Nothing or zero length is the dependable test.
        ''' </summary>
        Private emptyField As Boolean

        Private arrayField() As MarkByIdRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing when the XML element is marked null, so guard it before looping.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As MarkByIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As MarkByIdRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

End Namespace
