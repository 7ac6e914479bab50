' Holds the serializable data classes that XmlSerializer maps to and from SOAP-encoded messages
' for looking up several cars by id. Two request types each carry a LongList of car ids plus
' option flags and language and country strings. Two response types each wrap a status code, a
' status text and a record sequence. A caller reads a result by going from the response's data, to
' that sequence's array, to each per-car record, and then into that record's own nested records
' and sequences; any step along the way can be Nothing. Every property only reads or writes its
' private backing field, so no class validates, copies or links its values, and keeping them
' consistent falls to the code that fills or reads them. Option Strict Off allows implicit
' narrowing conversions and late binding in code compiled from this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy

    ''' <summary>
    ''' Wraps a list of Long ids as an empty flag plus an array, the shape both request types use
    ''' for carIds. The two members are stored independently: setting array to Nothing or to a
    ''' zero-length array leaves empty unchanged, and setting empty to True does not clear array. A
    ''' caller filling one must therefore set both to agree, for example array = {1001, 1002} with
    ''' empty = False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")> _
    Public Class LongList

        ''' <summary>
        ''' A plain Boolean with no SoapElement attribute, so it is always written, and written as
        ''' False when never set.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' The array property's getter hands back this same array, not a copy. A caller who edits
        ''' its elements after assigning it therefore changes what the next serialization sends.
        ''' </summary>
        Private arrayField() As Long

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=True makes the serializer write a Nothing array as an element marked xsi:nil
        ''' instead of leaving it out, so the element is present in every message.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As Long()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As Long())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One axle entry, made of four text members. Nothing in it ties the entry to a car id; which
    ''' car it belongs to is known only from the VehicleByIds2Record whose axles sequence holds it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class AxleByCarIdRecord

        Private axleDescriptionField As String

        Private axlePositionField As String

        Private axleModelField As String

        Private axleManufacturerField As String

        ''' <summary>
        ''' This property and the three below keep text exactly as received. Nothing here trims,
        ''' parses or checks it, and a nil element leaves the value as Nothing rather than an empty
        ''' string.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axleDescription() As String
            Get
                Return Me.axleDescriptionField
            End Get
            Set(ByVal value As String)
                Me.axleDescriptionField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axlePosition() As String
            Get
                Return Me.axlePositionField
            End Get
            Set(ByVal value As String)
                Me.axlePositionField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axleModel() As String
            Get
                Return Me.axleModelField
            End Get
            Set(ByVal value As String)
                Me.axleModelField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axleManufacturer() As String
            Get
                Return Me.axleManufacturerField
            End Get
            Set(ByVal value As String)
                Me.axleManufacturerField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same empty-plus-array shape as LongList, here for axle records. Code reading it must handle
    ''' array being Nothing even when empty is False, because nothing here makes the two agree.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class AxleByCarIdRecordSeq

        Private emptyField As Boolean

        Private arrayField() As AxleByCarIdRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored array itself, so a loop over it sees the records in the
        ''' order deserialization placed them.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As AxleByCarIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As AxleByCarIdRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request for details of several cars at once. carIds names the cars, and lang, country,
    ''' countriesCarSelection and countryUserSetting carry settings as strings. Seven of the Boolean
    ''' members match by name, apart from letter case in wheelbases, the nested members of
    ''' VehicleByIds2Record. None of the Booleans or provider is nullable, so a newly created
    ''' request sends every flag as False and provider as 0; there is no way to leave one out of the
    ''' message.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIds2Request

        Private motorCodesField As Boolean

        Private axlesField As Boolean

        Private cabsField As Boolean

        Private vehicleDetails2Field As Boolean

        ''' <summary>
        ''' Sent as given; nothing here checks the language code's format or whether it is empty.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Holds a reference to the caller's LongList, not a copy. Changing that list's array after
        ''' assigning it changes what this request sends.
        ''' </summary>
        Private carIdsField As LongList

        Private countryUserSettingField As String

        Private vehicleTermsField As Boolean

        Private countriesCarSelectionField As String

        Private countryField As String

        Private wheelbasesField As Boolean

        Private countryGroupFlagField As Boolean

        Private secondaryTypesField As Boolean

        ''' <summary>
        ''' An Integer with no nullable wrapper, so an unset provider goes out as 0. This code
        ''' attaches no meaning to the number.
        ''' </summary>
        Private providerField As Integer

        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set(ByVal value As Boolean)
                Me.motorCodesField = value
            End Set
        End Property

        Public Property axles() As Boolean
            Get
                Return Me.axlesField
            End Get
            Set(ByVal value As Boolean)
                Me.axlesField = value
            End Set
        End Property

        Public Property cabs() As Boolean
            Get
                Return Me.cabsField
            End Get
            Set(ByVal value As Boolean)
                Me.cabsField = value
            End Set
        End Property

        Public Property vehicleDetails2() As Boolean
            Get
                Return Me.vehicleDetails2Field
            End Get
            Set(ByVal value As Boolean)
                Me.vehicleDetails2Field = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing string is sent as a nil element, while an empty string is sent as an empty
        ''' element. The two values therefore reach the service differently.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' If carIds is Nothing, the whole list goes out as nil. If it is a LongList whose array is
        ''' Nothing, only the inner array element is nil and the empty flag is still written.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property carIds() As LongList
            Get
                Return Me.carIdsField
            End Get
            Set(ByVal value As LongList)
                Me.carIdsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set(ByVal value As String)
                Me.countryUserSettingField = value
            End Set
        End Property

        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set(ByVal value As Boolean)
                Me.vehicleTermsField = value
            End Set
        End Property

        ''' <summary>
        ''' countriesCarSelection, country and countryUserSetting are three separate strings; none
        ''' is derived from another here, so each must be set on its own.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set(ByVal value As String)
                Me.countriesCarSelectionField = value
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

        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set(ByVal value As Boolean)
                Me.wheelbasesField = value
            End Set
        End Property

        ''' <summary>
        ''' The only Boolean in this request with no matching member on VehicleByIds2Record.
        ''' </summary>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set(ByVal value As Boolean)
                Me.countryGroupFlagField = value
            End Set
        End Property

        Public Property secondaryTypes() As Boolean
            Get
                Return Me.secondaryTypesField
            End Get
            Set(ByVal value As Boolean)
                Me.secondaryTypesField = value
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
    End Class

    ''' <summary>
    ''' One car's result in a VehicleByIds2 response. carId is a plain Long, so it reads as 0 if the
    ''' message lacks it, while every other member is a reference that may be Nothing. Two detail
    ''' shapes sit side by side, vehicleDetails2 (VehicleDetailsRecord) and vehicleDetails
    ''' (VehicleByIdRecord), together with vehicleTerms. These are independent members and nothing
    ''' copies values between them, so the nullable carId inside vehicleDetails or vehicleTerms is
    ''' never checked against this one.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIds2Record

        ''' <summary>
        ''' Each sequence member here is its own empty-plus-array wrapper. To reach an item, test
        ''' the member for Nothing, then its array, before indexing.
        ''' </summary>
        Private motorCodesField As MotorCodesByCarIdRecordSeq

        Private axlesField As AxleByCarIdRecordSeq

        Private cabsField As CabsByCarIdRecordSeq

        Private vehicleDetails2Field As VehicleDetailsRecord

        Private vehicleDetailsField As VehicleByIdRecord

        Private secondaryTypesField As SecondaryTypesByCarIdRecordSeq

        Private carIdField As Long

        Private wheelBasesField As WheelBasesByCarIdRecordSeq

        Private vehicleTermsField As VehicleByIdWithTermRecord

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorCodes() As MotorCodesByCarIdRecordSeq
            Get
                Return Me.motorCodesField
            End Get
            Set(ByVal value As MotorCodesByCarIdRecordSeq)
                Me.motorCodesField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axles() As AxleByCarIdRecordSeq
            Get
                Return Me.axlesField
            End Get
            Set(ByVal value As AxleByCarIdRecordSeq)
                Me.axlesField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cabs() As CabsByCarIdRecordSeq
            Get
                Return Me.cabsField
            End Get
            Set(ByVal value As CabsByCarIdRecordSeq)
                Me.cabsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property vehicleDetails2() As VehicleDetailsRecord
            Get
                Return Me.vehicleDetails2Field
            End Get
            Set(ByVal value As VehicleDetailsRecord)
                Me.vehicleDetails2Field = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property vehicleDetails() As VehicleByIdRecord
            Get
                Return Me.vehicleDetailsField
            End Get
            Set(ByVal value As VehicleByIdRecord)
                Me.vehicleDetailsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property secondaryTypes() As SecondaryTypesByCarIdRecordSeq
            Get
                Return Me.secondaryTypesField
            End Get
            Set(ByVal value As SecondaryTypesByCarIdRecordSeq)
                Me.secondaryTypesField = value
            End Set
        End Property

        ''' <summary>
        ''' Not nullable and carrying no SoapElement attribute, so this always appears in the
        ''' message, as 0 when unset.
        ''' </summary>
        Public Property carId() As Long
            Get
                Return Me.carIdField
            End Get
            Set(ByVal value As Long)
                Me.carIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property wheelBases() As WheelBasesByCarIdRecordSeq
            Get
                Return Me.wheelBasesField
            End Get
            Set(ByVal value As WheelBasesByCarIdRecordSeq)
                Me.wheelBasesField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property vehicleTerms() As VehicleByIdWithTermRecord
            Get
                Return Me.vehicleTermsField
            End Get
            Set(ByVal value As VehicleByIdWithTermRecord)
                Me.vehicleTermsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the per-car records of a VehicleByIds2Response in the order deserialization produced
    ''' them. Nothing here sorts them, removes duplicate car ids or indexes them by carId, so
    ''' finding one car's record means scanning the array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIds2RecordSeq

        Private emptyField As Boolean

        Private arrayField() As VehicleByIds2Record

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As VehicleByIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As VehicleByIds2Record())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result wrapper whose status and statusText are set from the message and not interpreted
    ''' here. Checking status, and checking data for Nothing, is left to the caller. Reaching one
    ''' car's axles goes through data, then data.array(i), then .axles, then .axles.array, and each
    ''' of these can be Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIds2Response

        Private statusField As Integer

        Private statusTextField As String

        Private dataField As VehicleByIds2RecordSeq

        ''' <summary>
        ''' A plain Integer, so a message without a status reads as 0. Nothing here separates a
        ''' missing status from a real 0.
        ''' </summary>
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As VehicleByIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As VehicleByIds2RecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Core data for one vehicle type. Every numeric member is Nullable, so a nil element is kept
    ''' as "no value" (HasValue False) instead of turning into 0. Ranges come as From/To pairs for
    ''' year of construction and for power in kW and in HP. Nothing checks that From is not above To
    ''' or that the kW and HP values agree, and either end of a pair can be missing on its own, for
    ''' example yearOfConstrFrom with a value and yearOfConstrTo Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIdRecord

        Private yearOfConstrFromField As System.Nullable(Of Integer)

        Private powerHpToField As System.Nullable(Of Integer)

        Private powerHpFromField As System.Nullable(Of Integer)

        Private ccmTechField As System.Nullable(Of Integer)

        Private tonnageField As System.Nullable(Of Integer)

        Private yearOfConstrToField As System.Nullable(Of Integer)

        Private powerKwToField As System.Nullable(Of Integer)

        ''' <summary>
        ''' The ids (modId, manuId, carId) are Nullable(Of Long), while the measures and years are
        ''' Nullable(Of Integer).
        ''' </summary>
        Private modIdField As System.Nullable(Of Long)

        Private constructionTypeField As String

        Private powerKwFromField As System.Nullable(Of Integer)

        Private manuIdField As System.Nullable(Of Long)

        Private axisConfigurationField As String

        Private carIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Reading .Value when HasValue is False throws InvalidOperationException. Callers should
        ''' test HasValue, or use GetValueOrDefault when 0 is an acceptable substitute.
        ''' </summary>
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
        Public Property powerHpTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerHpToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerHpFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerHpFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property ccmTech() As System.Nullable(Of Integer)
            Get
                Return Me.ccmTechField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.ccmTechField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property tonnage() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.tonnageField = value
            End Set
        End Property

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
        Public Property powerKwTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerKwToField = value
            End Set
        End Property

        ''' <summary>
        ''' A Long, the same width as the ids in LongList, so an id read here can be put into a
        ''' carIds-style list without narrowing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.modIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property constructionType() As String
            Get
                Return Me.constructionTypeField
            End Get
            Set(ByVal value As String)
                Me.constructionTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerKwFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerKwFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.manuIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Free text kept as received; nothing here parses the axis configuration into numbers.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axisConfiguration() As String
            Get
                Return Me.axisConfigurationField
            End Get
            Set(ByVal value As String)
                Me.axisConfigurationField = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable here but a plain Long on VehicleByIds2Record and VehicleByIdsRecord. A missing
        ''' value therefore shows as Nothing in this record and as 0 in those.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.carIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Names and ids for one vehicle: modelName, manuName and carType as text, beside modId, manuId
    ''' and carId as nullable Longs. Text and ids are stored separately, so a name can be present
    ''' while its id is Nothing, or the reverse; nothing here looks one up from the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIdWithTermRecord

        Private modelNameField As String

        Private manuNameField As String

        Private modIdField As System.Nullable(Of Long)

        Private manuIdField As System.Nullable(Of Long)

        Private carIdField As System.Nullable(Of Long)

        Private carTypeField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property modelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set(ByVal value As String)
                Me.modelNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set(ByVal value As String)
                Me.manuNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.modIdField = value
            End Set
        End Property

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
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.carIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a string with no fixed set of values checked here.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set(ByVal value As String)
                Me.carTypeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A smaller multi-car request. It shares carIds, lang, country, countryUserSetting, provider,
    ''' motorCodes and vehicleTerms with VehicleByIds2Request and adds passengerCarDetails. Its
    ''' three Booleans match by name the members of VehicleByIdsRecord, and vehicleDetails has no
    ''' matching flag. Unset Booleans go out as False and provider as 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIdsRequest

        Private motorCodesField As Boolean

        Private countryField As String

        Private passengerCarDetailsField As Boolean

        Private langField As String

        Private providerField As Integer

        ''' <summary>
        ''' The same LongList type as VehicleByIds2Request.carIds, so one list object can be
        ''' assigned to both requests. Both then refer to that one object, and a change made through
        ''' either shows in the other.
        ''' </summary>
        Private carIdsField As LongList

        Private countryUserSettingField As String

        Private vehicleTermsField As Boolean

        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set(ByVal value As Boolean)
                Me.motorCodesField = value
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

        Public Property passengerCarDetails() As Boolean
            Get
                Return Me.passengerCarDetailsField
            End Get
            Set(ByVal value As Boolean)
                Me.passengerCarDetailsField = value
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

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property carIds() As LongList
            Get
                Return Me.carIdsField
            End Get
            Set(ByVal value As LongList)
                Me.carIdsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set(ByVal value As String)
                Me.countryUserSettingField = value
            End Set
        End Property

        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set(ByVal value As Boolean)
                Me.vehicleTermsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Descriptive data for one passenger car: text for names, types and systems, and nullable
    ''' Integers for counts, capacities, power and years. Capacity appears twice, as
    ''' cylinderCapacityCcm and cylinderCapacityLiter, and so does power, as powerKW and powerHP.
    ''' Each is stored as received and none is computed from another, so they can disagree, or one
    ''' can be Nothing while the other has a value.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class PassengerCarDetailsRecord

        Private manuNameField As String

        Private powerKWField As System.Nullable(Of Integer)

        Private yearOfConstructionToField As System.Nullable(Of Integer)

        Private impulsionTypeField As String

        Private valvesField As System.Nullable(Of Integer)

        Private modelNameField As String

        Private typeNameField As String

        ''' <summary>
        ''' An Integer, so it cannot carry a fractional part; message text such as 1.6 for this
        ''' element would fail to parse during deserialization.
        ''' </summary>
        Private cylinderCapacityLiterField As System.Nullable(Of Integer)

        Private constructionTypeField As String

        Private cylinderField As System.Nullable(Of Integer)

        Private fuelTypeProcessField As String

        Private fuelTypeField As String

        Private typeNumberField As System.Nullable(Of Integer)

        Private brakeSystemField As String

        Private cylinderCapacityCcmField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Pairs with yearOfConstructionTo. As in VehicleByIdRecord, the two ends are independent
        ''' and unchecked against each other.
        ''' </summary>
        Private yearOfConstructionFromField As System.Nullable(Of Integer)

        Private powerHPField As System.Nullable(Of Integer)

        Private motorTypeField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set(ByVal value As String)
                Me.manuNameField = value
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
        Public Property yearOfConstructionTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearOfConstructionToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property impulsionType() As String
            Get
                Return Me.impulsionTypeField
            End Get
            Set(ByVal value As String)
                Me.impulsionTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property valves() As System.Nullable(Of Integer)
            Get
                Return Me.valvesField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.valvesField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property modelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set(ByVal value As String)
                Me.modelNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property typeName() As String
            Get
                Return Me.typeNameField
            End Get
            Set(ByVal value As String)
                Me.typeNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cylinderCapacityLiter() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityLiterField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityLiterField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property constructionType() As String
            Get
                Return Me.constructionTypeField
            End Get
            Set(ByVal value As String)
                Me.constructionTypeField = value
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
        Public Property fuelTypeProcess() As String
            Get
                Return Me.fuelTypeProcessField
            End Get
            Set(ByVal value As String)
                Me.fuelTypeProcessField = value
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
        Public Property typeNumber() As System.Nullable(Of Integer)
            Get
                Return Me.typeNumberField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.typeNumberField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brakeSystem() As String
            Get
                Return Me.brakeSystemField
            End Get
            Set(ByVal value As String)
                Me.brakeSystemField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cylinderCapacityCcm() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityCcmField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityCcmField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property yearOfConstructionFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearOfConstructionFromField = value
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

    ''' <summary>
    ''' One car's result in a VehicleByIds response. Like VehicleByIds2Record, it keeps carId as a
    ''' non-nullable Long, 0 when the element is missing, beside reference members that may each be
    ''' Nothing. It uses the same VehicleByIdRecord, MotorCodesByCarIdRecordSeq and
    ''' VehicleByIdWithTermRecord types, so code that reads those parts works for records of both
    ''' response shapes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIdsRecord

        Private vehicleDetailsField As VehicleByIdRecord

        Private motorCodesField As MotorCodesByCarIdRecordSeq

        Private carIdField As Long

        ''' <summary>
        ''' Present only in this record shape. VehicleByIds2Record has no passengerCarDetails
        ''' member.
        ''' </summary>
        Private passengerCarDetailsField As PassengerCarDetailsRecord

        Private vehicleTermsField As VehicleByIdWithTermRecord

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property vehicleDetails() As VehicleByIdRecord
            Get
                Return Me.vehicleDetailsField
            End Get
            Set(ByVal value As VehicleByIdRecord)
                Me.vehicleDetailsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorCodes() As MotorCodesByCarIdRecordSeq
            Get
                Return Me.motorCodesField
            End Get
            Set(ByVal value As MotorCodesByCarIdRecordSeq)
                Me.motorCodesField = value
            End Set
        End Property

        Public Property carId() As Long
            Get
                Return Me.carIdField
            End Get
            Set(ByVal value As Long)
                Me.carIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property passengerCarDetails() As PassengerCarDetailsRecord
            Get
                Return Me.passengerCarDetailsField
            End Get
            Set(ByVal value As PassengerCarDetailsRecord)
                Me.passengerCarDetailsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property vehicleTerms() As VehicleByIdWithTermRecord
            Get
                Return Me.vehicleTermsField
            End Get
            Set(ByVal value As VehicleByIdWithTermRecord)
                Me.vehicleTermsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same empty-plus-array shape as the other sequences. The array may be Nothing whatever the
    ''' empty flag says, so test it before looping.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIdsRecordSeq

        Private emptyField As Boolean

        Private arrayField() As VehicleByIdsRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As VehicleByIdsRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As VehicleByIdsRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same status, statusText and data layout as VehicleByIds2Response, but with data typed as
    ''' VehicleByIdsRecordSeq. The two response classes share no base class other than Object, so
    ''' strongly typed code handling both needs a branch for each type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class VehicleByIdsResponse

        Private statusField As Integer

        Private statusTextField As String

        Private dataField As VehicleByIdsRecordSeq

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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As VehicleByIdsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As VehicleByIdsRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

End Namespace
