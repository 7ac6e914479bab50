' Top-level reply for the manufacturer-info lookup, holding a numeric status, its text and a
' ManufacturerInfosById2RecordSeq with the records. Callers read status first and then walk
' data.array, which may be Nothing at either level.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class ManufacturerInfosById2Response

        ''' <summary>
        ''' A plain Integer with no IsNullable marking, so it always has a value and reads as 0 on
        ''' an instance where it was never set.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        Private dataField As ManufacturerInfosById2RecordSeq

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

        ''' <summary>
        ''' Nullable in the XML. When it is null, data is Nothing and data.array must not be
        ''' dereferenced.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ManufacturerInfosById2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As ManufacturerInfosById2RecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

End Namespace
