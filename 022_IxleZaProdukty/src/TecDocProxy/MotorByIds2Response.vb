' Reply to the MotorByIds2 requests, holding a status code, a status text and a
' MotorByIds2RecordSeq whose array holds MotorByIds2Record items.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIds2Response

        ''' <summary>
        ''' A non-nullable Integer, so it always has a value, and it is 0 on an instance where it
        ''' was never set.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        Private dataField As MotorByIds2RecordSeq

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
        ''' Nothing when the reply marks data null, so test it before reading data.array. A data
        ''' that is not Nothing can still hold a Nothing array.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As MotorByIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As MotorByIds2RecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

End Namespace
