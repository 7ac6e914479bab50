' Holds article data exchanged as SOAP-encoded XML through the platform's XmlSerializer. Each
' record kind (prices, OE numbers, info texts, attributes, replacement numbers and a per-article
' summary) has a class, and most kinds also have a sequence class that pairs an empty flag with an
' array of those records. Every property only reads or writes its private backing field, with no
' checks, conversion or defaults, so callers see exactly what the serializer stored. Apart from
' the empty flags, every value is a String, an array or a Nullable, so a missing or nil element
' stays Nothing rather than turning into zero or False. Option Strict and Option Explicit require
' declared variables and explicit narrowing conversions everywhere in the file.
Option Strict On
Option Explicit On


Namespace TecDocProxy
    
    ''' <summary>
    ''' Wrapper for a list of EanNumbersRecord items. The empty flag and the array are set
    ''' independently and neither setter touches the other, so an instance can have empty False with
    ''' array Nothing, or items present with empty True; callers must test both. SoapTypeAttribute
    ''' without a TypeName uses the class name as the XML type name, so renaming this class, or any
    ''' class here, changes the names the serializer expects. DebuggerStepThroughAttribute makes the
    ''' debugger step over these trivial property bodies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class EanNumbersRecordSeq
        
        ''' <summary>
        ''' A plain Boolean, not a Nullable, so it is never Nothing and a new instance starts at
        ''' False until the serializer or a caller sets it.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Nothing until assigned. Arrays are reference types, so the getter hands out this same
        ''' array and writing into one of its elements changes this object's contents.
        ''' </summary>
        Private arrayField() As EanNumbersRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable true, a Nothing array is written as an element marked nil instead of
        ''' being left out. A zero-length array and Nothing are different values, and consuming code
        ''' has to handle both.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As EanNumbersRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One price entry for an article. Numeric members are Nullable so that a price of 0 stays
    ''' distinct from no price at all. Under Option Strict, Dim p As Integer = rec.price will not
    ''' compile; rec.price.Value throws InvalidOperationException when there is no value, and
    ''' rec.price.GetValueOrDefault() returns 0 in that case. No arithmetic, rounding or currency
    ''' handling happens here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlePricesRecord
        
        ''' <summary>
        ''' Text name kept next to the numeric priceUnitId; the class stores both exactly as
        ''' received and never checks that they agree.
        ''' </summary>
        Private priceUnitNameField As String
        
        ''' <summary>
        ''' Unlike price, discount is held as text, so any numeric use needs explicit parsing that
        ''' handles Nothing and non-numeric content. For example, Integer.TryParse returns False for
        ''' Nothing and leaves the output at 0.
        ''' </summary>
        Private discountField As String
        
        Private currencyField As String
        
        Private priceTypeNameField As String
        
        ''' <summary>
        ''' An Integer, not a Date, and nothing here interprets it. In VB, comparing it with
        ''' validDateTo yields Nothing when either side is Nothing, and If treats Nothing as False.
        ''' For example, from = 5 and to = Nothing makes from &lt;= to Nothing, so the branch is
        ''' skipped.
        ''' </summary>
        Private validDateFromField As System.Nullable(Of Integer)
        
        Private priceUnitIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A Nullable Integer; arithmetic with Nothing yields Nothing. For example, price 250 times
        ''' 2 gives 500, but Nothing times 2 gives Nothing rather than 0.
        ''' </summary>
        Private priceField As System.Nullable(Of Integer)
        
        Private quantityUnitNameField As String
        
        Private priceTypeIdField As System.Nullable(Of Long)
        
        Private validDateToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Three states: True, False and Nothing. Writing If rec.hasLessDiscount Then treats
        ''' Nothing like False, so check HasValue first if a missing flag must be told apart from
        ''' False.
        ''' </summary>
        Private hasLessDiscountField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' A String, while priceUnitId and priceTypeId are Long. Comparing or joining it with those
        ''' numeric ids needs an explicit conversion under Option Strict.
        ''' </summary>
        Private quantityUnitIdField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceUnitName() As String
            Get
                Return Me.priceUnitNameField
            End Get
            Set
                Me.priceUnitNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property discount() As String
            Get
                Return Me.discountField
            End Get
            Set
                Me.discountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceTypeName() As String
            Get
                Return Me.priceTypeNameField
            End Get
            Set
                Me.priceTypeNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property validDateFrom() As System.Nullable(Of Integer)
            Get
                Return Me.validDateFromField
            End Get
            Set
                Me.validDateFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceUnitId() As System.Nullable(Of Long)
            Get
                Return Me.priceUnitIdField
            End Get
            Set
                Me.priceUnitIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer reads and writes through this property, not the field, so any logic added
        ''' to the getter or setter also runs during deserialization.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property price() As System.Nullable(Of Integer)
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityUnitName() As String
            Get
                Return Me.quantityUnitNameField
            End Get
            Set
                Me.quantityUnitNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceTypeId() As System.Nullable(Of Long)
            Get
                Return Me.priceTypeIdField
            End Get
            Set
                Me.priceTypeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property validDateTo() As System.Nullable(Of Integer)
            Get
                Return Me.validDateToField
            End Get
            Set
                Me.validDateToField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasLessDiscount() As System.Nullable(Of Boolean)
            Get
                Return Me.hasLessDiscountField
            End Get
            Set
                Me.hasLessDiscountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityUnitId() As String
            Get
                Return Me.quantityUnitIdField
            End Get
            Set
                Me.quantityUnitIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for ArticlePricesRecord, with the same shape and the same independent empty
    ''' and array members as the other sequence classes. Items keep the order in which they were
    ''' deserialized; nothing here sorts, filters or removes duplicates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlePricesRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As ArticlePricesRecord
        
        ''' <summary>
        ''' Setting this does not clear or create the array, and assigning the array does not update
        ''' this flag.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' May be Nothing, zero-length or filled. Loop with For Each only after a Nothing check,
        ''' because iterating a Nothing array throws NullReferenceException.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticlePricesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same members with the same types as ArticlePricesRecord, except that there is no
    ''' discount. The two classes share no base class or interface and have different XML type
    ''' names, so one cannot be passed where the other is expected. Copying between them needs a
    ''' member-by-member mapping, and discount has nowhere to go.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlePricesNormalAustauschRecord
        
        ''' <summary>
        ''' SerializableAttribute lets runtime formatters copy private fields such as this one by
        ''' field name, independently of the property names the XML serializer uses.
        ''' </summary>
        Private priceUnitNameField As String
        
        ''' <summary>
        ''' Same Nullable Integer type as ArticlePricesRecord.price, so values move between the two
        ''' records without conversion.
        ''' </summary>
        Private priceField As System.Nullable(Of Integer)
        
        Private currencyField As String
        
        Private quantityUnitNameField As String
        
        ''' <summary>
        ''' A Long id. Copying it into an Integer under Option Strict needs CInt, which throws
        ''' OverflowException for values above Integer.MaxValue, for example 3000000000.
        ''' </summary>
        Private priceTypeIdField As System.Nullable(Of Long)
        
        Private validDateToField As System.Nullable(Of Integer)
        
        Private hasLessDiscountField As System.Nullable(Of Boolean)
        
        Private priceTypeNameField As String
        
        Private validDateFromField As System.Nullable(Of Integer)
        
        Private priceUnitIdField As System.Nullable(Of Long)
        
        Private quantityUnitIdField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceUnitName() As String
            Get
                Return Me.priceUnitNameField
            End Get
            Set
                Me.priceUnitNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing stays Nothing through serialization because IsNullable writes it as nil, rather
        ''' than becoming 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property price() As System.Nullable(Of Integer)
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityUnitName() As String
            Get
                Return Me.quantityUnitNameField
            End Get
            Set
                Me.quantityUnitNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceTypeId() As System.Nullable(Of Long)
            Get
                Return Me.priceTypeIdField
            End Get
            Set
                Me.priceTypeIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Integer encoding as validDateFrom; this class performs no range check between the
        ''' two.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property validDateTo() As System.Nullable(Of Integer)
            Get
                Return Me.validDateToField
            End Get
            Set
                Me.validDateToField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Three-state flag: True, False or Nothing. This class does not relate it to the discount
        ''' value, which only exists on ArticlePricesRecord.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasLessDiscount() As System.Nullable(Of Boolean)
            Get
                Return Me.hasLessDiscountField
            End Get
            Set
                Me.hasLessDiscountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceTypeName() As String
            Get
                Return Me.priceTypeNameField
            End Get
            Set
                Me.priceTypeNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property validDateFrom() As System.Nullable(Of Integer)
            Get
                Return Me.validDateFromField
            End Get
            Set
                Me.validDateFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceUnitId() As System.Nullable(Of Long)
            Get
                Return Me.priceUnitIdField
            End Get
            Set
                Me.priceUnitIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String like its counterpart on ArticlePricesRecord, and not converted to match
        ''' priceUnitId's Long type.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityUnitId() As String
            Get
                Return Me.quantityUnitIdField
            End Get
            Set
                Me.quantityUnitIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for ArticlePricesNormalAustauschRecord. Its array type differs from that of
    ''' ArticlePricesRecordSeq, so the two sequences cannot be merged without mapping each item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlePricesNormalAustauschRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As ArticlePricesNormalAustauschRecord
        
        ''' <summary>
        ''' Independent of array; a caller that trusts only this flag may miss a Nothing array or
        ''' non-empty content.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned by reference, so sorting the returned array in place reorders this object's
        ''' contents too.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticlePricesNormalAustauschRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Summary record for one article: ids, its number text, packing counts, state and a set of
    ''' has-flags. Every member, flags included, is Nullable, so If rec.hasPrices Then skips the
    ''' branch both when the flag is False and when it is Nothing. The flags are stored as received;
    ''' nothing in this file links them to the matching sequence classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleById2Record
        
        ''' <summary>
        ''' Nothing in this file checks this flag against an ArticleOENumbersRecordSeq; a True value
        ''' does not fill or guarantee one.
        ''' </summary>
        Private hasOENField As System.Nullable(Of Boolean)
        
        Private hasAppendageField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Nullable Integer, like quantityPerPackingUnit. Multiplying them gives 10 for 2 and 5,
        ''' but Nothing as soon as either is Nothing.
        ''' </summary>
        Private packingUnitField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Numeric article id, held separately from the text articleNo and from articleLinkId; this
        ''' class does not derive one from another.
        ''' </summary>
        Private articleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Not checked for zero or negative values; dividing an Integer by a stored 0 throws
        ''' DivideByZeroException.
        ''' </summary>
        Private quantityPerPackingUnitField As System.Nullable(Of Integer)
        
        Private hasCsGraphicsField As System.Nullable(Of Boolean)
        
        Private hasAxleLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' May be Nothing, so string calls such as Trim or Length throw NullReferenceException
        ''' unless guarded.
        ''' </summary>
        Private articleNoField As String
        
        Private hasPartListField As System.Nullable(Of Boolean)
        
        Private hasMarkLinkField As System.Nullable(Of Boolean)
        
        Private hasUsageField As System.Nullable(Of Boolean)
        
        Private hasPricesField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' A second Long id next to articleId. The class keeps them apart and never compares them.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)
        
        Private hasSecurityInfoField As System.Nullable(Of Boolean)
        
        Private hasMotorLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Numeric state paired with the text articleStateName; the two are not checked for
        ''' consistency.
        ''' </summary>
        Private articleStateField As System.Nullable(Of Long)
        
        Private hasDocumentsField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Display text for the state; it can be Nothing even when articleState has a value.
        ''' </summary>
        Private articleStateNameField As String
        
        ''' <summary>
        ''' Free text that may be Nothing or empty; the class does not trim or normalise it.
        ''' </summary>
        Private articleAddNameField As String
        
        Private hasLessDiscountField As System.Nullable(Of Boolean)
        
        Private hasVehicleLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' IsNullable true writes Nothing as a nil element, so on a round trip a missing flag stays
        ''' Nothing instead of turning into False.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasOEN() As System.Nullable(Of Boolean)
            Get
                Return Me.hasOENField
            End Get
            Set
                Me.hasOENField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAppendage() As System.Nullable(Of Boolean)
            Get
                Return Me.hasAppendageField
            End Get
            Set
                Me.hasAppendageField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property packingUnit() As System.Nullable(Of Integer)
            Get
                Return Me.packingUnitField
            End Get
            Set
                Me.packingUnitField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading .Value on a record without an id throws InvalidOperationException;
        ''' GetValueOrDefault returns 0 instead, which cannot be told apart from a real id of 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityPerPackingUnit() As System.Nullable(Of Integer)
            Get
                Return Me.quantityPerPackingUnitField
            End Get
            Set
                Me.quantityPerPackingUnitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasCsGraphics() As System.Nullable(Of Boolean)
            Get
                Return Me.hasCsGraphicsField
            End Get
            Set
                Me.hasCsGraphicsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAxleLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasAxleLinkField
            End Get
            Set
                Me.hasAxleLinkField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set
                Me.articleNoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPartList() As System.Nullable(Of Boolean)
            Get
                Return Me.hasPartListField
            End Get
            Set
                Me.hasPartListField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMarkLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasMarkLinkField
            End Get
            Set
                Me.hasMarkLinkField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasUsage() As System.Nullable(Of Boolean)
            Get
                Return Me.hasUsageField
            End Get
            Set
                Me.hasUsageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as received and not tied to any ArticlePricesRecordSeq; a True value does not
        ''' mean a prices array is attached to this object.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPrices() As System.Nullable(Of Boolean)
            Get
                Return Me.hasPricesField
            End Get
            Set
                Me.hasPricesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasSecurityInfo() As System.Nullable(Of Boolean)
            Get
                Return Me.hasSecurityInfoField
            End Get
            Set
                Me.hasSecurityInfoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMotorLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasMotorLinkField
            End Get
            Set
                Me.hasMotorLinkField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long, so narrowing to Integer under Option Strict needs an explicit conversion, which
        ''' can overflow.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleState() As System.Nullable(Of Long)
            Get
                Return Me.articleStateField
            End Get
            Set
                Me.articleStateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasDocuments() As System.Nullable(Of Boolean)
            Get
                Return Me.hasDocumentsField
            End Get
            Set
                Me.hasDocumentsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleStateName() As String
            Get
                Return Me.articleStateNameField
            End Get
            Set
                Me.articleStateNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAddName() As String
            Get
                Return Me.articleAddNameField
            End Get
            Set
                Me.articleAddNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasLessDiscount() As System.Nullable(Of Boolean)
            Get
                Return Me.hasLessDiscountField
            End Get
            Set
                Me.hasLessDiscountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last of the has-flags and handled the same way: tri-state, with Nothing treated as False
        ''' by If.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasVehicleLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasVehicleLinkField
            End Get
            Set
                Me.hasVehicleLinkField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One OE number entry: brand and number text plus two Nullable ordering values. The class
    ''' stores sortNumber and blockNumber but never sorts or groups by them. Nullable.Compare places
    ''' Nothing before any value, so sorting by sortNumber with it puts entries without one first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleOENumbersRecord
        
        ''' <summary>
        ''' Nullable Integer; Nothing marks an entry without a sort position, which is different
        ''' from position 0.
        ''' </summary>
        Private sortNumberField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Stored only; grouping entries by this value, including entries where it is Nothing, is
        ''' left to callers.
        ''' </summary>
        Private blockNumberField As System.Nullable(Of Integer)
        
        Private brandNameField As String
        
        ''' <summary>
        ''' Text kept exactly as deserialized, so comparisons are sensitive to case and spacing
        ''' unless callers normalise.
        ''' </summary>
        Private oeNumberField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sortNumber() As System.Nullable(Of Integer)
            Get
                Return Me.sortNumberField
            End Get
            Set
                Me.sortNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property blockNumber() As System.Nullable(Of Integer)
            Get
                Return Me.blockNumberField
            End Get
            Set
                Me.blockNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property oeNumber() As String
            Get
                Return Me.oeNumberField
            End Get
            Set
                Me.oeNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for ArticleOENumbersRecord. As with the other wrappers, empty and array are
    ''' independent, and items keep their deserialized order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleOENumbersRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As ArticleOENumbersRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleOENumbersRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One information entry: a numeric type with its display name, free text and an id. No member
    ''' is validated, and type and name are not checked for agreement.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleInfosRecord
        
        Private infoTypeNameField As String
        
        ''' <summary>
        ''' Free text that can be Nothing; String.IsNullOrEmpty covers both Nothing and "" before it
        ''' is displayed or parsed.
        ''' </summary>
        Private infoTextField As String
        
        ''' <summary>
        ''' Long type code stored next to infoTypeName; grouping by it has to handle entries where
        ''' it is Nothing.
        ''' </summary>
        Private infoTypeField As System.Nullable(Of Long)
        
        Private infoIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoTypeName() As String
            Get
                Return Me.infoTypeNameField
            End Get
            Set
                Me.infoTypeNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoText() As String
            Get
                Return Me.infoTextField
            End Get
            Set
                Me.infoTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoType() As System.Nullable(Of Long)
            Get
                Return Me.infoTypeField
            End Get
            Set
                Me.infoTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoId() As System.Nullable(Of Long)
            Get
                Return Me.infoIdField
            End Get
            Set
                Me.infoIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for AssignedArticleInfosRecord; nothing here removes duplicates, for
    ''' example two entries with the same infoId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleInfosRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As AssignedArticleInfosRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AssignedArticleInfosRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One attribute of an article: names, type, unit and a value held as text, plus numeric ids
    ''' and two three-state flags. The value is never converted, so treating attrValue as a number
    ''' is the caller's job and needs explicit parsing under Option Strict.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleAttributsRecord
        
        ''' <summary>
        ''' Tri-state flag; If treats Nothing as False, so test HasValue to tell a missing flag from
        ''' False.
        ''' </summary>
        Private attrIsConditionalField As System.Nullable(Of Boolean)
        
        Private attrUnitField As String
        
        ''' <summary>
        ''' Long attribute id; it can be Nothing, so keying a dictionary on it needs a check first,
        ''' because Nothing cannot be used as a key.
        ''' </summary>
        Private attrIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Type given as text, not as an enum; matching on it is a String comparison of the raw
        ''' value.
        ''' </summary>
        Private attrTypeField As String
        
        ''' <summary>
        ''' Numeric id kept next to the text attrValue; one can be present while the other is
        ''' Nothing.
        ''' </summary>
        Private attrValueIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Another Long id, stored only; nothing here follows it to another record.
        ''' </summary>
        Private attrSuccessorIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Long, while ArticleOENumbersRecord.blockNumber is Integer; code comparing the two widens
        ''' or narrows explicitly.
        ''' </summary>
        Private attrBlockNoField As System.Nullable(Of Long)
        
        Private attrIsIntervalField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Short name that may be Nothing while attrName is set, or the other way round.
        ''' </summary>
        Private attrShortNameField As String
        
        ''' <summary>
        ''' Raw text; Double.Parse throws FormatException on non-numeric content and
        ''' ArgumentNullException on Nothing, while TryParse just returns False.
        ''' </summary>
        Private attrValueField As String
        
        Private attrNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrIsConditional() As System.Nullable(Of Boolean)
            Get
                Return Me.attrIsConditionalField
            End Get
            Set
                Me.attrIsConditionalField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrUnit() As String
            Get
                Return Me.attrUnitField
            End Get
            Set
                Me.attrUnitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrId() As System.Nullable(Of Long)
            Get
                Return Me.attrIdField
            End Get
            Set
                Me.attrIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrType() As String
            Get
                Return Me.attrTypeField
            End Get
            Set
                Me.attrTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrValueId() As System.Nullable(Of Long)
            Get
                Return Me.attrValueIdField
            End Get
            Set
                Me.attrValueIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrSuccessorId() As System.Nullable(Of Long)
            Get
                Return Me.attrSuccessorIdField
            End Get
            Set
                Me.attrSuccessorIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrBlockNo() As System.Nullable(Of Long)
            Get
                Return Me.attrBlockNoField
            End Get
            Set
                Me.attrBlockNoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrIsInterval() As System.Nullable(Of Boolean)
            Get
                Return Me.attrIsIntervalField
            End Get
            Set
                Me.attrIsIntervalField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrShortName() As String
            Get
                Return Me.attrShortNameField
            End Get
            Set
                Me.attrShortNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrValue() As String
            Get
                Return Me.attrValueField
            End Get
            Set
                Me.attrValueField = value
            End Set
        End Property
        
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
    
    ''' <summary>
    ''' Sequence wrapper for AssignedArticleAttributsRecord; items arrive in deserialized order, and
    ''' attrBlockNo is not used to group them here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleAttributsRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As AssignedArticleAttributsRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AssignedArticleAttributsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a number as text and an article id. ReplacedByNumbersRecord has the same two members
    ''' with the same types but is a separate class with its own XML type name. A list of one cannot
    ''' be assigned to the other, and merging them needs per-item copying.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ReplacedNumbersRecord
        
        ''' <summary>
        ''' Text number that may be Nothing even when replaceArticleId has a value.
        ''' </summary>
        Private replaceNumberField As String
        
        ''' <summary>
        ''' Nullable Long; Nothing means no id was supplied, which is distinct from an id of 0.
        ''' </summary>
        Private replaceArticleIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replaceNumber() As String
            Get
                Return Me.replaceNumberField
            End Get
            Set
                Me.replaceNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replaceArticleId() As System.Nullable(Of Long)
            Get
                Return Me.replaceArticleIdField
            End Get
            Set
                Me.replaceArticleIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for ReplacedNumbersRecord, with the same independent empty and array pair
    ''' as the other wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ReplacedNumbersRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As ReplacedNumbersRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ReplacedNumbersRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same members and types as ReplacedNumbersRecord but a distinct type; changing the members of
    ''' one does not change the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ReplacedByNumbersRecord
        
        ''' <summary>
        ''' Stored as received; no trimming or case folding happens here.
        ''' </summary>
        Private replaceNumberField As String
        
        ''' <summary>
        ''' Reading .Value without checking HasValue throws InvalidOperationException when the id is
        ''' Nothing.
        ''' </summary>
        Private replaceArticleIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replaceNumber() As String
            Get
                Return Me.replaceNumberField
            End Get
            Set
                Me.replaceNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replaceArticleId() As System.Nullable(Of Long)
            Get
                Return Me.replaceArticleIdField
            End Get
            Set
                Me.replaceArticleIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for ReplacedByNumbersRecord; its empty flag and array are not kept
    ''' consistent with each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ReplacedByNumbersRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As ReplacedByNumbersRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last array property; like the others it may be Nothing or zero-length, and it returns
        ''' the stored array itself rather than a copy.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ReplacedByNumbersRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
End Namespace
