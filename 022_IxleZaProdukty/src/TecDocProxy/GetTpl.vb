' Defines the SOAP-encoded message classes for an axle-selection service. Request classes hold
' search criteria or axle ids together with language, country and a provider number. Response
' classes hold an Integer status, a status text and a data payload. Each payload is a record
' sequence that pairs an empty flag with an array of records, and the AxleByIds2 records nest
' further detail records and sequences. All classes are property bags over private fields with no
' logic or shared state, so the XML serializer alone decides how values move. Class and property
' names become type and element names in the message, so renaming one changes the wire format.
Imports Core
Imports Core.Shared


Namespace TecDocProxy

    ''' <summary>
    ''' Response of the variant 3 type and manufacturer axle-id search. Serializable allows runtime
    ''' serialization apart from the SOAP mapping. DesignerCategory code keeps design tools from
    ''' opening the class in a designer, and DebuggerStepThrough makes the debugger step over its
    ''' accessors. SoapType places the encoded type in the given namespace under the class name,
    ''' since no TypeName is set. Every later class carries the same attributes with the same
    ''' meaning.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByTypeManCriteria3Response

        ''' <summary>
        ''' An Integer has no nil form, so the status element is always written, and on reading a
        ''' missing element leaves the default 0; what particular codes mean is not defined in these
        ''' classes.
        ''' </summary>
        Private statusField As Integer
        Private statusTextField As String
        ''' <summary>
        ''' Holds the result sequence; it is Nothing when the message carries a nil or missing data
        ''' element, so a caller must test it before touching data.array.
        ''' </summary>
        Private dataField As AxleIdByTypeManCriteria3RecordSeq

        ''' <summary>
        ''' The XML serializer creates instances through a parameterless constructor while reading a
        ''' message, so any constructor with parameters added later must sit beside this one, not
        ''' replace it.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' No SoapElement attribute: the element is named after the property by default, and an
        ''' Integer needs no nil handling.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=True makes the serializer write a Nothing value as an element marked xsi:nil
        ''' rather than leave it out, and read such an element back as Nothing; the same attribute
        ''' on later members works the same way.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(ByVal value As String)
                Me.statusTextField = value
            End Set
        End Property

        ''' <summary>
        ''' No ElementName is given, so the element is named after the property; renaming data,
        ''' status or statusText changes what the serializer writes and expects.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property data() As AxleIdByTypeManCriteria3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As AxleIdByTypeManCriteria3RecordSeq)
                Me.dataField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' API call AxleIdByTypeManCriteria3 request info object.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class AxleIdByTypeManCriteria3Request

        ''' <summary>
        ''' The criteria are nullable so each can be left unset: a Nothing value goes out as a nil
        ''' element, which on the wire is distinct from an explicit 0.
        ''' </summary>
        Private axleTypeIdField As Long?
        ''' <summary>
        ''' Integer? rather than Integer so that an unset year travels as nil; an assigned number is
        ''' passed through unchanged.
        ''' </summary>
        Private yearOfConstructionField As Integer?
        ''' <summary>
        ''' Strings are references, so lang, like axleDescription below, is Nothing until assigned
        ''' and is then sent as nil.
        ''' </summary>
        Private langField As String
        Private modelIdField As Long?
        Private axleDescriptionField As String
        Private manuIdField As Long?
        ''' <summary>
        ''' Three states: True, False and Nothing. Nothing is sent as nil and so differs on the wire
        ''' from an explicit False.
        ''' </summary>
        Private searchExactField As Boolean?
        ''' <summary>
        ''' The one member of this request that cannot be Nothing: it is always sent, and an
        ''' instance whose provider was never assigned sends 0.
        ''' </summary>
        Private providerField As Integer
        Private brakeSizeIdField As Long?
        Private axleStyleIdField As Long?

        ''' <summary>
        ''' Assigns nothing, so a new request starts with every nullable criterion Nothing and
        ''' provider 0; the caller sets only the criteria it wants before the request is serialized.
        ''' </summary>
        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleTypeId() As Long?
            Get
                Return Me.axleTypeIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleTypeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstruction() As Integer?
            Get
                Return Me.yearOfConstructionField
            End Get
            Set(ByVal value As Integer?)
                Me.yearOfConstructionField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property modelId() As Long?
            Get
                Return Me.modelIdField
            End Get
            Set(ByVal value As Long?)
                Me.modelIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleDescription() As String
            Get
                Return Me.axleDescriptionField
            End Get
            Set(ByVal value As String)
                Me.axleDescriptionField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property manuId() As Long?
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As Long?)
                Me.manuIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Of the two type and manufacturer request variants, only this one has searchExact.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property searchExact() As Boolean?
            Get
                Return Me.searchExactField
            End Get
            Set(ByVal value As Boolean?)
                Me.searchExactField = value
            End Set
        End Property

        ''' <summary>
        ''' No SoapElement attribute here: an Integer cannot be Nothing, so no nil handling is
        ''' needed, and the element name still defaults to provider.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property brakeSizeId() As Long?
            Get
                Return Me.brakeSizeIdField
            End Get
            Set(ByVal value As Long?)
                Me.brakeSizeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleStyleId() As Long?
            Get
                Return Me.axleStyleIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleStyleIdField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One hit of the variant 2 search, carrying only an axle id. The id is Long?, so a record can
    ''' arrive with a nil id; test HasValue before reading Value, which throws
    ''' InvalidOperationException on Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByTypeManCriteria2Record

        Private axleIdField As Long?

        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleId() As Long?
            Get
                Return Me.axleIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleIdField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Wraps the variant 2 hit list as two independent members, empty and array. The class does not
    ''' keep them consistent with each other, so code that reads it has to handle array being
    ''' Nothing whatever empty holds.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByTypeManCriteria2RecordSeq

        ''' <summary>
        ''' A Boolean without nil form: always written, and False when the element is missing from
        ''' an incoming message.
        ''' </summary>
        Private emptyField As Boolean
        ''' <summary>
        ''' A nil array element deserializes to Nothing, not to an empty array, so a For Each over
        ''' array needs a Nothing check first.
        ''' </summary>
        Private arrayField() As AxleIdByTypeManCriteria2Record

        Public Sub New()
        End Sub

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property array() As AxleIdByTypeManCriteria2Record()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As AxleIdByTypeManCriteria2Record())
                Me.arrayField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Same status, statusText and data layout as AxleIdByTypeManCriteria3Response. Only the type
    ''' of data differs, so the two responses cannot be read through one shared type.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByTypeManCriteria2Response

        Private statusField As Integer
        Private statusTextField As String
        ''' <summary>
        ''' Nothing when the message has no data; in a populated reply the hits are reached as
        ''' data.array(i).axleId.
        ''' </summary>
        Private dataField As AxleIdByTypeManCriteria2RecordSeq

        Public Sub New()
        End Sub

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(ByVal value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property data() As AxleIdByTypeManCriteria2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As AxleIdByTypeManCriteria2RecordSeq)
                Me.dataField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Variant 2 of the type and manufacturer criteria request. Compared with variant 3 above,
    ''' manuId is a plain Long and there is no searchExact member; the other criteria have the same
    ''' names, types and nil handling.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByTypeManCriteria2Request

        Private axleTypeIdField As Long?
        Private yearOfConstructionField As Integer?
        Private langField As String
        Private modelIdField As Long?
        Private axleDescriptionField As String
        ''' <summary>
        ''' Not nullable in this variant, so a manufacturer id is always sent, and a request built
        ''' without setting it sends 0.
        ''' </summary>
        Private manuIdField As Long
        Private providerField As Integer
        Private brakeSizeIdField As Long?
        Private axleStyleIdField As Long?

        ''' <summary>
        ''' Leaves every criterion at its default: the nullable ones Nothing, and manuId and
        ''' provider 0.
        ''' </summary>
        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleTypeId() As Long?
            Get
                Return Me.axleTypeIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleTypeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstruction() As Integer?
            Get
                Return Me.yearOfConstructionField
            End Get
            Set(ByVal value As Integer?)
                Me.yearOfConstructionField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property modelId() As Long?
            Get
                Return Me.modelIdField
            End Get
            Set(ByVal value As Long?)
                Me.modelIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleDescription() As String
            Get
                Return Me.axleDescriptionField
            End Get
            Set(ByVal value As String)
                Me.axleDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' Carries no IsNullable attribute because a Long cannot be Nothing; changing it to Long?
        ''' would make an unset value travel as nil instead of 0.
        ''' </summary>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As Long)
                Me.manuIdField = value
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

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property brakeSizeId() As Long?
            Get
                Return Me.brakeSizeIdField
            End Get
            Set(ByVal value As Long?)
                Me.brakeSizeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleStyleId() As Long?
            Get
                Return Me.axleStyleIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleStyleIdField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Single hit of the key-number lookup; like the type and manufacturer records, it holds only a
    ''' nullable axle id.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByKeyNumberRecord

        Private axleIdField As Long?

        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleId() As Long?
            Get
                Return Me.axleIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleIdField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Hit list for the key-number lookup, with the same independent empty flag and array as the
    ''' other sequences.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByKeyNumberRecordSeq

        Private emptyField As Boolean
        ''' <summary>
        ''' Nothing when the reply carries a nil array; index it only after checking for Nothing and
        ''' Length.
        ''' </summary>
        Private arrayField() As AxleIdByKeyNumberRecord

        Public Sub New()
        End Sub

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property array() As AxleIdByKeyNumberRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As AxleIdByKeyNumberRecord())
                Me.arrayField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Reply to a key-number lookup: check status and statusText, then read the axle ids from
    ''' data.array after the Nothing checks described above.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByKeyNumberResponse

        Private statusField As Integer
        Private statusTextField As String
        Private dataField As AxleIdByKeyNumberRecordSeq

        Public Sub New()
        End Sub

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(ByVal value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property data() As AxleIdByKeyNumberRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As AxleIdByKeyNumberRecordSeq)
                Me.dataField = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Request object for calling the AxleIdByKeyNumber API.
    '''</summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleIdByKeyNumberRequest

        ''' <summary>
        ''' manuId and provider are value types, so they are always sent, with 0 when unset;
        ''' country, lang and searchPattern are strings sent as nil when Nothing.
        ''' </summary>
        Private manuIdField As Long
        Private providerField As Integer
        Private countryField As String
        Private langField As String
        ''' <summary>
        ''' The search text is passed through as assigned, with no trimming or pattern handling in
        ''' this class.
        ''' </summary>
        Private searchPatternField As String

        Public Sub New()
        End Sub

        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As Long)
                Me.manuIdField = value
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

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property searchPattern() As String
            Get
                Return Me.searchPatternField
            End Get
            Set(ByVal value As String)
                Me.searchPatternField = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Request object for calling the AxleByIds API.
    '''</summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleByIdsStringListRequest

        ''' <summary>
        ''' The ids travel as a StringList, so several axles can be requested at once, each as text;
        ''' this class neither parses nor checks the entries.
        ''' </summary>
        Private axleIdsField As StringList
        Private providerField As Integer
        Private countryField As String
        Private langField As String

        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleIds() As StringList
            Get
                Return Me.axleIdsField
            End Get
            Set(ByVal value As StringList)
                Me.axleIdsField = value
            End Set
        End Property

        ''' <summary>
        ''' Always sent, and 0 if never assigned, like the provider member of every request class
        ''' here.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

    End Class

    '''<summary>
    '''Request object for calling the AxleByIds2 API.
    '''</summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleByIds2StringListRequest

        ''' <summary>
        ''' Extends the AxleByIds request with the Boolean switches wheelbases, bodyTypes and
        ''' axleDetails2. Booleans have no nil form, so each switch is sent on every request and
        ''' stays False unless the caller sets it to True.
        ''' </summary>
        Private wheelbasesField As Boolean
        Private countryField As String
        Private langField As String
        Private bodyTypesField As Boolean
        Private axleDetails2Field As Boolean
        ''' <summary>
        ''' Same StringList form of axleIds as in AxleByIdsStringListRequest;
        ''' AxleByIds2SingleRequest reuses this element name for one Long.
        ''' </summary>
        Private axleIdsField As StringList
        Private providerField As Integer

        Public Sub New()
        End Sub

        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set(ByVal value As Boolean)
                Me.wheelbasesField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

        Public Property bodyTypes() As Boolean
            Get
                Return Me.bodyTypesField
            End Get
            Set(ByVal value As Boolean)
                Me.bodyTypesField = value
            End Set
        End Property

        Public Property axleDetails2() As Boolean
            Get
                Return Me.axleDetails2Field
            End Get
            Set(ByVal value As Boolean)
                Me.axleDetails2Field = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleIds() As StringList
            Get
                Return Me.axleIdsField
            End Get
            Set(ByVal value As StringList)
                Me.axleIdsField = value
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

    '''<summary>
    '''Request object for calling the AxleByIds2 API with a single axle ID.
    '''</summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleByIds2SingleRequest

        ''' <summary>
        ''' Same members as AxleByIds2StringListRequest, except that axleIds holds a single Long.
        ''' Because the property keeps the name axleIds, the element written is named as in the list
        ''' variant; renaming it to a singular form would change that element name.
        ''' </summary>
        Private wheelbasesField As Boolean
        Private countryField As String
        Private langField As String
        Private bodyTypesField As Boolean
        Private axleDetails2Field As Boolean
        ''' <summary>
        ''' A Long cannot be unset, so a request whose axle id was never assigned sends 0.
        ''' </summary>
        Private axleIdsField As Long
        Private providerField As Integer

        Public Sub New()
        End Sub

        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set(ByVal value As Boolean)
                Me.wheelbasesField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
            End Set
        End Property

        Public Property bodyTypes() As Boolean
            Get
                Return Me.bodyTypesField
            End Get
            Set(ByVal value As Boolean)
                Me.bodyTypesField = value
            End Set
        End Property

        Public Property axleDetails2() As Boolean
            Get
                Return Me.axleDetails2Field
            End Get
            Set(ByVal value As Boolean)
                Me.axleDetails2Field = value
            End Set
        End Property

        ''' <summary>
        ''' Plural name for a single value; the name is what the serializer writes, so it stays as
        ''' long as the message format expects axleIds.
        ''' </summary>
        Public Property axleIds() As Long
            Get
                Return Me.axleIdsField
            End Get
            Set(ByVal value As Long)
                Me.axleIdsField = value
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
    ''' One wheelbase entry: an axle position id, its name and a wheelbase value. Each is nullable,
    ''' so a position can arrive with any of them nil.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleWheelbasesRecord

        Private axlePositionIdField As Long?
        Private wheelbaseField As Integer?
        Private axlePositionNameField As String

        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axlePositionId() As Long?
            Get
                Return Me.axlePositionIdField
            End Get
            Set(ByVal value As Long?)
                Me.axlePositionIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property wheelbase() As Integer?
            Get
                Return Me.wheelbaseField
            End Get
            Set(ByVal value As Integer?)
                Me.wheelbaseField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axlePositionName() As String
            Get
                Return Me.axlePositionNameField
            End Get
            Set(ByVal value As String)
                Me.axlePositionNameField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Sequence of wheelbase entries, built like the other record sequences with an empty flag and
    ''' an array.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleWheelbasesRecordSeq

        Private emptyField As Boolean
        Private arrayField() As AxleWheelbasesRecord

        Public Sub New()
        End Sub

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property array() As AxleWheelbasesRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As AxleWheelbasesRecord())
                Me.arrayField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Detailed description of one axle. Most attributes arrive as text: hub system, body type,
    ''' brake type, description, type, model, style, manufacturer and wheel mount. Year of
    ''' construction, axle load and drive height come as separate nullable From and To numbers,
    ''' beside a single trackGauge number.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class AxleDetailsByIdRecord

        ''' <summary>
        ''' Range bounds are independent nullable members, so a range can be open at either end:
        ''' with yearOfConstrFrom set and yearOfConstrTo Nothing, the record carries only the lower
        ''' value. The class does not relate the two bounds.
        ''' </summary>
        Private yearOfConstrFromField As Integer?
        Private hubSystemField As String
        Private axleBodyTypeField As String
        Private axleIdField As Long?
        Private brakeTypeField As String
        Private axleDescriptionField As String
        Private axleTypeField As String
        Private axleModelField As String
        Private axleStyleField As String
        Private driveHeightToField As Integer?
        Private yearOfConstrToField As Integer?
        ''' <summary>
        ''' Named axleLoadTo here but axleLoadUpto in AxleByIdRecord; each spelling is its own
        ''' element name, so code copying between the two records has to map them by hand.
        ''' </summary>
        Private axleLoadToField As Integer?
        Private axleLoadFromField As Integer?
        Private trackGaugeField As Integer?
        Private axleManufacturerField As String
        Private driveHeightFromField As Integer?
        Private wheelMountField As String

        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstrFrom() As Integer?
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set(ByVal value As Integer?)
                Me.yearOfConstrFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property hubSystem() As String
            Get
                Return Me.hubSystemField
            End Get
            Set(ByVal value As String)
                Me.hubSystemField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleBodyType() As String
            Get
                Return Me.axleBodyTypeField
            End Get
            Set(ByVal value As String)
                Me.axleBodyTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleId() As Long?
            Get
                Return Me.axleIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property brakeType() As String
            Get
                Return Me.brakeTypeField
            End Get
            Set(ByVal value As String)
                Me.brakeTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleDescription() As String
            Get
                Return Me.axleDescriptionField
            End Get
            Set(ByVal value As String)
                Me.axleDescriptionField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleType() As String
            Get
                Return Me.axleTypeField
            End Get
            Set(ByVal value As String)
                Me.axleTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleModel() As String
            Get
                Return Me.axleModelField
            End Get
            Set(ByVal value As String)
                Me.axleModelField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleStyle() As String
            Get
                Return Me.axleStyleField
            End Get
            Set(ByVal value As String)
                Me.axleStyleField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property driveHeightTo() As Integer?
            Get
                Return Me.driveHeightToField
            End Get
            Set(ByVal value As Integer?)
                Me.driveHeightToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstrTo() As Integer?
            Get
                Return Me.yearOfConstrToField
            End Get
            Set(ByVal value As Integer?)
                Me.yearOfConstrToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleLoadTo() As Integer?
            Get
                Return Me.axleLoadToField
            End Get
            Set(ByVal value As Integer?)
                Me.axleLoadToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleLoadFrom() As Integer?
            Get
                Return Me.axleLoadFromField
            End Get
            Set(ByVal value As Integer?)
                Me.axleLoadFromField = value
            End Set
        End Property

        ''' <summary>
        ''' A single nullable number rather than a From and To pair, unlike the range members around
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property trackGauge() As Integer?
            Get
                Return Me.trackGaugeField
            End Get
            Set(ByVal value As Integer?)
                Me.trackGaugeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleManufacturer() As String
            Get
                Return Me.axleManufacturerField
            End Get
            Set(ByVal value As String)
                Me.axleManufacturerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property driveHeightFrom() As Integer?
            Get
                Return Me.driveHeightFromField
            End Get
            Set(ByVal value As Integer?)
                Me.driveHeightFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property wheelMount() As String
            Get
                Return Me.wheelMountField
            End Get
            Set(ByVal value As String)
                Me.wheelMountField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Sequence of detail records; AxleByIds2Record holds one of these as axleDetails2.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleDetailsByIdRecordSeq

        Private emptyField As Boolean
        Private arrayField() As AxleDetailsByIdRecord

        Public Sub New()
        End Sub

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property array() As AxleDetailsByIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As AxleDetailsByIdRecord())
                Me.arrayField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Result for one requested axle in the AxleByIds2 reply. It bundles the axle id, a single
    ''' AxleByIdRecord as axleDetails, a body-type sequence as bodyType, a detail sequence as
    ''' axleDetails2, and the Booleans bodyTypes and details2. Each reference member may be Nothing
    ''' in a reply.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleByIds2Record

        Private wheelbasesField As Boolean
        Private axleIdField As Long?
        Private axleDetailsField As AxleByIdRecord
        Private bodyTypesField As Boolean
        ''' <summary>
        ''' The sequence is named bodyType in the singular, while the Boolean beside it is
        ''' bodyTypes. Both are element names, so swapping or merging them breaks reading the reply.
        ''' </summary>
        Private bodyTypeField As AxleKeyNumbersRecordSeq
        Private axleDetails2Field As AxleDetailsByIdRecordSeq
        ''' <summary>
        ''' The Boolean in the record is details2, whereas the request switch is named axleDetails2,
        ''' the same name the record uses for the detail sequence. Keep the names apart when mapping
        ''' request switches to record members.
        ''' </summary>
        Private details2Field As Boolean

        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleId() As Long?
            Get
                Return Me.axleIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleIdField = value
            End Set
        End Property

        ''' <summary>
        ''' A single AxleByIdRecord, not a sequence, so an entry holds at most one basic record; it
        ''' is Nothing when the reply sends nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleDetails() As AxleByIdRecord
            Get
                Return Me.axleDetailsField
            End Get
            Set(ByVal value As AxleByIdRecord)
                Me.axleDetailsField = value
            End Set
        End Property

        Public Property bodyTypes() As Boolean
            Get
                Return Me.bodyTypesField
            End Get
            Set(ByVal value As Boolean)
                Me.bodyTypesField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property bodyType() As AxleKeyNumbersRecordSeq
            Get
                Return Me.bodyTypeField
            End Get
            Set(ByVal value As AxleKeyNumbersRecordSeq)
                Me.bodyTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleDetails2() As AxleDetailsByIdRecordSeq
            Get
                Return Me.axleDetails2Field
            End Get
            Set(ByVal value As AxleDetailsByIdRecordSeq)
                Me.axleDetails2Field = value
            End Set
        End Property

        Public Property details2() As Boolean
            Get
                Return Me.details2Field
            End Get
            Set(ByVal value As Boolean)
                Me.details2Field = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Basic identification of one axle: ids for the axle, axle type, model and manufacturer. Some
    ''' are paired with display text, such as modelName, manuName and manuShortName, and there are
    ''' load and construction-year ranges.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class AxleByIdRecord

        Private manuNameField As String
        Private yearOfConstrFromField As Integer?
        Private axleIdField As Long?
        Private axleDescriptionField As String
        ''' <summary>
        ''' The upper load bound is named axleLoadUpto here, not axleLoadTo as in
        ''' AxleDetailsByIdRecord; the property name is the element name, so the spelling must stay.
        ''' </summary>
        Private axleLoadUptoField As Integer?
        Private yearOfConstrToField As Integer?
        Private modelNameField As String
        Private axleTypeIdField As Long?
        Private manuShortNameField As String
        Private axleLoadFromField As Integer?
        Private modelIdField As Long?
        ''' <summary>
        ''' Nullable, so the manufacturer id can be nil while manuName has text, or the reverse;
        ''' read each independently.
        ''' </summary>
        Private manuIdField As Long?

        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set(ByVal value As String)
                Me.manuNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstrFrom() As Integer?
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set(ByVal value As Integer?)
                Me.yearOfConstrFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleId() As Long?
            Get
                Return Me.axleIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleDescription() As String
            Get
                Return Me.axleDescriptionField
            End Get
            Set(ByVal value As String)
                Me.axleDescriptionField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleLoadUpto() As Integer?
            Get
                Return Me.axleLoadUptoField
            End Get
            Set(ByVal value As Integer?)
                Me.axleLoadUptoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstrTo() As Integer?
            Get
                Return Me.yearOfConstrToField
            End Get
            Set(ByVal value As Integer?)
                Me.yearOfConstrToField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property modelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set(ByVal value As String)
                Me.modelNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleTypeId() As Long?
            Get
                Return Me.axleTypeIdField
            End Get
            Set(ByVal value As Long?)
                Me.axleTypeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property manuShortName() As String
            Get
                Return Me.manuShortNameField
            End Get
            Set(ByVal value As String)
                Me.manuShortNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleLoadFrom() As Integer?
            Get
                Return Me.axleLoadFromField
            End Get
            Set(ByVal value As Integer?)
                Me.axleLoadFromField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property modelId() As Long?
            Get
                Return Me.modelIdField
            End Get
            Set(ByVal value As Long?)
                Me.modelIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property manuId() As Long?
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As Long?)
                Me.manuIdField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Sequence of AxleByIds2Record entries, each carrying its own axleId, with the usual
    ''' independent empty flag.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class AxleByIds2RecordSeq

        Private emptyField As Boolean
        Private arrayField() As AxleByIds2Record

        Public Sub New()
        End Sub

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' Indexing array(0) on a reply without entries fails unless array is first checked for
        ''' Nothing and for a Length above 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property array() As AxleByIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As AxleByIds2Record())
                Me.arrayField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Top level of the AxleByIds2 reply. Reaching a nested value, for example the manufacturer
    ''' name of the first axle, walks data, data.array(0), its axleDetails and then manuName. Each
    ''' step before manuName can be Nothing, so each needs a check.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class AxleByIds2Response

        Private statusField As Integer
        Private statusTextField As String
        ''' <summary>
        ''' Nothing when the reply carries no data; testing it is the first of those checks.
        ''' </summary>
        Private dataField As AxleByIds2RecordSeq

        Public Sub New()
        End Sub

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(ByVal value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property data() As AxleByIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As AxleByIds2RecordSeq)
                Me.dataField = value
            End Set
        End Property

    End Class

End Namespace
