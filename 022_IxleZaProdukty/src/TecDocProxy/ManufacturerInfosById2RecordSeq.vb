' Wraps the ManufacturerInfosById2Record items carried in a response's data element, pairing a
' Boolean empty flag with the record array.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class ManufacturerInfosById2RecordSeq

        ''' <summary>
        ''' Stored separately from arrayField and never derived from it. A reader should therefore
        ''' also check array for Nothing or zero length rather than trust this flag alone.
        ''' </summary>
        Private emptyField As Boolean

        Private arrayField() As ManufacturerInfosById2Record

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As ManufacturerInfosById2Record()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As ManufacturerInfosById2Record())
                Me.arrayField = value
            End Set
        End Property
    End Class

End Namespace
