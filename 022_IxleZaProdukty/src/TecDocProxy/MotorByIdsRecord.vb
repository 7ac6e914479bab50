' Pairs a motor id with its MotorByIdRecord details. It is the item type of MotorByIdsRecordSeq
' and, unlike MotorByIds2Record, has no motorDetails2 member.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIdsRecord

        ''' <summary>
        ''' A non-nullable Long that is always written. A null motorDetails can still arrive beside
        ''' a valid id, so check motorDetails for Nothing.
        ''' </summary>
        Private motorIdField As Long

        Private motorDetailsField As MotorByIdRecord

        Public Property motorId() As Long
            Get
                Return Me.motorIdField
            End Get
            Set(ByVal value As Long)
                Me.motorIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorDetails() As MotorByIdRecord
            Get
                Return Me.motorDetailsField
            End Get
            Set(ByVal value As MotorByIdRecord)
                Me.motorDetailsField = value
            End Set
        End Property
    End Class

End Namespace
