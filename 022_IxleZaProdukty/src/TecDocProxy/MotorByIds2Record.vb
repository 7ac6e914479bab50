' Pairs a motor id with two detail views of that motor: motorDetails as a MotorByIdRecord and
' motorDetails2 as a MotorDetailsRecord. It is the element type of MotorByIds2RecordSeq, which is
' the data of MotorByIds2Response.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIds2Record

        ''' <summary>
        ''' A plain Long with no IsNullable marking, so it is always written and reads 0 if never
        ''' set.
        ''' </summary>
        Private motorIdField As Long

        Private motorDetailsField As MotorByIdRecord

        Private motorDetails2Field As MotorDetailsRecord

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

        ''' <summary>
        ''' Either detail property may be Nothing independently of the other when the reply marks it
        ''' null, so test each one separately.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorDetails2() As MotorDetailsRecord
            Get
                Return Me.motorDetails2Field
            End Get
            Set(ByVal value As MotorDetailsRecord)
                Me.motorDetails2Field = value
            End Set
        End Property
    End Class

End Namespace
