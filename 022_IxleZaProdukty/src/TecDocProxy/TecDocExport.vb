' Plain data classes that carry the parameters and results of calls to a remote SOAP service; the
' .NET XmlSerializer reads and writes them in SOAP-encoded form. Request classes hold the call
' parameters. Most Response classes hold an Integer status, a statusText string and a data object.
' That data object is a RecordSeq wrapper pairing an empty flag with an array of Record rows, so
' rows are read as response.data.array(i). Every property only reads or writes its backing field,
' so nothing checks ranges, keeps the empty flag in step with the array or copies arrays. The SOAP
' attributes decide how each value appears on the wire, including whether Nothing is written as a
' nil element; both Namespace blocks add to the same namespace.
Namespace TecDocProxy
''' <summary>
''' Reply type for MotorManufacturers2: a status pair describing the outcome, and data carrying the
''' rows. The class only stores what the serializer reads from the reply and never checks that
''' status and data agree, so a caller decides from status and statusText whether to use data, and
''' must allow data to be Nothing. Serializable also permits binary serialization, and
''' DebuggerStepThrough makes the debugger step over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class MotorManufacturers2Response
    
    ''' <summary>
    ''' Plain Integer status code, so it reads 0 when the reply carries no value; nothing in these
    ''' classes gives meaning to particular codes.
    ''' </summary>
    Private statusField As Integer
    
    ''' <summary>
    ''' Marked nullable, so Nothing is written as a nil element rather than left out, and a reply
    ''' may leave it Nothing.
    ''' </summary>
    Private statusTextField As String
    
    ''' <summary>
    ''' Holds the wrapper, not the array itself. Both data and data.array can be Nothing, so callers
    ''' test each level before indexing into the rows.
    ''' </summary>
    Private dataField As MotorManufacturers2RecordSeq
    
    Public Property status() As Integer
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property statusText() As String
        Get
            Return Me.statusTextField
        End Get
        Set
            Me.statusTextField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored wrapper object itself, so a caller that changes its flag or array changes
    ''' this response as well.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property data() As MotorManufacturers2RecordSeq
        Get
            Return Me.dataField
        End Get
        Set
            Me.dataField = value
        End Set
    End Property
End Class

''' <summary>
''' Parameters of the MotorManufacturers2 call. The two strings may be Nothing and are then sent as
''' nil elements, while provider is always sent. Example: a request with only lang set sends country
''' as nil and provider as 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class MotorManufacturers2Request
    
    ''' <summary>
    ''' Nullable string; no format or length is checked before it is sent.
    ''' </summary>
    Private countryField As String
    
    ''' <summary>
    ''' Integer with no IsNullable mark, so it is always serialized: forgetting to set it sends 0
    ''' rather than leaving the parameter out.
    ''' </summary>
    Private providerField As Integer
    
    Private langField As String
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property
    
    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set
            Me.providerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set
            Me.langField = value
        End Set
    End Property
End Class
    
End Namespace

