' Reply shape for the MotorByIds lookups, holding a status, a status text and a
' MotorByIdsRecordSeq whose array holds MotorByIdsRecord items.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIdsResponse

        ''' <summary>
        ''' A non-nullable Integer, so an instance where it was never set reports 0 rather than
        ''' Nothing.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        Private dataField As MotorByIdsRecordSeq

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
        ''' Nothing when the reply marks data null. Guard both data and data.array before looping
        ''' over results.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As MotorByIdsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As MotorByIdsRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

End Namespace
