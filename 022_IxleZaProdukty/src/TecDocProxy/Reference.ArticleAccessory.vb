' Declares the SOAP-encoded data shapes for a group of web-service calls, plus the
' completion-argument classes for their asynchronous forms. Callers fill a request object such as
' ArticleDirectSearchAllNumbers2Request or ArticleAccessoryListRequest, and XmlSerializer writes
' it out using the SoapType and SoapElement attributes. Each response comes back as a status, a
' status text and a data wrapper, and that wrapper holds an empty flag and an array of records.
' ArticleAccessoryList4Record nests one ArticleAccessoryList3Record beside its own attribute
' sequence, so one accessory is reached through response, data, array, then accessoryDetails and
' accessoryAttributs. Every property is a plain field pass-through with no checks, and each
' CompletedEventArgs class keeps the raw result array and returns its first element only after
' RaiseExceptionIfNecessary has passed.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleDirectSearchAllNumbersRecord
        
        ''' <summary>
        ''' Nullable, so a record whose numberType arrives as nil keeps Nothing instead of
        ''' collapsing to 0. In the search request the same name is a plain Integer that is always
        ''' sent, so copying from here to there needs a HasValue check.
        ''' </summary>
        Private numberTypeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Held separately from articleNoField; deserialization fills each on its own, and nothing
        ''' in this class relates one to the other or checks that they match.
        ''' </summary>
        Private articleSearchNoField As String
        
        ''' <summary>
        ''' Nullable(Of Long): HasValue is False when the element was nil, so test HasValue or call
        ''' GetValueOrDefault before using it; reading .Value on an empty one throws
        ''' InvalidOperationException.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)
        
        Private brandNameField As String
        
        Private articleNameField As String
        
        ''' <summary>
        ''' Nullable here, but ArticleAccessoryListRequest.articleId is a plain Long, so a value
        ''' read from this record must be checked with HasValue before it can be assigned to that
        ''' request.
        ''' </summary>
        Private articleIdField As System.Nullable(Of Long)
        
        Private articleNoField As String
        
        ''' <summary>
        ''' Same Nullable(Of Long) shape as genericArticleId on the search request and on
        ''' ArticleAccessoryList3Record, so values, Nothing included, can be copied across without
        ''' conversion.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property numberType() As System.Nullable(Of Integer)
            Get
                ' Returns the stored Nullable unchanged; an unset property gives a Nullable with
                ' HasValue False, not 0.
                Return Me.numberTypeField
            End Get
            Set
                ' No range check: any Integer, negatives included, or Nothing is stored and later
                ' serialized as given.
                Me.numberTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleSearchNo() As String
            Get
                ' With IsNullable true, Nothing is written as an element marked nil rather than
                ' being left out, while an empty string is written as an empty element, so the two
                ' reach the service differently.
                Return Me.articleSearchNoField
            End Get
            Set
                Me.articleSearchNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                ' Hands back the Nullable itself; code such as brandNo + 1 yields Nothing when
                ' brandNo is Nothing, because VB lifts arithmetic over Nullable operands.
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleName() As String
            Get
                Return Me.articleNameField
            End Get
            Set
                Me.articleNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                ' Returns whatever deserialization stored; a record with articleId nil gives
                ' HasValue False here.
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set
                Me.articleNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleDirectSearchAllNumbersRecordSeq
        
        ''' <summary>
        ''' A plain Boolean, so it is always serialized and defaults to False. It is set
        ''' independently of arrayField, and nothing in this class keeps the flag and the array
        ''' consistent.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Can be Nothing (its property allows nil) as well as a zero-length array, so loops over
        ''' it need a Nothing check first.
        ''' </summary>
        Private arrayField() As ArticleDirectSearchAllNumbersRecord
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' Returns the flag as received; read it together with array, because empty False
                ' with array Nothing is still possible in this class.
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleDirectSearchAllNumbersRecord()
            Get
                ' Returns the same array instance, not a copy, so element changes made through it
                ' are seen by every holder of this object.
                Return Me.arrayField
            End Get
            Set
                ' Stores the caller's array reference directly; later edits the caller makes to
                ' that array show up here.
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleDirectSearchAllNumbersResponse
        
        ''' <summary>
        ''' An Integer that is never nil on the wire. This class does not interpret it, so deciding
        ''' which values mean success is left to the code that reads status and statusText.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Text that accompanies status; it may be Nothing when the element arrives as nil.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' A wrapper rather than a bare array, so the records sit at data.array. Either level can
        ''' be Nothing: a response with data Nothing has no array to read, and one with data set may
        ''' still carry array Nothing.
        ''' </summary>
        Private dataField As ArticleDirectSearchAllNumbersRecordSeq
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleDirectSearchAllNumbersRecordSeq
            Get
                ' Returns the wrapper reference, not a copy; callers must check it for Nothing
                ' before reading empty or array.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleDirectSearchAllNumbers2Request
        
        ''' <summary>
        ''' A plain Integer: always sent, and 0 if never assigned, because this non-nullable
        ''' value-type property carries no IsNullable attribute and cannot be nil.
        ''' </summary>
        Private numberTypeField As Integer
        
        ''' <summary>
        ''' Nothing is sent as a nil element; no format or length check is applied here.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' Passed through as given, with no normalisation or validation, in the same way as
        ''' country.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Defaults to False when not assigned, so a request built without setting it still sends
        ''' False rather than omitting the element.
        ''' </summary>
        Private searchExactField As Boolean
        
        ''' <summary>
        ''' A plain Integer that defaults to 0; nothing here checks that it was set before the
        ''' request is serialized.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' No bounds are enforced, so any Integer, including negatives, is stored and sent
        ''' unchanged.
        ''' </summary>
        Private sortTypeField As Integer
        
        ''' <summary>
        ''' The search text is sent exactly as given; this class does no trimming or case folding.
        ''' </summary>
        Private articleNumberField As String
        
        ''' <summary>
        ''' Note the lower-case spelling. With no ElementName on the attribute, the serialized
        ''' element name follows the property name brandno, which differs from brandNo on the record
        ''' classes, so renaming either property changes what goes on the wire.
        ''' </summary>
        Private brandnoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nullable, so a request can leave this as Nothing and the element is sent as nil. For
        ''' example, brandno 10 with genericArticleId Nothing sends a value for the first and nil
        ''' for the second.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        Public Property numberType() As Integer
            Get
                ' Returns the stored Integer; an object created without setting it reports 0.
                Return Me.numberTypeField
            End Get
            Set
                Me.numberTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property searchExact() As Boolean
            Get
                ' Returns False for a request whose flag was never assigned, the same value an
                ' explicit False gives.
                Return Me.searchExactField
            End Get
            Set
                Me.searchExactField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sortType() As Integer
            Get
                Return Me.sortTypeField
            End Get
            Set
                Me.sortTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNumber() As String
            Get
                Return Me.articleNumberField
            End Get
            Set
                Me.articleNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandno() As System.Nullable(Of Long)
            Get
                ' Returns the Nullable as stored; the element name the serializer uses comes from
                ' this property's exact spelling.
                Return Me.brandnoField
            End Get
            Set
                Me.brandnoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleAccessoryList3Record
        
        ''' <summary>
        ''' Nullable(Of Boolean) has three states. In VB, If rec.hasOEN Then runs its branch only
        ''' for True: Nothing and False both skip it, so use HasValue when the two must be told
        ''' apart.
        ''' </summary>
        Private hasOENField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Nullable(Of Integer). VB lifts arithmetic, so packingUnit * quantityPerPackingUnit is
        ''' Nothing if either side is Nothing: 2 * Nothing gives Nothing, not 0.
        ''' </summary>
        Private packingUnitField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Held independently of packingUnitField; no relation between the two is enforced here.
        ''' </summary>
        Private quantityPerPackingUnitField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Another three-state flag; a nil element leaves it Nothing rather than False.
        ''' </summary>
        Private hasPartListField As System.Nullable(Of Boolean)
        
        Private hasMarkLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Same type as genericArticleId on the search record and request, so it can be compared or
        ''' copied directly, but = between two Nullables yields Nothing when either side is Nothing.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Spelled brandNo, matching ArticleDirectSearchAllNumbersRecord but not the search
        ''' request's brandno, which matters because element names follow property names.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A string that may be Nothing; it is not derived from brandNoField or checked against it.
        ''' </summary>
        Private brandNameField As String
        
        Private hasMotorLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' The name text arrives separately from genericArticleIdField and is stored as received.
        ''' </summary>
        Private genericArticleNameField As String
        
        ''' <summary>
        ''' Kept apart from articleNameField; the two strings are filled independently and can
        ''' differ or either can be Nothing.
        ''' </summary>
        Private accessoryArticleNameField As String
        
        ''' <summary>
        ''' Nullable(Of Integer); a comparison such as quantity &gt; 0 yields Nothing when quantity
        ''' is Nothing, and an If on that result takes the False path.
        ''' </summary>
        Private quantityField As System.Nullable(Of Integer)
        
        Private hasVehicleLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' A Long-sized identifier that may be Nothing; nothing in this class ties it to
        ''' accessoryArticleIdField.
        ''' </summary>
        Private accessoryLinkIdField As System.Nullable(Of Long)
        
        Private hasAxleLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Text rather than a number, so leading zeros or other characters survive exactly as
        ''' received.
        ''' </summary>
        Private articleNoField As String
        
        ''' <summary>
        ''' Integer-sized, unlike the Long identifiers around it, so assigning a Long to it can
        ''' overflow.
        ''' </summary>
        Private articleListNoField As System.Nullable(Of Integer)
        
        Private hasPricesField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' A Nullable(Of Long), and a separate value from any article id the caller sent in
        ''' ArticleAccessoryListRequest.
        ''' </summary>
        Private accessoryArticleIdField As System.Nullable(Of Long)
        
        Private hasSecurityInfoField As System.Nullable(Of Boolean)
        
        Private articleNameField As String
        
        ''' <summary>
        ''' The numeric code arrives alongside articleStateNameField; nothing here checks that the
        ''' two agree.
        ''' </summary>
        Private articleStateField As System.Nullable(Of Long)
        
        Private hasDocumentsField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Text that pairs with articleStateField; either can be Nothing independently of the
        ''' other.
        ''' </summary>
        Private articleStateNameField As String
        
        ''' <summary>
        ''' One more optional string, stored and returned exactly as deserialized.
        ''' </summary>
        Private articleAddNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasOEN() As System.Nullable(Of Boolean)
            Get
                ' Returns the three-state value unchanged; Nothing is never turned into False
                ' here.
                Return Me.hasOENField
            End Get
            Set
                Me.hasOENField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property packingUnit() As System.Nullable(Of Integer)
            Get
                Return Me.packingUnitField
            End Get
            Set
                Me.packingUnitField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityPerPackingUnit() As System.Nullable(Of Integer)
            Get
                Return Me.quantityPerPackingUnitField
            End Get
            Set
                Me.quantityPerPackingUnitField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPartList() As System.Nullable(Of Boolean)
            Get
                Return Me.hasPartListField
            End Get
            Set
                Me.hasPartListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMarkLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasMarkLinkField
            End Get
            Set
                Me.hasMarkLinkField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMotorLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasMotorLinkField
            End Get
            Set
                Me.hasMotorLinkField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleName() As String
            Get
                Return Me.genericArticleNameField
            End Get
            Set
                Me.genericArticleNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property accessoryArticleName() As String
            Get
                Return Me.accessoryArticleNameField
            End Get
            Set
                Me.accessoryArticleNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantity() As System.Nullable(Of Integer)
            Get
                ' Hands back the stored Nullable; callers decide how Nothing should count in
                ' totals.
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasVehicleLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasVehicleLinkField
            End Get
            Set
                Me.hasVehicleLinkField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property accessoryLinkId() As System.Nullable(Of Long)
            Get
                Return Me.accessoryLinkIdField
            End Get
            Set
                Me.accessoryLinkIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAxleLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasAxleLinkField
            End Get
            Set
                Me.hasAxleLinkField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set
                Me.articleNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleListNo() As System.Nullable(Of Integer)
            Get
                Return Me.articleListNoField
            End Get
            Set
                Me.articleListNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPrices() As System.Nullable(Of Boolean)
            Get
                Return Me.hasPricesField
            End Get
            Set
                Me.hasPricesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property accessoryArticleId() As System.Nullable(Of Long)
            Get
                Return Me.accessoryArticleIdField
            End Get
            Set
                Me.accessoryArticleIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasSecurityInfo() As System.Nullable(Of Boolean)
            Get
                Return Me.hasSecurityInfoField
            End Get
            Set
                Me.hasSecurityInfoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleName() As String
            Get
                Return Me.articleNameField
            End Get
            Set
                Me.articleNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleState() As System.Nullable(Of Long)
            Get
                ' Returns the Nullable(Of Long) code as received, with no lookup against
                ' articleStateName.
                Return Me.articleStateField
            End Get
            Set
                Me.articleStateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasDocuments() As System.Nullable(Of Boolean)
            Get
                Return Me.hasDocumentsField
            End Get
            Set
                Me.hasDocumentsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleStateName() As String
            Get
                Return Me.articleStateNameField
            End Get
            Set
                Me.articleStateNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAddName() As String
            Get
                Return Me.articleAddNameField
            End Get
            Set
                Me.articleAddNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleAccessoryImmediateAttributsRecord
        
        ''' <summary>
        ''' Nullable(Of Boolean): a nil element leaves Nothing, which an If treats like False.
        ''' </summary>
        Private attrIsConditionalField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Free text that may be Nothing; no unit conversion is done anywhere in this class.
        ''' </summary>
        Private attrUnitField As String
        
        ''' <summary>
        ''' The attribute identifier, nullable like the other ids, so check HasValue before using it
        ''' as a dictionary key.
        ''' </summary>
        Private attrIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A string, not an enumeration, so any text the service sends is accepted unchanged.
        ''' </summary>
        Private attrTypeField As String
        
        Private isAccessoryAttrField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' A separate Long-sized id with no check that it points at an existing attribute record.
        ''' </summary>
        Private attrSuccessorIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Stored as Nullable(Of Long); records can be grouped by it only after Nothing values are
        ''' handled.
        ''' </summary>
        Private attrBlockNoField As System.Nullable(Of Long)
        
        Private attrIsIntervalField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' The short form is kept apart from attrNameField, and neither is derived from the other.
        ''' </summary>
        Private attrShortNameField As String
        
        ''' <summary>
        ''' The value is held as text whatever attrType says, so numeric use needs parsing, for
        ''' example Long.TryParse(rec.attrValue, n), which also copes with Nothing by returning
        ''' False.
        ''' </summary>
        Private attrValueField As String
        
        ''' <summary>
        ''' May be Nothing or empty; the two cases serialize differently because of IsNullable true.
        ''' </summary>
        Private attrNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrIsConditional() As System.Nullable(Of Boolean)
            Get
                ' Returns the stored three-state flag without change.
                Return Me.attrIsConditionalField
            End Get
            Set
                Me.attrIsConditionalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrUnit() As String
            Get
                Return Me.attrUnitField
            End Get
            Set
                Me.attrUnitField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrId() As System.Nullable(Of Long)
            Get
                Return Me.attrIdField
            End Get
            Set
                Me.attrIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrType() As String
            Get
                Return Me.attrTypeField
            End Get
            Set
                Me.attrTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property isAccessoryAttr() As System.Nullable(Of Boolean)
            Get
                Return Me.isAccessoryAttrField
            End Get
            Set
                Me.isAccessoryAttrField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrSuccessorId() As System.Nullable(Of Long)
            Get
                Return Me.attrSuccessorIdField
            End Get
            Set
                Me.attrSuccessorIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrBlockNo() As System.Nullable(Of Long)
            Get
                Return Me.attrBlockNoField
            End Get
            Set
                Me.attrBlockNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrIsInterval() As System.Nullable(Of Boolean)
            Get
                Return Me.attrIsIntervalField
            End Get
            Set
                Me.attrIsIntervalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrShortName() As String
            Get
                Return Me.attrShortNameField
            End Get
            Set
                Me.attrShortNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrValue() As String
            Get
                Return Me.attrValueField
            End Get
            Set
                ' Stores the text as given; no trimming or type check against attrType is done.
                Me.attrValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrName() As String
            Get
                Return Me.attrNameField
            End Get
            Set
                Me.attrNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleAccessoryImmediateAttributsRecordSeq
        
        ''' <summary>
        ''' Always serialized and False by default; it is not updated when arrayField changes.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Can be Nothing as well as empty, so guard before a For Each.
        ''' </summary>
        Private arrayField() As ArticleAccessoryImmediateAttributsRecord
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' Reports the flag as received, which is not necessarily the same as array Is
                ' Nothing or array.Length = 0.
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleAccessoryImmediateAttributsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleAccessoryList4Record
        
        ''' <summary>
        ''' The attribute sequence for this one accessory; it may be Nothing, and when present its
        ''' own array may also be Nothing.
        ''' </summary>
        Private accessoryAttributsField As ArticleAccessoryImmediateAttributsRecordSeq
        
        ''' <summary>
        ''' The detail record paired with the attributes above; either member can be Nothing
        ''' independently of the other.
        ''' </summary>
        Private accessoryDetailsField As ArticleAccessoryList3Record
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property accessoryAttributs() As ArticleAccessoryImmediateAttributsRecordSeq
            Get
                ' Returns the wrapper reference; reaching one attribute takes
                ' accessoryAttributs.array(i) after both Nothing checks.
                Return Me.accessoryAttributsField
            End Get
            Set
                Me.accessoryAttributsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property accessoryDetails() As ArticleAccessoryList3Record
            Get
                ' Returns the shared ArticleAccessoryList3Record instance, so edits through it
                ' change this record.
                Return Me.accessoryDetailsField
            End Get
            Set
                Me.accessoryDetailsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleAccessoryList4RecordSeq
        
        ''' <summary>
        ''' A plain Boolean, set independently of arrayField.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Each element is one ArticleAccessoryList4Record; the array itself can be Nothing.
        ''' </summary>
        Private arrayField() As ArticleAccessoryList4Record
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleAccessoryList4Record()
            Get
                ' Returns the live array, not a copy.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleAccessoryList4Response
        
        ''' <summary>
        ''' Never nil and not interpreted here; callers decide what each value means.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' May be Nothing even when status is set.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' Path to records is data.array(i).accessoryDetails; check each step for Nothing.
        ''' </summary>
        Private dataField As ArticleAccessoryList4RecordSeq
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleAccessoryList4RecordSeq
            Get
                ' Returns the stored wrapper; a response whose data element was nil gives Nothing.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleAccessoryListRequest
        
        ''' <summary>
        ''' Nullable, so it can be left as Nothing and is then sent as nil.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Optional like articleLinkIdField; no check couples the two.
        ''' </summary>
        Private modIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Sent as given, or as nil when Nothing.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' The only identifier in this request that is not nullable, so it is always sent, as 0 if
        ''' it was never set.
        ''' </summary>
        Private articleIdField As Long
        
        ''' <summary>
        ''' Optional string, sent as nil when Nothing.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' A Nullable(Of Long), independent of linkingTargetTypeField; nothing here checks that
        ''' they are set together.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Optional Long-sized id; Nothing becomes a nil element.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nullable(Of Integer); stored as given, with no format or range check here.
        ''' </summary>
        Private priceDateField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A plain Integer, always sent, 0 by default.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Free text; this class does not restrict it to any set of values.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property articleId() As Long
            Get
                ' Returns 0 for a request whose articleId was never assigned, which is what gets
                ' sent.
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceDate() As System.Nullable(Of Integer)
            Get
                Return Me.priceDateField
            End Get
            Set
                Me.priceDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(DynamicAddressResponse))>  _
    Partial Public Class DynamicAddressResponseSrc
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Partial Public Class DynamicAddressResponse
        Inherits DynamicAddressResponseSrc
        
        ''' <summary>
        ''' This class inherits DynamicAddressResponseSrc, which is empty but names this class
        ''' through SoapInclude, so the serializer can recognise it where the base type is expected.
        ''' Status is a plain Integer, never nil.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Optional text alongside status, possibly Nothing.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' An Integer stored as received, with no check that it is positive; 0 is also what an
        ''' unset value reads as.
        ''' </summary>
        Private validityHoursField As Integer
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property validityHours() As Integer
            Get
                Return Me.validityHoursField
            End Get
            Set
                Me.validityHoursField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getTargetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw output array of the asynchronous call; only index 0 is ever read, and only by
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can construct it. Exception, cancelled and
        ''' userState go to AsyncCompletedEventArgs, which Result consults before it touches
        ''' results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires MyBase.New to be the first statement; it sets Error, Cancelled and
            ' UserState for handlers to read.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array reference as passed, without copying it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the cast if the call failed or was cancelled: a set Error surfaces
                ' as TargetInvocationException wrapping it, and a cancellation as
                ' InvalidOperationException, so handlers should test Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' CType of Nothing to String gives Nothing, and a boxed number is turned into its
                ' text. A Nothing results array throws NullReferenceException and a zero-length
                ' one throws IndexOutOfRangeException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getLoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-slot array as the other completion classes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores only the array; the error and cancel state live in the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Must run before the cast, or a failed call would surface as a misleading cast
                ' error instead of its real exception.
                Me.RaiseExceptionIfNecessary
                ' A boxed 42 comes back as 42, but Nothing in slot 0 becomes 0, which cannot be
                ' told apart from a genuine 0 result.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class addDynamicAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's outputs; slot 0 is expected to hold a DynamicAddressResponse or
        ''' Nothing.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is shared, not copied, with whoever built this object.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DynamicAddressResponse
            Get
                ' Rethrows a stored failure or cancellation before any result is returned.
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 yields Nothing, so check the returned object before reading
                ' status; an object of another class raises InvalidCastException, because no
                ' conversion is attempted for class types.
                Return CType(Me.results(0),DynamicAddressResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getArticleAccessoryList4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single-result array, read at index 0 only.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ArticleAccessoryList4Response
            Get
                ' Guards the result in the same way: Error or Cancelled makes this throw before
                ' the cast.
                Me.RaiseExceptionIfNecessary
                ' The cast either returns the ArticleAccessoryList4Response or Nothing, or throws
                ' InvalidCastException for any other type.
                Return CType(Me.results(0),ArticleAccessoryList4Response)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getArticleDirectSearchAllNumbers2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The output array for the number search call; only its first slot matters.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ArticleDirectSearchAllNumbersResponse
            Get
                ' Raises the stored exception first, so reading Result inside a handler for a
                ' failed call throws.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot gives a Nothing response, and then data and data.array need their
                ' own checks.
                Return CType(Me.results(0),ArticleDirectSearchAllNumbersResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getArticleDocumentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results, kept by reference.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ArticleDocumentsResponse
            Get
                ' Throws on error or cancellation before the slot is read.
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing or the cast object; a mismatched type throws
                ' InvalidCastException.
                Return CType(Me.results(0),ArticleDocumentsResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getArticleDocumentsByDocIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results for the call, of which slot 0 is used.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ArticleDocumentsByDocIdResponse
            Get
                ' Checks the base-class state first, as every Result here does.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 directly; no conversion applies to class types.
                Return CType(Me.results(0),ArticleDocumentsByDocIdResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getArticleHasAccessoryListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the result array passed in by the caller that raised the completion.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ArticleHasAccessoryListResponse
            Get
                ' Re-raises a failure or cancellation instead of returning a value.
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when the slot is Nothing; otherwise a wrong type fails the cast.
                Return CType(Me.results(0),ArticleHasAccessoryListResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getArticleIds2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the outputs of the call, read only at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ArticleIds2Response
            Get
                ' Runs the base-class check before the cast, the same order every Result in this
                ' file keeps.
                Me.RaiseExceptionIfNecessary
                ' A correctly typed object in slot 0 is returned unchanged, Nothing passes through
                ' as Nothing, and anything else throws InvalidCastException.
                Return CType(Me.results(0),ArticleIds2Response)
            End Get
        End Property
    End Class
End Namespace
