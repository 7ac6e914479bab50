' Carries the second, extended detail view of a motor, reached through
' MotorByIds2Record.motorDetails2. Compared with MotorByIdRecord, it drops motorId, manuId,
' manuText and sellsTerm, and adds construction years, a motor number, fuel type and motor type;
' it keeps the power, cylinder and capacity values. Every numeric member is Nullable(Of Integer)
' and every property is marked IsNullable, so any value may arrive marked null and read as
' Nothing.
Namespace TecDocProxy

    <System.Serializable(), _
   System.Diagnostics.DebuggerStepThrough(), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
   Public Class MotorDetailsRecord

        Private powerKWField As System.Nullable(Of Integer)

        ''' <summary>
        ''' yearOfConstrFrom and yearOfConstrTo are separate Integers rather than a date type, and
        ''' nothing checks that From is not later than To. A reply that gives only the start leaves
        ''' yearOfConstrTo as Nothing, so the caller must handle an open range.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)

        Private cylinderField As System.Nullable(Of Integer)

        ''' <summary>
        ''' A Nullable(Of Integer), while motorCode is a String. The two are separate values, and
        ''' neither is derived from the other.
        ''' </summary>
        Private motorNumberField As System.Nullable(Of Integer)

        Private motorCodeField As String

        ''' <summary>
        ''' Held as a String, whereas MotorIdsByManuIdCriteriaRequest filters by a numeric
        ''' fuelTypeId. Nothing shown here maps one to the other.
        ''' </summary>
        Private fuelTypeField As String

        Private cylinderCapacityField As System.Nullable(Of Integer)

        ''' <summary>
        ''' As in MotorByIdRecord, power is held in both kW and HP with no conversion, and each
        ''' value comes from the reply on its own.
        ''' </summary>
        Private powerHPField As System.Nullable(Of Integer)

        Private yearOfConstrToField As System.Nullable(Of Integer)

        Private motorTypeField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerKWField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearOfConstrFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorNumber() As System.Nullable(Of Integer)
            Get
                Return Me.motorNumberField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.motorNumberField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set(ByVal value As String)
                Me.motorCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property fuelType() As String
            Get
                Return Me.fuelTypeField
            End Get
            Set(ByVal value As String)
                Me.fuelTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerHP() As System.Nullable(Of Integer)
            Get
                Return Me.powerHPField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerHPField = value
            End Set
        End Property

        ''' <summary>
        ''' Reading Value on a Nothing year throws InvalidOperationException. GetValueOrDefault
        ''' yields 0, which a caller must not mistake for a real year.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearOfConstrToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorType() As String
            Get
                Return Me.motorTypeField
            End Get
            Set(ByVal value As String)
                Me.motorTypeField = value
            End Set
        End Property
    End Class

End Namespace
