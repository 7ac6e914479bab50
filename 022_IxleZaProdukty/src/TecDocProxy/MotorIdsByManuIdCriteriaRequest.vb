' Request body that filters one manufacturer's motors by optional criteria: sales term, a cylinder
' capacity range, a year, a power range with a type selector, a fuel type id and a motor code,
' plus country and lang. manuId, carType and provider are plain value types that are always
' written. Every other member is marked IsNullable, so leaving it Nothing sends an element marked
' null instead of a value. The class only stores values; it checks no ranges and fills no
' defaults. For example, New MotorIdsByManuIdCriteriaRequest() with nothing set sends manuId 0,
' carType 0, provider 0 and all eleven other members as null.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorIdsByManuIdCriteriaRequest

        Private sellsTermField As String

        ''' <summary>
        ''' cylinderCapacityFrom and cylinderCapacityTo are set independently. No code here checks
        ''' that From does not exceed To, and either bound may be left Nothing.
        ''' </summary>
        Private cylinderCapacityFromField As System.Nullable(Of Integer)

        Private yearOfConstructionField As System.Nullable(Of Integer)

        Private langField As String

        ''' <summary>
        ''' Nullable(Of Boolean) has three states, True, False and Nothing: Nothing goes out marked
        ''' null, and the other two as a Boolean value. It is stored beside powerFrom and powerTo
        ''' but does not alter their numbers.
        ''' </summary>
        Private powerHpTypeField As System.Nullable(Of Boolean)

        ''' <summary>
        ''' powerTo and powerFrom are stored as given with no ordering check. For example, powerFrom
        ''' = 100 with powerTo = 50 is sent unchanged.
        ''' </summary>
        Private powerToField As System.Nullable(Of Integer)

        Private powerFromField As System.Nullable(Of Integer)

        Private countryField As String

        ''' <summary>
        ''' A numeric Nullable(Of Long), unlike the String fuelType of MotorDetailsRecord.
        ''' </summary>
        Private fuelTypeIdField As System.Nullable(Of Long)

        Private motorCodeField As String

        ''' <summary>
        ''' A non-nullable Long with no IsNullable marking, so it is always sent, and a caller that
        ''' forgets to set it sends 0.
        ''' </summary>
        Private manuIdField As Long

        ''' <summary>
        ''' carType and provider are plain Integers that are always written, as 0 when never set.
        ''' </summary>
        Private carTypeField As Integer

        Private providerField As Integer

        Private cylinderCapacityToField As System.Nullable(Of Integer)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set(ByVal value As String)
                Me.sellsTermField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityFromField = value
            End Set
        End Property

        ''' <summary>
        ''' A single year, not a range, and Nothing sends it marked null.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearOfConstructionField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.powerHpTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.fuelTypeIdField = value
            End Set
        End Property

        ''' <summary>
        ''' motorCode goes out as given, with no trimming or case change.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set(ByVal value As String)
                Me.motorCodeField = value
            End Set
        End Property

        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As Long)
                Me.manuIdField = value
            End Set
        End Property

        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set(ByVal value As Integer)
                Me.carTypeField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityToField = value
            End Set
        End Property
    End Class

End Namespace
