' Plain data classes for SOAP-encoded calls: axle lookups by id, axle brake sizes, axis
' configurations and assigned-article queries, plus the record types nested inside them. Each
' class is a set of private fields exposed through pass-through properties, so whatever a caller
' assigns is what the XmlSerializer's SOAP encoding writes, and whatever it reads back is stored
' unchanged. Request classes hold ids, flags, language and provider values. Response classes nest
' in three layers: a status code and text, a sequence object with an empty flag and an array, and
' the records in that array. No type holds shared state, and nothing needs a call order beyond
' filling a request's fields before it is serialized.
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
    ''' Axle-by-ids request that repeats AxleByIdsRequest's four members (axleIds, provider, country
    ''' and lang) and adds three Boolean switches: wheelbases, bodyTypes and axleDetails2. Both
    ''' classes inherit only from Object, so a change to one is not picked up by the other.
    ''' Serializable allows runtime serialization, DebuggerStepThrough makes the debugger step over
    ''' these accessors, and SoapType puts the type in the same axle-selection namespace as the
    ''' other axle classes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleByIds2Request
        Inherits Object
        
        ''' <summary>
        ''' Boolean fields have no nullable wrapper, so a switch that is never assigned still goes
        ''' over the wire as False rather than being left out.
        ''' </summary>
        Private wheelbasesField As Boolean
        
        ''' <summary>
        ''' String members start as Nothing. Their properties carry IsNullable:=true, so an unset
        ''' country or lang is written as an element marked nil, not as an empty string.
        ''' </summary>
        Private countryField As String
        
        Private langField As String
        
        Private bodyTypesField As Boolean
        
        Private axleDetails2Field As Boolean
        
        ''' <summary>
        ''' The id list is stored without any check. Nothing is accepted here and, because the
        ''' property is marked IsNullable, it is serialized as nil.
        ''' </summary>
        Private axleIdsField As LongList
        
        ''' <summary>
        ''' provider is a plain Integer, so a request that never assigns it sends 0. Every caller
        ''' that needs a specific provider must set it explicitly.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' This is the accessor pattern used by every property in this file: the getter returns the
        ''' backing field, and the setter stores value with no validation, side effect or change
        ''' notification.
        ''' </summary>
        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set
                Me.wheelbasesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable:=true, a Nothing country becomes an explicit nil element instead of
        ''' being dropped, so the receiver can tell a missing value from an empty string.
        ''' </summary>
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
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property
        
        Public Property bodyTypes() As Boolean
            Get
                Return Me.bodyTypesField
            End Get
            Set
                Me.bodyTypesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' axleDetails2 is independent of wheelbases and bodyTypes. This class accepts any
        ''' combination of the three Booleans, including all False.
        ''' </summary>
        Public Property axleDetails2() As Boolean
            Get
                Return Me.axleDetails2Field
            End Get
            Set
                Me.axleDetails2Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only reference-typed and Nullable members carry IsNullable:=true. Plain Boolean, Integer
        ''' and Long members cannot be nil and are always written with their current value.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleIds() As LongList
            Get
                Return Me.axleIdsField
            End Get
            Set
                Me.axleIdsField = value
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
    End Class
    
    ''' <summary>
    ''' One entry of an axle-by-ids reply, pairing the numeric axleId with an AxleByIdRecord. axleId
    ''' is a plain Long and always has a value, while axleDetails may be Nothing, so a record can
    ''' carry an id with no detail object.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleByIdsRecord
        Inherits Object
        
        ''' <summary>
        ''' If a reply leaves the id out, the field keeps its default of 0, which a reader cannot
        ''' distinguish from a real id of 0.
        ''' </summary>
        Private axleIdField As Long
        
        ''' <summary>
        ''' Readers must test this reference for Nothing before reading anything through it.
        ''' </summary>
        Private axleDetailsField As AxleByIdRecord
        
        Public Property axleId() As Long
            Get
                Return Me.axleIdField
            End Get
            Set
                Me.axleIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleDetails() As AxleByIdRecord
            Get
                Return Me.axleDetailsField
            End Get
            Set
                Me.axleDetailsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper in the pattern used throughout this file: a Boolean empty flag beside an
    ''' array of records. The two are separate fields and no code keeps them in step. A reader
    ''' should therefore treat a Nothing array as holding no records even when empty is False, and
    ''' should rely on the array's length rather than on the flag alone.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleByIdsRecordSeq
        Inherits Object
        
        ''' <summary>
        ''' empty defaults to False and, being a non-nullable Boolean, is always serialized.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' The getter hands out the same array instance that is stored here, so writing into an
        ''' element of the returned array changes this object's contents directly.
        ''' </summary>
        Private arrayField() As AxleByIdsRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, a reply with two axles gives an array of length 2 with indices 0 and 1. A
        ''' reply with none may give a zero-length array or Nothing, because IsNullable allows nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleByIdsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Top-level reply for an axle-by-ids call: an Integer status, an optional statusText and a
    ''' data sequence. Reaching the axle details means following data, then data.array, then each
    ''' element, then that element's axleDetails. Each of these is a reference that can be Nothing,
    ''' so each needs a check before use.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleByIdsResponse
        Inherits Object
        
        ''' <summary>
        ''' status is a non-nullable Integer, so a reply that leaves it out reads as 0. This class
        ''' gives no meaning to particular values.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Free-text companion to status. It may be Nothing, and its content is not checked against
        ''' status.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' data can be Nothing whatever status says, so callers check it before reading data.empty
        ''' or data.array.
        ''' </summary>
        Private dataField As AxleByIdsRecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Marked IsNullable like the other string members, so a nil statusText comes back as
        ''' Nothing rather than an empty string.
        ''' </summary>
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
        Public Property data() As AxleByIdsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The basic axle-by-ids request with four members. AxleByIds2Request repeats them under the
    ''' same names and adds three flags. The classes are separate, so any new shared field has to be
    ''' added to both.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleByIdsRequest
        Inherits Object
        
        Private axleIdsField As LongList
        
        Private providerField As Integer
        
        ''' <summary>
        ''' country and lang are free strings with no format check in this class. Whatever text is
        ''' assigned is serialized as is, and Nothing becomes nil.
        ''' </summary>
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' Same IsNullable rule as in AxleByIds2Request, so a missing id list is sent as nil rather
        ''' than as an empty list.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleIds() As LongList
            Get
                Return Me.axleIdsField
            End Get
            Set
                Me.axleIdsField = value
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
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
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
    
    ''' <summary>
    ''' One brake-size entry holding a size as text, a nullable numeric id and a name. Every member
    ''' is nullable, so a record can hold all three as Nothing. brakeSizeId uses Nullable(Of Long),
    ''' which keeps a missing id separate from 0.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleBrakeSizesRecord
        Inherits Object
        
        Private brakeSizeField As String
        
        ''' <summary>
        ''' When the reply carries nil for the id, HasValue is False. Reading .Value then throws
        ''' InvalidOperationException, so read it through HasValue or GetValueOrDefault.
        ''' </summary>
        Private brakeSizeIdField As System.Nullable(Of Long)
        
        Private brakeSizeNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSize() As String
            Get
                Return Me.brakeSizeField
            End Get
            Set
                Me.brakeSizeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSizeId() As System.Nullable(Of Long)
            Get
                Return Me.brakeSizeIdField
            End Get
            Set
                Me.brakeSizeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSizeName() As String
            Get
                Return Me.brakeSizeNameField
            End Get
            Set
                Me.brakeSizeNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same empty-plus-array shape as AxleByIdsRecordSeq, holding AxleBrakeSizesRecord items. The
    ''' same checks for Nothing and for length apply.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleBrakeSizesRecordSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        Private arrayField() As AxleBrakeSizesRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The array may come back as Nothing or with zero length. Individual elements may also be
        ''' Nothing, so check each one before reading its members.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleBrakeSizesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses the common status, statusText and data layout. Only the element type inside the
    ''' sequence differs from AxleByIdsResponse.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleBrakeSizesResponse
        Inherits Object
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' data may be Nothing even when status and statusText are present, so check it before
        ''' reading data.array.
        ''' </summary>
        Private dataField As AxleBrakeSizesRecordSeq
        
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
        Public Property data() As AxleBrakeSizesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request with only a language and a provider and no id filter of any kind.
    ''' AxisConfigurationsRequest has the same two members.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleBrakeSizesRequest
        Inherits Object
        
        ''' <summary>
        ''' lang is sent as is and may be Nothing, which goes out as nil. This class applies no
        ''' default language.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Like every provider field in this file, it stays 0 unless assigned.
        ''' </summary>
        Private providerField As Integer
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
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
    End Class
    
    ''' <summary>
    ''' Axis-configuration entry with a name and a nullable id. Unlike the axle classes above, this
    ''' type and the rest of the AxisConfigurations group are bound to the car-selection SOAP
    ''' namespace. Moving them into the axle namespace would change the qualified type name the
    ''' serializer reads and writes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxisConfigurationsRecord
        Inherits Object
        
        Private axisConfigNameField As String
        
        ''' <summary>
        ''' The id is spelled with a capital D (axisConfigID), unlike axleId elsewhere. The
        ''' serializer uses the property name as the element name, so renaming it for consistency
        ''' would change the wire format.
        ''' </summary>
        Private axisConfigIDField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfigName() As String
            Get
                Return Me.axisConfigNameField
            End Get
            Set
                Me.axisConfigNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfigID() As System.Nullable(Of Long)
            Get
                Return Me.axisConfigIDField
            End Get
            Set
                Me.axisConfigIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for axis configurations, in the same car-selection namespace as its
    ''' records.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxisConfigurationsRecordSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        Private arrayField() As AxisConfigurationsRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same rules as the other sequence arrays: check for Nothing, then use Length. The empty
        ''' flag alone is not enough.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxisConfigurationsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply holding a status code, a text and a sequence of axis configurations, all in the
    ''' car-selection namespace.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxisConfigurationsResponse
        Inherits Object
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Check this for Nothing before reading data.empty or data.array.
        ''' </summary>
        Private dataField As AxisConfigurationsRecordSeq
        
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
        Public Property data() As AxisConfigurationsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Two-member request with the same shape as AxleBrakeSizesRequest but in the car-selection
    ''' namespace. The two cannot be swapped for each other, because the serializer writes each one
    ''' with its own type namespace.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxisConfigurationsRequest
        Inherits Object
        
        Private langField As String
        
        Private providerField As Integer
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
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
    End Class
    
    ''' <summary>
    ''' Assigned-articles request for a single article, identified by articleId and articleLinkId
    ''' held directly as two Long fields. Its other 22 members match AssignedArticlesByIdsRequest by
    ''' name and type: a set of Boolean switches, the modId, manuId and linking-target filters,
    ''' priceDate, country, lang and provider. The batch class replaces the two ids with an
    ''' ArticleIdPairSeq. The two values of an ArticleIdPair map one-to-one onto articleId and
    ''' articleLinkId here.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticlesByIdsSingleRequest
        Inherits Object
        
        ''' <summary>
        ''' Each Boolean switch here defaults to False, so a newly constructed request sends every
        ''' switch as False. Each must be set on its own, and the class imposes no dependency
        ''' between them; for instance, documentsData can be True while documents is False.
        ''' </summary>
        Private mainArticlesField As Boolean
        
        ''' <summary>
        ''' Free string that sits beside linkingTargetId. The class does not require one when the
        ''' other is set, so the caller has to keep the two consistent.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        Private documentsField As Boolean
        
        ''' <summary>
        ''' Nullable(Of Long) lets modId, manuId and linkingTargetId be left out entirely. Nothing
        ''' is sent as nil, which the serializer keeps distinct from an explicit 0.
        ''' </summary>
        Private modIdField As System.Nullable(Of Long)
        
        Private normalAustauschPriceField As Boolean
        
        ''' <summary>
        ''' priceDate is an Integer wrapped in Nullable, so Nothing sends nil. Any Integer is
        ''' accepted, and no format is checked here.
        ''' </summary>
        Private priceDateField As System.Nullable(Of Integer)
        
        Private documentsDataField As Boolean
        
        Private oeNumbersField As Boolean
        
        Private replacedNumbersField As Boolean
        
        ''' <summary>
        ''' articleId and articleLinkId are plain Long values, not nullable, so both are always
        ''' sent. If left unset they go out as 0.
        ''' </summary>
        Private articleIdField As Long
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private eanNumbersField As Boolean
        
        Private replacedByNumbersField As Boolean
        
        Private attributsField As Boolean
        
        Private articleLinkIdField As Long
        
        Private infoField As Boolean
        
        Private countryField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private providerField As Integer
        
        Private pricesField As Boolean
        
        Private immediateInfoField As Boolean
        
        Private immediateAttributsField As Boolean
        
        Private usageNumbersField As Boolean
        
        Public Property mainArticles() As Boolean
            Get
                Return Me.mainArticlesField
            End Get
            Set
                Me.mainArticlesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property
        
        Public Property documents() As Boolean
            Get
                Return Me.documentsField
            End Get
            Set
                Me.documentsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
            End Set
        End Property
        
        Public Property normalAustauschPrice() As Boolean
            Get
                Return Me.normalAustauschPriceField
            End Get
            Set
                Me.normalAustauschPriceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning an Integer converts it implicitly to Nullable(Of Integer), and assigning
        ''' Nothing clears it. As a result, priceDate = 0 and priceDate = Nothing produce two
        ''' different requests: one carries a 0 element and the other a nil element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceDate() As System.Nullable(Of Integer)
            Get
                Return Me.priceDateField
            End Get
            Set
                Me.priceDateField = value
            End Set
        End Property
        
        Public Property documentsData() As Boolean
            Get
                Return Me.documentsDataField
            End Get
            Set
                Me.documentsDataField = value
            End Set
        End Property
        
        Public Property oeNumbers() As Boolean
            Get
                Return Me.oeNumbersField
            End Get
            Set
                Me.oeNumbersField = value
            End Set
        End Property
        
        Public Property replacedNumbers() As Boolean
            Get
                Return Me.replacedNumbersField
            End Get
            Set
                Me.replacedNumbersField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting articleId = 123 and articleLinkId = 456 here names the same article as an
        ''' ArticleIdPair holding those two values in the batch request's articleIdPairs.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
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
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
            End Set
        End Property
        
        Public Property eanNumbers() As Boolean
            Get
                Return Me.eanNumbersField
            End Get
            Set
                Me.eanNumbersField = value
            End Set
        End Property
        
        Public Property replacedByNumbers() As Boolean
            Get
                Return Me.replacedByNumbersField
            End Get
            Set
                Me.replacedByNumbersField = value
            End Set
        End Property
        
        Public Property attributs() As Boolean
            Get
                Return Me.attributsField
            End Get
            Set
                Me.attributsField = value
            End Set
        End Property
        
        Public Property articleLinkId() As Long
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
        
        Public Property info() As Boolean
            Get
                Return Me.infoField
            End Get
            Set
                Me.infoField = value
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
        
        ''' <summary>
        ''' manuId follows the same nullable pattern as modId. Leaving it Nothing sends nil, and
        ''' setting it to 0 sends a real 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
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
        
        Public Property prices() As Boolean
            Get
                Return Me.pricesField
            End Get
            Set
                Me.pricesField = value
            End Set
        End Property
        
        Public Property immediateInfo() As Boolean
            Get
                Return Me.immediateInfoField
            End Get
            Set
                Me.immediateInfoField = value
            End Set
        End Property
        
        Public Property immediateAttributs() As Boolean
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
            End Set
        End Property
        
        Public Property usageNumbers() As Boolean
            Get
                Return Me.usageNumbersField
            End Get
            Set
                Me.usageNumbersField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Batch form of the assigned-articles request, with 23 members. articleIdPairs carries the
    ''' list of article and link id pairs, and the other 22 match AssignedArticlesByIdsSingleRequest
    ''' by name and type. The fields are declared in a different order than in the single-article
    ''' class. Element names come from property names, so the shared switches produce identically
    ''' named elements in both classes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticlesByIdsRequest
        Inherits Object
        
        Private oeNumbersField As Boolean
        
        Private replacedNumbersField As Boolean
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private eanNumbersField As Boolean
        
        Private replacedByNumbersField As Boolean
        
        Private mainArticlesField As Boolean
        
        Private linkingTargetTypeField As String
        
        Private attributsField As Boolean
        
        ''' <summary>
        ''' One ArticleIdPairSeq object carries every requested pair. Nothing here checks that its
        ''' empty flag matches its array, and duplicate pairs are not removed.
        ''' </summary>
        Private articleIdPairsField As ArticleIdPairSeq
        
        Private documentsField As Boolean
        
        Private infoField As Boolean
        
        Private modIdField As System.Nullable(Of Long)
        
        Private countryField As String
        
        ''' <summary>
        ''' normalAustauschPrice and prices are two separate Booleans, and neither implies the other
        ''' in this class.
        ''' </summary>
        Private normalAustauschPriceField As Boolean
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private priceDateField As System.Nullable(Of Integer)
        
        Private providerField As Integer
        
        Private pricesField As Boolean
        
        Private immediateInfoField As Boolean
        
        Private documentsDataField As Boolean
        
        Private immediateAttributsField As Boolean
        
        Private usageNumbersField As Boolean
        
        Public Property oeNumbers() As Boolean
            Get
                Return Me.oeNumbersField
            End Get
            Set
                Me.oeNumbersField = value
            End Set
        End Property
        
        Public Property replacedNumbers() As Boolean
            Get
                Return Me.replacedNumbersField
            End Get
            Set
                Me.replacedNumbersField = value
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
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
            End Set
        End Property
        
        Public Property eanNumbers() As Boolean
            Get
                Return Me.eanNumbersField
            End Get
            Set
                Me.eanNumbersField = value
            End Set
        End Property
        
        Public Property replacedByNumbers() As Boolean
            Get
                Return Me.replacedByNumbersField
            End Get
            Set
                Me.replacedByNumbersField = value
            End Set
        End Property
        
        Public Property mainArticles() As Boolean
            Get
                Return Me.mainArticlesField
            End Get
            Set
                Me.mainArticlesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property
        
        Public Property attributs() As Boolean
            Get
                Return Me.attributsField
            End Get
            Set
                Me.attributsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For example, to ask for two articles, build an ArticleIdPair array of length 2, put it
        ''' in a new ArticleIdPairSeq's array with empty set to False, and assign that sequence
        ''' here. Leaving this property Nothing sends nil for the whole list.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIdPairs() As ArticleIdPairSeq
            Get
                Return Me.articleIdPairsField
            End Get
            Set
                Me.articleIdPairsField = value
            End Set
        End Property
        
        Public Property documents() As Boolean
            Get
                Return Me.documentsField
            End Get
            Set
                Me.documentsField = value
            End Set
        End Property
        
        Public Property info() As Boolean
            Get
                Return Me.infoField
            End Get
            Set
                Me.infoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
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
        
        Public Property normalAustauschPrice() As Boolean
            Get
                Return Me.normalAustauschPriceField
            End Get
            Set
                Me.normalAustauschPriceField = value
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
        
        ''' <summary>
        ''' Same priceDate rule as in the single-article class: Nothing sends nil, while 0 sends an
        ''' explicit value.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceDate() As System.Nullable(Of Integer)
            Get
                Return Me.priceDateField
            End Get
            Set
                Me.priceDateField = value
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
        
        Public Property prices() As Boolean
            Get
                Return Me.pricesField
            End Get
            Set
                Me.pricesField = value
            End Set
        End Property
        
        Public Property immediateInfo() As Boolean
            Get
                Return Me.immediateInfoField
            End Get
            Set
                Me.immediateInfoField = value
            End Set
        End Property
        
        Public Property documentsData() As Boolean
            Get
                Return Me.documentsDataField
            End Get
            Set
                Me.documentsDataField = value
            End Set
        End Property
        
        Public Property immediateAttributs() As Boolean
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
            End Set
        End Property
        
        Public Property usageNumbers() As Boolean
            Get
                Return Me.usageNumbersField
            End Get
            Set
                Me.usageNumbersField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence of ArticleIdPair values, bound to the same base datatype namespace as ArticleIdPair
    ''' instead of the articles namespace of the request that holds it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class ArticleIdPairSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' In a request this sequence is filled by the caller, who sets both fields. For a two-pair
        ''' request that means an array of length 2 and empty set to False.
        ''' </summary>
        Private arrayField() As ArticleIdPair
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleIdPair()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Two-Long key that names one article through its articleId and articleLinkId. Both are
    ''' non-nullable, so a pair created with New and never filled carries 0 and 0.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class ArticleIdPair
        Inherits Object
        
        Private articleIdField As Long
        
        Private articleLinkIdField As Long
        
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property
        
        Public Property articleLinkId() As Long
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One attribute entry with eleven members: four Nullable(Of Long) values (attrId, attrValueId,
    ''' attrSuccessorId, attrBlockNo), two Nullable(Of Boolean) flags (attrIsConditional,
    ''' attrIsInterval) and five strings (attrUnit, attrType, attrShortName, attrValue, attrName).
    ''' Every member is nullable, so a record may arrive with any subset of them present.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ImmediateAttributsRecord
        Inherits Object
        
        ''' <summary>
        ''' Nullable(Of Boolean) has three states: True, False, or Nothing when the element is nil.
        ''' A VB If test treats Nothing as not True, so check HasValue wherever a missing value has
        ''' to be handled differently from False.
        ''' </summary>
        Private attrIsConditionalField As System.Nullable(Of Boolean)
        
        Private attrUnitField As String
        
        Private attrIdField As System.Nullable(Of Long)
        
        Private attrTypeField As String
        
        Private attrValueIdField As System.Nullable(Of Long)
        
        Private attrSuccessorIdField As System.Nullable(Of Long)
        
        Private attrBlockNoField As System.Nullable(Of Long)
        
        Private attrIsIntervalField As System.Nullable(Of Boolean)
        
        Private attrShortNameField As String
        
        ''' <summary>
        ''' attrValue is stored as a String, so any numeric reading of it, together with attrUnit,
        ''' is left to the consumer. This class does no parsing.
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
    ''' Sequence of attribute records with the usual empty flag and nullable array. The order of
    ''' records is exactly the order in which they sit in the array.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ImmediateAttributsRecordSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        Private arrayField() As ImmediateAttributsRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Elements are not sorted or grouped in this class, for example by attrBlockNo. Any such
        ''' grouping has to be done by the reader.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ImmediateAttributsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps one usageNumber string, which may be Nothing. UsageNumbersRecordSeq holds these in a
    ''' typed array.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class UsageNumbersRecord
        Inherits Object
        
        Private usageNumberField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property usageNumber() As String
            Get
                Return Me.usageNumberField
            End Get
            Set
                Me.usageNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Usage-number sequence with the common empty flag and nullable array, so the usual checks for
    ''' Nothing and length apply.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class UsageNumbersRecordSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        Private arrayField() As UsageNumbersRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each element of the array is a separate UsageNumbersRecord. Duplicate numbers are kept
        ''' as they arrive.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As UsageNumbersRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Info entry with a name and a text as strings, plus infoTypeId and infoId as Nullable(Of
    ''' Long). Any of the four may be Nothing.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ImmediateInfosRecord
        Inherits Object
        
        Private infoTypeNameField As String
        
        Private infoTextField As String
        
        Private infoTypeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nothing in this class relates infoId to infoTypeId. Each is stored and serialized on its
        ''' own.
        ''' </summary>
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
        Public Property infoTypeId() As System.Nullable(Of Long)
            Get
                Return Me.infoTypeIdField
            End Get
            Set
                Me.infoTypeIdField = value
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
    ''' Info sequence with the same empty-plus-array shape. Readers check the array for Nothing and
    ''' use its Length rather than the flag.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ImmediateInfosRecordSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        Private arrayField() As ImmediateInfosRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ImmediateInfosRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one EAN number as a String, which keeps any leading zeros that a numeric type would
    ''' drop. The value is not checked for length or check digit here.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class EanNumbersRecord
        Inherits Object
        
        Private eanNumberField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property eanNumber() As String
            Get
                Return Me.eanNumberField
            End Get
            Set
                Me.eanNumberField = value
            End Set
        End Property
    End Class
    
End Namespace
