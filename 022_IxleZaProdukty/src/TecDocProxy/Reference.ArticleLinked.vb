' Declares the data classes that the XmlSerializer maps to and from SOAP-encoded messages about
' what an article is linked to: request classes the caller fills in, response classes, per-item
' records, and Seq wrappers that carry arrays of records. A reply is read by walking from a
' response's data member to its Seq, then the Seq's array, then each record, and for
' ArticleLinkedAllLinkingTargetsByIds2Record further down into five nested Seqs. No member
' validates, converts or computes anything: every property only reads or writes its private
' backing field. Nullable value types and IsNullable strings let a value that is absent in the
' message come back as Nothing, while plain Long, Integer and Boolean members keep their defaults
' of 0 or False when not set.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy

    ''' <summary>
    ''' Record for one linked vehicle, carried inside ArticleLinkedVehiclesByIdRecordSeq. Every
    ''' numeric member is Nullable, so a value the message marks nil reads back as Nothing rather
    ''' than 0; check HasValue or call GetValueOrDefault before arithmetic, because .Value on
    ''' Nothing throws InvalidOperationException. Ranges come as From/To pairs (year of
    ''' construction, power in kW, power in hp, assembled), and either end of a pair may be Nothing
    ''' independently of the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedVehiclesByIdRecord

        ''' <summary>
        ''' Upper end of the year range whose lower end is yearOfConstructionFromField; the class
        ''' stores both as received and never compares them, so From after To is passed through
        ''' unchanged.
        ''' </summary>
        Private yearOfConstructionToField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Kept as a raw String, unlike the Integer year fields; no parsing happens in this class,
        ''' so code that orders or compares assembly values must parse them itself.
        ''' </summary>
        Private assembledFromField As String

        Private powerHpToField As System.Nullable(Of Integer)

        Private powerHpFromField As System.Nullable(Of Integer)

        Private modelDescField As String

        Private tonnageField As System.Nullable(Of Integer)

        Private powerKwToField As System.Nullable(Of Integer)

        Private assembledToField As String

        Private carDescField As String

        Private constructionTypeField As String

        ''' <summary>
        ''' Ids here are Long, not Integer; narrowing one with CInt throws OverflowException for any
        ''' value above Integer.MaxValue, 2147483647.
        ''' </summary>
        Private modelIdField As System.Nullable(Of Long)

        Private powerKwFromField As System.Nullable(Of Integer)

        Private manuIdField As System.Nullable(Of Long)

        Private axisConfigurationField As String

        Private cylinderCapacityField As System.Nullable(Of Integer)

        Private carIdField As System.Nullable(Of Long)

        Private yearOfConstructionFromField As System.Nullable(Of Integer)

        Private manuDescField As String

        ''' <summary>
        ''' IsNullable:=True makes the serializer write a Nothing value as an element flagged nil
        ''' instead of dropping it, and read such an element back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionToField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.yearOfConstructionToField = value
            End Set
        End Property

        ''' <summary>
        ''' Same nil handling as the numeric members: a String property can come back as Nothing, so
        ''' calls such as .Trim or .Length on it need a Nothing check first.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assembledFrom() As String
            Get
                Return Me.assembledFromField
            End Get
            Set(value As String)
                Me.assembledFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpToField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.powerHpToField = value
            End Set
        End Property

        ''' <summary>
        ''' Lower end of the horsepower range; powerHpTo is its upper end, and the kW pair is stored
        ''' separately with no conversion between kW and hp done here.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpFromField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.powerHpFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelDesc() As String
            Get
                Return Me.modelDescField
            End Get
            Set(value As String)
                Me.modelDescField = value
            End Set
        End Property

        ''' <summary>
        ''' When the message carries tonnage as nil this returns Nothing, and in Visual Basic
        ''' Nothing + 1 on a Nullable(Of Integer) yields Nothing, not 1, so sums over several
        ''' records silently become Nothing unless GetValueOrDefault is used.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnage() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.tonnageField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwToField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.powerKwToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assembledTo() As String
            Get
                Return Me.assembledToField
            End Get
            Set(value As String)
                Me.assembledToField = value
            End Set
        End Property

        ''' <summary>
        ''' Descriptive text set alongside carId; the two are independent fields, so either may be
        ''' filled while the other is Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carDesc() As String
            Get
                Return Me.carDescField
            End Get
            Set(value As String)
                Me.carDescField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionType() As String
            Get
                Return Me.constructionTypeField
            End Get
            Set(value As String)
                Me.constructionTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' One of three Long ids on this record (modelId, manuId, carId); each is Nullable on its
        ''' own, so a record can carry a carId while modelId is Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                Return Me.modelIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.modelIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwFromField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.powerKwFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.manuIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfiguration() As String
            Get
                Return Me.axisConfigurationField
            End Get
            Set(value As String)
                Me.axisConfigurationField = value
            End Set
        End Property

        ''' <summary>
        ''' A comparison such as cylinderCapacity &gt; 1600 gives Nothing when this is Nothing, and
        ''' an If statement treats that as False, so records without a capacity silently fall into
        ''' the Else branch.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.cylinderCapacityField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.carIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Lower end of the year range paired with yearOfConstructionTo; a filter like From &lt;=
        ''' 2005 And To &gt;= 2005 evaluates to Nothing, treated as False, whenever either end is
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionFromField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.yearOfConstructionFromField = value
            End Set
        End Property

        ''' <summary>
        ''' Manufacturer text paired with manuId; the motor record uses the same member names, while
        ''' ArticleLinkedAllLinkingTargetManufacturerRecord calls its text manuName.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuDesc() As String
            Get
                Return Me.manuDescField
            End Get
            Set(value As String)
                Me.manuDescField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wrapper through which a list of vehicle records travels. empty is a plain Boolean and array
    ''' a separately settable array, and the class does not keep the two in step, so readers should
    ''' test array for Nothing and for Length 0 rather than rely on empty alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedVehiclesByIdRecordSeq

        Private emptyField As Boolean

        Private arrayField() As ArticleLinkedVehiclesByIdRecord

        ''' <summary>
        ''' empty carries no SoapElement setting and, as a value type, cannot be Nothing, so it is
        ''' written on every serialization; a new instance reports False even though its array is
        ''' still Nothing.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter hands back the stored array reference, so assigning to an element through it
        ''' changes what this Seq holds, and replacing the whole array means assigning through the
        ''' setter.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedVehiclesByIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As ArticleLinkedVehiclesByIdRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Record for one linked motor. Unlike the vehicle record it holds single power values, powerKw
    ''' and powerHp, rather than From/To ranges, plus a cylinder count, a cylinder capacity, a
    ''' motorCode string and manufacturer id and text. All numbers are Nullable and behave as
    ''' described for the vehicle record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedMotorsByIdRecord

        Private motorIdField As System.Nullable(Of Long)

        Private assembledToField As String

        Private assembledFromField As String

        ''' <summary>
        ''' Cylinder count, stored apart from cylinderCapacityField; a Nothing in one says nothing
        ''' about the other.
        ''' </summary>
        Private cylinderField As System.Nullable(Of Integer)

        Private motorCodeField As String

        Private manuIdField As System.Nullable(Of Long)

        Private cylinderCapacityField As System.Nullable(Of Integer)

        Private manuDescField As String

        Private powerKwField As System.Nullable(Of Integer)

        Private powerHpField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Long id for the motor; like the other ids it may be Nothing, so code that keys a
        ''' dictionary on it must first skip or handle records where HasValue is False.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.motorIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assembledTo() As String
            Get
                Return Me.assembledToField
            End Get
            Set(value As String)
                Me.assembledToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assembledFrom() As String
            Get
                Return Me.assembledFromField
            End Get
            Set(value As String)
                Me.assembledFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.cylinderField = value
            End Set
        End Property

        ''' <summary>
        ''' Free text kept exactly as received; the class does no trimming or case folding, so
        ''' lookups that compare codes need to normalise both sides themselves.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set(value As String)
                Me.motorCodeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.manuIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.cylinderCapacityField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuDesc() As String
            Get
                Return Me.manuDescField
            End Get
            Set(value As String)
                Me.manuDescField = value
            End Set
        End Property

        ''' <summary>
        ''' powerKw and powerHp are stored independently with no conversion between them, so one may
        ''' be set while the other is Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKw() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.powerKwField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHp() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.powerHpField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Seq wrapper for motor records with the same empty/array pair as the vehicle Seq; the two
    ''' fields are set separately and nothing here ties empty to the array's length.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedMotorsByIdRecordSeq

        Private emptyField As Boolean

        Private arrayField() As ArticleLinkedMotorsByIdRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored array reference itself; a Nothing here is possible even when empty is
        ''' False, so check before looping with For Each.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedMotorsByIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As ArticleLinkedMotorsByIdRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Record for one attribute attached to an article link. The value is held in attrValue as a
    ''' String whatever attrType says, with attrUnit beside it, so any numeric reading is left to
    ''' the caller. Two flags are Nullable(Of Boolean) and the id, block number and successor id are
    ''' Nullable(Of Long).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ImmediateAttributsLinkedElementsRecord

        ''' <summary>
        ''' Three-state flag: True, False or Nothing. Writing If rec.attrIsConditional Then treats
        ''' Nothing as False, so test HasValue when "not given" must be told apart from False.
        ''' </summary>
        Private attrIsConditionalField As System.Nullable(Of Boolean)

        Private attrUnitField As String

        Private attrIdField As System.Nullable(Of Long)

        Private attrTypeField As String

        Private attrSuccessorIdField As System.Nullable(Of Long)

        Private attrBlockNoField As System.Nullable(Of Long)

        Private attrIsIntervalField As System.Nullable(Of Boolean)

        Private attrShortNameField As String

        ''' <summary>
        ''' Kept as text even for numeric attributes; parsing with Double.Parse uses the current
        ''' culture, so a decimal point may be read differently than in the message unless an
        ''' invariant culture is passed.
        ''' </summary>
        Private attrValueField As String

        Private attrNameField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrIsConditional() As System.Nullable(Of Boolean)
            Get
                Return Me.attrIsConditionalField
            End Get
            Set(value As System.Nullable(Of Boolean))
                Me.attrIsConditionalField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrUnit() As String
            Get
                Return Me.attrUnitField
            End Get
            Set(value As String)
                Me.attrUnitField = value
            End Set
        End Property

        ''' <summary>
        ''' Long id of the attribute; Nullable, so a nil id reads back as Nothing and grouping code
        ''' should decide how to treat such rows.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrId() As System.Nullable(Of Long)
            Get
                Return Me.attrIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.attrIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrType() As String
            Get
                Return Me.attrTypeField
            End Get
            Set(value As String)
                Me.attrTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Another Nullable Long alongside attrId; the class holds no link between the two values
        ''' and resolves nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrSuccessorId() As System.Nullable(Of Long)
            Get
                Return Me.attrSuccessorIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.attrSuccessorIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Block number as a Nullable Long; records sharing a value are not grouped or ordered by
        ''' this class, so any grouping is done by the caller.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrBlockNo() As System.Nullable(Of Long)
            Get
                Return Me.attrBlockNoField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.attrBlockNoField = value
            End Set
        End Property

        ''' <summary>
        ''' Same three-state behaviour as attrIsConditional: Nothing, True and False are all
        ''' possible and must be told apart by HasValue.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrIsInterval() As System.Nullable(Of Boolean)
            Get
                Return Me.attrIsIntervalField
            End Get
            Set(value As System.Nullable(Of Boolean))
                Me.attrIsIntervalField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrShortName() As String
            Get
                Return Me.attrShortNameField
            End Get
            Set(value As String)
                Me.attrShortNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrValue() As String
            Get
                Return Me.attrValueField
            End Get
            Set(value As String)
                Me.attrValueField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrName() As String
            Get
                Return Me.attrNameField
            End Get
            Set(value As String)
                Me.attrNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Seq wrapper for attribute records, with the same empty flag and independently set array as
    ''' the other Seq classes in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ImmediateAttributsLinkedElementsRecordSeq

        Private emptyField As Boolean

        Private arrayField() As ImmediateAttributsLinkedElementsRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ImmediateAttributsLinkedElementsRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As ImmediateAttributsLinkedElementsRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps AxleByIdRecord items. Its SoapType namespace differs from the article types above it,
    ''' and the namespace forms part of the encoded type name the serializer matches, so it has to
    ''' stay as declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleByIdRecordSeq

        Private emptyField As Boolean

        Private arrayField() As AxleByIdRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' Array of AxleByIdRecord; may be Nothing on a deserialized instance even when empty is
        ''' False.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleByIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As AxleByIdRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One result per requested article link. articleLinkId and linkingTargetId are plain Longs
    ''' that cannot be Nothing and read 0 on a hand-built instance, while five Seq members carry the
    ''' linked axles, immediate attributes, marks, motors and vehicles. Any of those Seqs may be
    ''' Nothing, so each must be checked before its array is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2Record

        ''' <summary>
        ''' Non-nullable Long, the same type as LinkedArticlePair.articleLinkId, so values from this
        ''' record and from the pairs sent can be compared directly without unwrapping.
        ''' </summary>
        Private articleLinkIdField As Long

        Private linkedAxlesField As AxleByIdRecordSeq

        ''' <summary>
        ''' Filled only when the service returns attributes; a Nothing here has to be handled even
        ''' if other Seqs on the same record are present.
        ''' </summary>
        Private linkedArticleImmediateAttributsField As ImmediateAttributsLinkedElementsRecordSeq

        Private linkedMarksField As MarkByIdRecordSeq

        Private linkingTargetIdField As Long

        Private linkedMotorsField As ArticleLinkedMotorsByIdRecordSeq

        Private linkedVehiclesField As ArticleLinkedVehiclesByIdRecordSeq

        ''' <summary>
        ''' No SoapElement setting: as a value type it cannot be Nothing and is written on every
        ''' serialization, as 0 when never assigned.
        ''' </summary>
        Public Property articleLinkId() As Long
            Get
                Return Me.articleLinkIdField
            End Get
            Set(value As Long)
                Me.articleLinkIdField = value
            End Set
        End Property

        ''' <summary>
        ''' May be Nothing; reading linkedAxles.array without a check throws NullReferenceException
        ''' for such records.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedAxles() As AxleByIdRecordSeq
            Get
                Return Me.linkedAxlesField
            End Get
            Set(value As AxleByIdRecordSeq)
                Me.linkedAxlesField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedArticleImmediateAttributs() As ImmediateAttributsLinkedElementsRecordSeq
            Get
                Return Me.linkedArticleImmediateAttributsField
            End Get
            Set(value As ImmediateAttributsLinkedElementsRecordSeq)
                Me.linkedArticleImmediateAttributsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedMarks() As MarkByIdRecordSeq
            Get
                Return Me.linkedMarksField
            End Get
            Set(value As MarkByIdRecordSeq)
                Me.linkedMarksField = value
            End Set
        End Property

        ''' <summary>
        ''' Like articleLinkId, a plain Long with no nil form, so a record with neither id set reads
        ''' 0 for both.
        ''' </summary>
        Public Property linkingTargetId() As Long
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As Long)
                Me.linkingTargetIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Reuses the motor Seq type, so motors here are read exactly as in
        ''' ArticleLinkedMotorsByIdRecordSeq.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedMotors() As ArticleLinkedMotorsByIdRecordSeq
            Get
                Return Me.linkedMotorsField
            End Get
            Set(value As ArticleLinkedMotorsByIdRecordSeq)
                Me.linkedMotorsField = value
            End Set
        End Property

        ''' <summary>
        ''' Reuses the vehicle Seq type; its records have Nullable members throughout, so values
        ''' need HasValue checks as described on ArticleLinkedVehiclesByIdRecord.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedVehicles() As ArticleLinkedVehiclesByIdRecordSeq
            Get
                Return Me.linkedVehiclesField
            End Get
            Set(value As ArticleLinkedVehiclesByIdRecordSeq)
                Me.linkedVehiclesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Seq wrapper for the per-link results, carried in the data member of
    ''' ArticleLinkedAllLinkingTargetsByIds2Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2RecordSeq

        Private emptyField As Boolean

        Private arrayField() As ArticleLinkedAllLinkingTargetsByIds2Record

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedAllLinkingTargetsByIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set(value As ArticleLinkedAllLinkingTargetsByIds2Record())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply shape holding a status code, status text and the data Seq of per-link results. status
    ''' is a plain Integer and always present, while data may be Nothing independently of it; the
    ''' class gives no meaning to any status value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2Response

        ''' <summary>
        ''' Plain Integer, so a hand-built response reads 0 here unless set.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        Private dataField As ArticleLinkedAllLinkingTargetsByIds2RecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
            End Set
        End Property

        ''' <summary>
        ''' Entry point for reading results: data, then data.array, then each record's Seqs, with a
        ''' Nothing check at each step.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleLinkedAllLinkingTargetsByIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ArticleLinkedAllLinkingTargetsByIds2RecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Input pair naming one article link by two Long ids. Both are value types, so a pair whose
    ''' ids are never assigned is sent as 0 and 0 rather than left out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class LinkedArticlePair

        Private articleLinkIdField As Long

        Private linkingTargetIdField As Long

        Public Property articleLinkId() As Long
            Get
                Return Me.articleLinkIdField
            End Get
            Set(value As Long)
                Me.articleLinkIdField = value
            End Set
        End Property

        Public Property linkingTargetId() As Long
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As Long)
                Me.linkingTargetIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Seq wrapper the caller fills before sending. With two pairs, array would have Length 2 and
    ''' empty would be set to False by hand, since the class does not derive one from the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class LinkedArticlePairSeq

        Private emptyField As Boolean

        Private arrayField() As LinkedArticlePair

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' The array is sent exactly as assigned, so duplicate pairs, if present, are sent twice;
        ''' the class does no de-duplication.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As LinkedArticlePair()
            Get
                Return Me.arrayField
            End Get
            Set(value As LinkedArticlePair())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request carrying the article id, provider number, country, language, target type, the list
    ''' of article link pairs, and the immediateAttributs switch. Strings and the pair Seq may be
    ''' Nothing and then go out as nil elements, while articleId, provider and immediateAttributs
    ''' are value types that are always written with whatever they hold.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2Request

        Private linkedArticlePairsField As LinkedArticlePairSeq

        Private countryField As String

        Private articleIdField As Long

        Private langField As String

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Plain Boolean; leaving it unset sends False.
        ''' </summary>
        Private immediateAttributsField As Boolean

        ''' <summary>
        ''' Holds the LinkedArticlePairSeq built by the caller; if left Nothing it is written as a
        ''' nil element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedArticlePairs() As LinkedArticlePairSeq
            Get
                Return Me.linkedArticlePairsField
            End Get
            Set(value As LinkedArticlePairSeq)
                Me.linkedArticlePairsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' Not Nullable: forgetting to set it sends 0 rather than omitting the element.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set(value As Long)
                Me.articleIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Plain Integer like articleId, sent as 0 when never assigned.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        ''' <summary>
        ''' Free string passed through unchanged; no list of allowed values is checked here.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean switch with no nil form; its value is written as is.
        ''' </summary>
        Public Property immediateAttributs() As Boolean
            Get
                Return Me.immediateAttributsField
            End Get
            Set(value As Boolean)
                Me.immediateAttributsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Manufacturer entry with a Nullable Long id and a name. The text member is called manuName
    ''' here, where the vehicle and motor records use manuDesc for their manufacturer text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetManufacturerRecord

        Private manuNameField As String

        Private manuIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set(value As String)
                Me.manuNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable like the other ids; code building a lookup keyed on it must handle entries
        ''' where HasValue is False.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.manuIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Seq wrapper for manufacturer entries, carried in the data member of
    ''' ArticleLinkedAllLinkingTargetManufacturerResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetManufacturerRecordSeq

        Private emptyField As Boolean

        Private arrayField() As ArticleLinkedAllLinkingTargetManufacturerRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedAllLinkingTargetManufacturerRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As ArticleLinkedAllLinkingTargetManufacturerRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply shape with the same status, statusText and data layout as the other responses here,
    ''' data holding manufacturer entries; data may be Nothing whatever status holds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetManufacturerResponse

        Private statusField As Integer

        Private statusTextField As String

        Private dataField As ArticleLinkedAllLinkingTargetManufacturerRecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleLinkedAllLinkingTargetManufacturerRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ArticleLinkedAllLinkingTargetManufacturerRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request with four members, all non-collections: provider and articleId as plain value types
    ''' that are always written, country and linkingTargetType as strings that go out as nil when
    ''' Nothing. Unlike the other two requests it has no lang member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetManufacturerRequest

        Private providerField As Integer

        Private countryField As String

        Private linkingTargetTypeField As String

        Private articleIdField As Long

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Plain Long, sent as 0 when never assigned.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set(value As Long)
                Me.articleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result naming one link target by article link id, target id and target type. The two ids are
    ''' Nullable here, unlike the plain Longs of LinkedArticlePair, so copying one into a pair needs
    ''' .Value, which throws InvalidOperationException when it is Nothing, or GetValueOrDefault,
    ''' which would send 0 instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetRecord

        Private articleLinkIdField As System.Nullable(Of Long)

        Private linkingTargetIdField As System.Nullable(Of Long)

        Private linkingTargetTypeField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.articleLinkIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as the raw string received; callers comparing it against a type string they send
        ''' need to match case and spelling themselves.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Seq wrapper for target records, carried in the data member of
    ''' ArticleLinkedAllLinkingTargetResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetRecordSeq

        Private emptyField As Boolean

        Private arrayField() As ArticleLinkedAllLinkingTargetRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedAllLinkingTargetRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As ArticleLinkedAllLinkingTargetRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply shape with status, statusText and a data Seq of target records; as with the other
    ''' responses, check data and data.array for Nothing before looping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetResponse

        Private statusField As Integer

        Private statusTextField As String

        Private dataField As ArticleLinkedAllLinkingTargetRecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleLinkedAllLinkingTargetRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ArticleLinkedAllLinkingTargetRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request in which articleId and provider are plain value types, while linkingTargetId and
    ''' linkingTargetManuId are Nullable. Leaving either Nullable member as Nothing sends a nil
    ''' element, which on the wire is not the same as sending 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTarget2Request

        Private countryField As String

        Private articleIdField As Long

        Private langField As String

        ''' <summary>
        ''' Nullable, unlike linkingTargetId on LinkedArticlePair; Nothing here is encoded as nil
        ''' rather than as 0.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Nullable Long manufacturer id; like linkingTargetIdField it is sent as nil when left
        ''' Nothing.
        ''' </summary>
        Private linkingTargetManuIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set(value As Long)
                Me.articleIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning 0 sends the number 0, whereas assigning Nothing sends a nil element, so leave
        ''' it Nothing when no target id is meant.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetIdField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Same Nothing versus 0 distinction as linkingTargetId: set it only when a manufacturer id
        ''' is actually meant.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetManuId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetManuIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetManuIdField = value
            End Set
        End Property
    End Class

End Namespace