Namespace TecDocProxy
    
    ''' <summary>
    ''' Wrapper for a RequiredAttributes result: an empty flag beside an array of
    ''' RequiredAttributesRecord items. The two are separate fields with no link between them, so
    ''' empty can be False while array is Nothing, or True while array holds items; callers that
    ''' need rows should test array directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class RequiredAttributesRecordSeq
        
        ''' <summary>
        ''' Boolean set from the reply; it is False by default, so an instance built in code reports
        ''' not-empty until it is set.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Stored as given: the getter hands back this same array object, so changes a caller makes
        ''' to its slots show up in this instance.
        ''' </summary>
        Private arrayField() As RequiredAttributesRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable element: a Nothing array is written as nil, and a zero-length array differs
        ''' from Nothing for callers that index it or read its Length.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As RequiredAttributesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Replaces the reference outright without copying, so the caller's array and this
                ' instance share the same slots afterwards.
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to RequiredAttributes, laid out like the other replies here: status, statusText and a
    ''' RequiredAttributesRecordSeq in data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class RequiredAttributesResponse
        
        ''' <summary>
        ''' Integer status; 0 when absent from the reply.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As RequiredAttributesRecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As RequiredAttributesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Parameters of the RequiredAttributes call. country may be Nothing and is then sent as nil,
    ''' while provider and genericArticleId are value types that are always sent, 0 when unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class RequiredAttributesRequest
        
        Private countryField As String
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Long, so it holds values beyond the Integer range; when unset it is 0 and still goes on
        ''' the wire.
        ''' </summary>
        Private genericArticleIdField As Long
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        Public Property genericArticleId() As Long
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class VersionInfoResponse
        
        ''' <summary>
        ''' Integer part of the version; 0 if the reply leaves it out, which cannot be told apart
        ''' from a real 0. The same holds for major, build and revision.
        ''' </summary>
        Private minorField As Integer
        
        Private majorField As Integer
        
        Private buildField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Status sits among the version members here rather than first, but callers read it the
        ''' same way as in the other replies.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Kept as the raw string from the reply; nothing here parses it, so its format is whatever
        ''' the service sends.
        ''' </summary>
        Private dateField As String
        
        Private revisionField As Integer
        
        Public Property minor() As Integer
            Get
                Return Me.minorField
            End Get
            Set
                Me.minorField = value
            End Set
        End Property
        
        Public Property major() As Integer
            Get
                Return Me.majorField
            End Get
            Set
                Me.majorField = value
            End Set
        End Property
        
        Public Property build() As Integer
            Get
                Return Me.buildField
            End Get
            Set
                Me.buildField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Bracketed because Date is a Visual Basic keyword; the brackets only allow the name, and
        ''' the element is still named date.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property [date]() As String
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
            End Set
        End Property
        
        Public Property revision() As Integer
            Get
                Return Me.revisionField
            End Get
            Set
                Me.revisionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Empty base type whose only job is its SoapInclude mark: that mark tells the serializer a
    ''' VersionInfoRequest may appear where this base type is declared, so the derived object is
    ''' written with its own type and its provider member. Without the mark the serializer rejects
    ''' the derived type it was not told to expect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VersionInfoRequest)),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class VersionInfoRequestSrc
        
    End Class
    
    ''' <summary>
    ''' Version query parameters; it adds a single member, provider, to the empty base, and an
    ''' instance of it is what gets passed where the base type is expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class VersionInfoRequest
        Inherits VersionInfoRequestSrc
        
        ''' <summary>
        ''' Always sent; 0 when not set.
        ''' </summary>
        Private providerField As Integer
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of a MotorsByCarTypeManuIdTerm2 result. Every member is a String or a Nullable
    ''' marked nullable, so each column can come back as nil and read as Nothing. Callers must check
    ''' HasValue before using a number: powerKW.Value on a row whose powerKW is Nothing throws
    ''' InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTerm2Record
        
        ''' <summary>
        ''' Nullable Long, so a missing id reads as Nothing rather than 0, unlike the plain
        ''' value-type ids in some request classes.
        ''' </summary>
        Private motorIdField As System.Nullable(Of Long)
        
        Private sellsTermField As String
        
        ''' <summary>
        ''' powerKW and powerHP are stored side by side as separate values from the reply; nothing
        ''' here converts one into the other or checks that they agree.
        ''' </summary>
        Private powerKWField As System.Nullable(Of Integer)
        
        Private cylinderField As System.Nullable(Of Integer)
        
        Private motorCodeField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Integer held as received; no unit or range is checked.
        ''' </summary>
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        Private manuTextField As String
        
        Private powerHPField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set
                Me.sellsTermField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set
                Me.powerKWField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set
                Me.cylinderField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set
                Me.cylinderCapacityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuText() As String
            Get
                Return Me.manuTextField
            End Get
            Set
                Me.manuTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHP() As System.Nullable(Of Integer)
            Get
                Return Me.powerHPField
            End Get
            Set
                Me.powerHPField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for Term2 rows with the same layout as the other RecordSeq classes: an empty flag
    ''' and an array that this class does not keep in step.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTerm2RecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As MotorsByCarTypeManuIdTerm2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorsByCarTypeManuIdTerm2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to MotorsByCarTypeManuIdTerm2: the status pair plus a Term2 wrapper, read through
    ''' data.array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTerm2Response
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As MotorsByCarTypeManuIdTerm2RecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorsByCarTypeManuIdTerm2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Parameters of MotorsByCarTypeManuIdTerm2. Its member types differ from the Term request
    ''' further down: manuId is a Nullable Long and searchExact a Nullable Boolean, both sent as nil
    ''' when Nothing, and carType is a String here but an Integer there. Code that fills both
    ''' request kinds from the same values must convert carType and handle the nullable manuId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTerm2Request
        
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Plain Boolean, always sent and False when not set; unlike searchExact it cannot be left
        ''' unspecified.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        Private motorCodeField As String
        
        ''' <summary>
        ''' When Nothing it is written as a nil element, so this request can carry no manuId value
        ''' at all, which the plain Long in the Term request cannot express.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Three states: True, False or Nothing, the last going out as nil.
        ''' </summary>
        Private searchExactField As System.Nullable(Of Boolean)
        
        Private providerField As Integer
        
        ''' <summary>
        ''' String typed, so a numeric car type must be turned into text before it is set here.
        ''' </summary>
        Private carTypeField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchExact() As System.Nullable(Of Boolean)
            Get
                Return Me.searchExactField
            End Get
            Set
                Me.searchExactField = value
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of a MotorsByCarTypeManuIdTerm result. Its members match the Term2 row one for one
    ''' in name and type, yet it is a separate class, so a row of one kind cannot be stored in a
    ''' variable of the other without copying each property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTermRecord
        
        Private motorIdField As System.Nullable(Of Long)
        
        Private sellsTermField As String
        
        Private powerKWField As System.Nullable(Of Integer)
        
        Private cylinderField As System.Nullable(Of Integer)
        
        Private motorCodeField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        Private manuTextField As String
        
        Private powerHPField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set
                Me.sellsTermField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set
                Me.powerKWField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set
                Me.cylinderField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set
                Me.cylinderCapacityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuText() As String
            Get
                Return Me.manuTextField
            End Get
            Set
                Me.manuTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHP() As System.Nullable(Of Integer)
            Get
                Return Me.powerHPField
            End Get
            Set
                Me.powerHPField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for Term rows, with the usual empty flag and array that are not tied to each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTermRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As MotorsByCarTypeManuIdTermRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorsByCarTypeManuIdTermRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to MotorsByCarTypeManuIdTerm, holding the status pair and a Term wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTermResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As MotorsByCarTypeManuIdTermRecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorsByCarTypeManuIdTermRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Parameters of MotorsByCarTypeManuIdTerm. countryGroupFlag, manuId, provider and carType are
    ''' plain value types, so all four are always sent, False or 0 when unset; the three strings may
    ''' be Nothing and are then sent as nil. Example: a request with only carType = 5 set sends
    ''' manuId 0, provider 0 and countryGroupFlag False rather than leaving them out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTermRequest
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        Private motorCodeField As String
        
        ''' <summary>
        ''' Plain Long: this request has no way to send a missing value here, only 0.
        ''' </summary>
        Private manuIdField As Long
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Integer here, whereas the Term2 request takes carType as a String.
        ''' </summary>
        Private carTypeField As Integer
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
            End Set
        End Property
        
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of the MotorManufacturers2 result: a name and an id, either of which may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorManufacturers2Record
        
        Private manuNameField As String
        
        ''' <summary>
        ''' Nullable Long; test HasValue before use, since the type lets a row carry a name with no
        ''' id.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for MotorManufacturers2 rows: an empty flag and an array, not kept in step by this
    ''' class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorManufacturers2RecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As MotorManufacturers2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorManufacturers2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Row of a MotorIdsByManuIdCriteria2 result; it carries only a nullable motorId, which a row
    ''' may leave Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteria2Record
        
        Private motorIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for Criteria2 rows, with the usual empty flag and array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteria2RecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As MotorIdsByManuIdCriteria2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorIdsByManuIdCriteria2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to MotorIdsByManuIdCriteria2, the status pair plus a Criteria2 wrapper whose rows
    ''' carry only ids.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteria2Response
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As MotorIdsByManuIdCriteria2RecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorIdsByManuIdCriteria2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Parameters of MotorIdsByManuIdCriteria2, the widest request here. Apart from carType and
    ''' provider, every member is a String or a Nullable marked nullable, so any of them left
    ''' Nothing goes out as a nil element; carType and provider are plain Integers, always sent and
    ''' 0 if unset. Example: setting only manuId to 5 and powerFrom to 50 sends those two values,
    ''' nil for the other nullable members, and 0 for carType and provider.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteria2Request
        
        Private sellsTermField As String
        
        Private searchExactTermField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' cylinderCapacityFrom and cylinderCapacityTo are independent members; nothing here checks
        ''' their order, so From 2000 with To 1000 is sent exactly as given.
        ''' </summary>
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        
        Private yearOfConstructionField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable Boolean with three states; this class gives them no meaning and sends whichever
        ''' is set, Nothing as nil.
        ''' </summary>
        Private powerHpTypeField As System.Nullable(Of Boolean)
        
        Private langField As String
        
        ''' <summary>
        ''' Like the capacity pair, powerTo and powerFrom are never checked against each other, and
        ''' either may be Nothing on its own.
        ''' </summary>
        Private powerToField As System.Nullable(Of Integer)
        
        Private powerFromField As System.Nullable(Of Integer)
        
        Private countryField As String
        
        Private fuelTypeIdField As System.Nullable(Of Long)
        
        Private motorCodeField As String
        
        ''' <summary>
        ''' Separate from searchExactTerm; each of the two flags is set and sent on its own.
        ''' </summary>
        Private searchExactCodeField As System.Nullable(Of Boolean)
        
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Plain Integer, so it is always sent, unlike its nullable neighbours.
        ''' </summary>
        Private carTypeField As Integer
        
        Private providerField As Integer
        
        Private cylinderCapacityToField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set
                Me.sellsTermField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchExactTerm() As System.Nullable(Of Boolean)
            Get
                Return Me.searchExactTermField
            End Get
            Set
                Me.searchExactTermField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set
                Me.cylinderCapacityFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set
                Me.yearOfConstructionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set
                Me.powerHpTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set
                Me.powerToField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set
                Me.powerFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set
                Me.fuelTypeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchExactCode() As System.Nullable(Of Boolean)
            Get
                Return Me.searchExactCodeField
            End Get
            Set
                Me.searchExactCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set
                Me.cylinderCapacityToField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Row of a MotorIdsByManuIdCriteria result holding one nullable motorId; it has the same shape
    ''' as the Criteria2 row but is a distinct type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteriaRecord
        
        Private motorIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for Criteria rows: an empty flag and an array that may be Nothing independently of
    ''' that flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteriaRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As MotorIdsByManuIdCriteriaRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorIdsByManuIdCriteriaRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to MotorIdsByManuIdCriteria, the status pair plus a Criteria wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteriaResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As MotorIdsByManuIdCriteriaRecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorIdsByManuIdCriteriaRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
End Namespace
