' Reply to a MarkByIdRequest, holding a numeric status, a status text and the MarkByIdRecordSeq of
' results. It has the same three-part shape as the other response classes here.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class MarkByIdResponse

        ''' <summary>
        ''' Not Nullable, so it cannot signal absence; an instance where it was never set reports 0.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        Private dataField As MarkByIdRecordSeq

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
        ''' May be Nothing when the reply marks data null, so check it before reading data.array or
        ''' data.empty.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As MarkByIdRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As MarkByIdRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

End Namespace
