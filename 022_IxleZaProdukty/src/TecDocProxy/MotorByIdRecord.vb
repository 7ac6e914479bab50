' Describes one motor as returned by the motor lookups: its id, manufacturer id and text, motor
' code, sales term, power in kW and HP, cylinder count and cylinder capacity. It is nested inside
' both MotorByIdsRecord and MotorByIds2Record as their motorDetails value, so one shape serves
' both list replies. Every property is marked IsNullable and every number is Nullable, so callers
' test each value before use. Its SOAP namespace is shared with all the other Motor classes in
' this set.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MotorByIdRecord

        ''' <summary>
        ''' Nullable here, while the enclosing MotorByIdsRecord and MotorByIds2Record carry their
        ''' own non-nullable motorId. Nothing makes the two values agree.
        ''' </summary>
        Private motorIdField As System.Nullable(Of Long)

        Private sellsTermField As String

        ''' <summary>
        ''' powerKW and powerHP are stored side by side with no conversion between them, so each
        ''' comes only from the reply, and setting one does not update the other. For example,
        ''' setting powerKW = 85 leaves powerHP at whatever it was, possibly Nothing.
        ''' </summary>
        Private powerKWField As System.Nullable(Of Integer)

        Private cylinderField As System.Nullable(Of Integer)

        Private motorCodeField As String

        Private manuIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Kept as delivered, with no unit conversion in this class.
        ''' </summary>
        Private cylinderCapacityField As System.Nullable(Of Integer)

        Private manuTextField As String

        Private powerHPField As System.Nullable(Of Integer)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.motorIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Free text passed through unchanged.
        ''' </summary>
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
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerKWField = value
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
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set(ByVal value As String)
                Me.motorCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable(Of Long) like motorId. Reading Value when it is Nothing throws, so use HasValue
        ''' or GetValueOrDefault.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.manuIdField = value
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
        Public Property manuText() As String
            Get
                Return Me.manuTextField
            End Get
            Set(ByVal value As String)
                Me.manuTextField = value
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
    End Class

End Namespace
