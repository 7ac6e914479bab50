' Defines data-holder classes that XmlSerializer maps to and from SOAP-encoded XML in one fixed
' namespace. There are two article records, an EAN record, a price record, and three wrappers that
' each pair a record array with a separate empty flag. Each class keeps its values in private
' fields behind public properties. Every setter writes its field first and then calls the class's
' own RaisePropertyChanged, which notifies any PropertyChanged subscribers by property name.
' Scalars are Strings or Nullable value types, so an element that came back nil stays distinct
' from zero or False. The classes inherit only from Object, so each repeats the same event
' plumbing, and a change to that pattern must be made in every class.
Option Strict Off
Option Explicit On

Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ImmediateAttributsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the array by reference. The setter stores whatever array it is given, so the
        ''' caller and this object share one array, and changing its elements raises no
        ''' PropertyChanged event.
        ''' </summary>
        Private arrayField() As ImmediateAttributsRecord
        
        ''' <summary>
        ''' Kept apart from arrayField. Nothing here derives it from the array's length, so empty =
        ''' True does not imply that array is Nothing or zero-length, nor the reverse. Whoever fills
        ''' the object must set both.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' IsNullable:=true makes XmlSerializer write a Nothing array as a nil element rather than
        ''' dropping it, and read a nil element back as Nothing. The element name is taken from the
        ''' property name, so renaming array changes the XML shape.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ImmediateAttributsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' The field is written before the event fires, so a handler that reads array back
                ' already sees the new value.
                Me.arrayField = value
                ' This literal must match the property name exactly, because subscribers that
                ' filter by name compare against it. A rename that misses it leaves listeners
                ' waiting for a name that is never raised.
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Has no SoapElementAttribute, so XmlSerializer applies its default handling to a plain
        ''' Boolean. The value can never be Nothing and is False on a new instance until set.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                ' No comparison with the old value is made, so assigning the same value again
                ' still raises the event, and listeners can get repeated notifications for
                ' unchanged data.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' The Implements clause binds this event to INotifyPropertyChanged.PropertyChanged, so
        ''' code holding the object only through that interface subscribes to this same event. VB
        ''' backs it with a hidden PropertyChangedEvent field that holds the delegate.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected rather than Private, so a derived class can raise notifications for its own
        ''' properties through this event, which VB would not let it raise directly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reads the backing delegate into a local once, so the Nothing test and the call see
            ' the same delegate list even if a handler is added or removed between them.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing, and the method returns without allocating
            ' event args. That holds while XmlSerializer fills a new instance, since nothing can
            ' subscribe before the object is returned.
            If (Not (handler) Is Nothing) Then
                ' Invokes every subscribed handler in subscription order, with this object as
                ' sender and a fresh PropertyChangedEventArgs. An exception thrown by a handler
                ' propagates out of the property setter after the field has already changed.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class EanNumbersRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The only value in this record. As a String it keeps the text exactly as received,
        ''' including any leading zeros a numeric type would drop, and Nothing stands for an absent
        ''' or nil element.
        ''' </summary>
        Private eanNumberField As String
        
        ''' <summary>
        ''' Nullable so that Nothing round-trips as a nil element. No length or format check is made
        ''' here, so any text is accepted.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property eanNumber() As String
            Get
                Return Me.eanNumberField
            End Get
            Set
                Me.eanNumberField = value
                ' Raised after the field is assigned, matching every other setter in these
                ' classes.
                Me.RaisePropertyChanged("eanNumber")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Code outside the class hierarchy cannot call this, so events come only from the property
        ''' setters or from a subclass.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class EanNumbersRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each entry is an EanNumbersRecord carrying one EAN string. The array type allows Nothing
        ''' entries, so loops over it should test each element before reading eanNumber.
        ''' </summary>
        Private arrayField() As EanNumbersRecord
        
        ''' <summary>
        ''' Set independently of array. For example, an instance may hold empty = True while array
        ''' is Nothing, so readers should check array for Nothing before indexing, whatever this
        ''' flag says.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Same nil handling as the other record arrays: a Nothing array is written as nil, not
        ''' omitted.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As EanNumbersRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Stores the reference as given, so replacing elements later through another
                ' reference to the same array changes this object's contents silently.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                ' Fires even when the flag is set to its current value.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same single-read pattern as the other classes: one local copy keeps the check and
            ' the call consistent.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleDirectSearchById2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each field backs the property of the same name minus the Field suffix. Strings use
        ''' Nothing and value types use Nullable, so every member can hold a value the reply left
        ''' nil.
        ''' </summary>
        Private articleAddNameField As String
        
        ''' <summary>
        ''' HasValue is False when the element was nil. Read .Value only after checking HasValue, or
        ''' use GetValueOrDefault; reading .Value on an empty Nullable throws
        ''' InvalidOperationException.
        ''' </summary>
        Private articleIdField As Global.System.Nullable(Of Long)
        
        Private articleNameField As String
        
        Private articleNoField As String
        
        ''' <summary>
        ''' articleState holds a number and articleStateName a text beside it. The class never keeps
        ''' them consistent, so setting one leaves the other unchanged.
        ''' </summary>
        Private articleStateField As Global.System.Nullable(Of Long)
        
        Private articleStateNameField As String
        
        ''' <summary>
        ''' brandName and brandNo are likewise independent. Either can be Nothing while the other
        ''' has a value.
        ''' </summary>
        Private brandNameField As String
        
        Private brandNoField As Global.System.Nullable(Of Long)
        
        ''' <summary>
        ''' A Nullable(Of Long) like articleId, with the same HasValue check needed before reading
        ''' it.
        ''' </summary>
        Private genericArticleIdField As Global.System.Nullable(Of Long)
        
        ''' <summary>
        ''' Each has... flag is three-state: True, False, or Nothing when not supplied. VB's If
        ''' treats Nothing like False, so code that must tell "not supplied" from False has to test
        ''' HasValue.
        ''' </summary>
        Private hasAppendageField As Global.System.Nullable(Of Boolean)
        
        Private hasAxleLinkField As Global.System.Nullable(Of Boolean)
        
        Private hasCsGraphicsField As Global.System.Nullable(Of Boolean)
        
        Private hasDocumentsField As Global.System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' ArticlePricesRecord has a property of the same name. The two are separate values, and
        ''' nothing here links them.
        ''' </summary>
        Private hasLessDiscountField As Global.System.Nullable(Of Boolean)
        
        Private hasMarkLinkField As Global.System.Nullable(Of Boolean)
        
        Private hasMotorLinkField As Global.System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Kept under this name as it stands. Like the other flags, Nothing means no value was
        ''' supplied.
        ''' </summary>
        Private hasOENField As Global.System.Nullable(Of Boolean)
        
        Private hasPartListField As Global.System.Nullable(Of Boolean)
        
        Private hasPricesField As Global.System.Nullable(Of Boolean)
        
        Private hasSecurityInfoField As Global.System.Nullable(Of Boolean)
        
        Private hasUsageField As Global.System.Nullable(Of Boolean)
        
        Private hasVehicleLinkField As Global.System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' packingUnit and quantityPerPackingUnit are separate Nullable(Of Integer) values.
        ''' Arithmetic on them is lifted, so Nothing * 10 yields Nothing rather than 0; handle
        ''' Nothing before computing totals.
        ''' </summary>
        Private packingUnitField As Global.System.Nullable(Of Integer)
        
        Private quantityPerPackingUnitField As Global.System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nil handling for a String: Nothing is written as a nil element, while an empty string is
        ''' written as an empty element, so the two stay distinguishable on the wire.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAddName() As String
            Get
                Return Me.articleAddNameField
            End Get
            Set
                Me.articleAddNameField = value
                Me.RaisePropertyChanged("articleAddName")
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable true, a Nothing articleId is serialized as nil rather than as 0, so a
        ''' receiver can tell "no id" from id 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As Global.System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                ' Raised even when the same id is assigned again, since the setter does no
                ' equality check.
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleName() As String
            Get
                Return Me.articleNameField
            End Get
            Set
                Me.articleNameField = value
                Me.RaisePropertyChanged("articleName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set
                Me.articleNoField = value
                Me.RaisePropertyChanged("articleNo")
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable(Of Long), so an absent state is Nothing, not 0; code mapping states to names
        ''' must allow for that.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleState() As Global.System.Nullable(Of Long)
            Get
                Return Me.articleStateField
            End Get
            Set
                Me.articleStateField = value
                Me.RaisePropertyChanged("articleState")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleStateName() As String
            Get
                Return Me.articleStateNameField
            End Get
            Set
                Me.articleStateNameField = value
                ' Updating the label raises only "articleStateName", so listeners that watch
                ' articleState are not told.
                Me.RaisePropertyChanged("articleStateName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
                Me.RaisePropertyChanged("brandName")
            End Set
        End Property
        
        ''' <summary>
        ''' As with articleId, a Nothing brandNo goes out as nil, never as 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As Global.System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name comes from the property name, so renaming this property changes what
        ''' XmlSerializer writes and expects.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As Global.System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing flag is written as nil rather than False, preserving the three states across
        ''' serialization.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAppendage() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasAppendageField
            End Get
            Set
                Me.hasAppendageField = value
                Me.RaisePropertyChanged("hasAppendage")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAxleLink() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasAxleLinkField
            End Get
            Set
                Me.hasAxleLinkField = value
                Me.RaisePropertyChanged("hasAxleLink")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same Nullable(Of Boolean) pattern as the other flags; nothing ties it to any
        ''' other member.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasCsGraphics() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasCsGraphicsField
            End Get
            Set
                Me.hasCsGraphicsField = value
                Me.RaisePropertyChanged("hasCsGraphics")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasDocuments() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasDocumentsField
            End Get
            Set
                Me.hasDocumentsField = value
                Me.RaisePropertyChanged("hasDocuments")
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of any price record. Setting it here does not touch
        ''' ArticlePricesRecord.hasLessDiscount.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasLessDiscount() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasLessDiscountField
            End Get
            Set
                Me.hasLessDiscountField = value
                Me.RaisePropertyChanged("hasLessDiscount")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMarkLink() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasMarkLinkField
            End Get
            Set
                Me.hasMarkLinkField = value
                Me.RaisePropertyChanged("hasMarkLink")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMotorLink() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasMotorLinkField
            End Get
            Set
                Me.hasMotorLinkField = value
                Me.RaisePropertyChanged("hasMotorLink")
            End Set
        End Property
        
        ''' <summary>
        ''' Nil-preserving like the other flags; the name is used unchanged as the XML element name.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasOEN() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasOENField
            End Get
            Set
                Me.hasOENField = value
                Me.RaisePropertyChanged("hasOEN")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPartList() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasPartListField
            End Get
            Set
                Me.hasPartListField = value
                Me.RaisePropertyChanged("hasPartList")
            End Set
        End Property
        
        ''' <summary>
        ''' A flag only; this class holds no price data itself.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPrices() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasPricesField
            End Get
            Set
                Me.hasPricesField = value
                Me.RaisePropertyChanged("hasPrices")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasSecurityInfo() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasSecurityInfoField
            End Get
            Set
                Me.hasSecurityInfoField = value
                Me.RaisePropertyChanged("hasSecurityInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasUsage() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasUsageField
            End Get
            Set
                Me.hasUsageField = value
                Me.RaisePropertyChanged("hasUsage")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasVehicleLink() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasVehicleLinkField
            End Get
            Set
                Me.hasVehicleLinkField = value
                Me.RaisePropertyChanged("hasVehicleLink")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing packingUnit is written as nil; nothing checks that it is positive.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property packingUnit() As Global.System.Nullable(Of Integer)
            Get
                Return Me.packingUnitField
            End Get
            Set
                Me.packingUnitField = value
                Me.RaisePropertyChanged("packingUnit")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityPerPackingUnit() As Global.System.Nullable(Of Integer)
            Get
                Return Me.quantityPerPackingUnitField
            End Get
            Set
                Me.quantityPerPackingUnitField = value
                ' The event name must track the property name if either is renamed.
                Me.RaisePropertyChanged("quantityPerPackingUnit")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event, so a subscriber must attach to every record instance
        ''' separately; subscribing to a wrapper does not cover its array's elements.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' A handler that sets another property on this object re-enters the setter chain
                ' synchronously, before the outer setter returns.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AssignedArticleById2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Shares the article and flag members of ArticleDirectSearchById2Record, but adds
        ''' articleLinkId and has no articleName, brand or genericArticleId fields. The two classes
        ''' share no base, so code handling both treats them as unrelated types.
        ''' </summary>
        Private articleAddNameField As String
        
        Private articleIdField As Global.System.Nullable(Of Long)
        
        ''' <summary>
        ''' Separate from articleId. Both are Nullable(Of Long) and either can be Nothing on its
        ''' own.
        ''' </summary>
        Private articleLinkIdField As Global.System.Nullable(Of Long)
        
        Private articleNoField As String
        
        Private articleStateField As Global.System.Nullable(Of Long)
        
        Private articleStateNameField As String
        
        Private hasAppendageField As Global.System.Nullable(Of Boolean)
        
        Private hasAxleLinkField As Global.System.Nullable(Of Boolean)
        
        Private hasCsGraphicsField As Global.System.Nullable(Of Boolean)
        
        Private hasDocumentsField As Global.System.Nullable(Of Boolean)
        
        Private hasLessDiscountField As Global.System.Nullable(Of Boolean)
        
        Private hasMarkLinkField As Global.System.Nullable(Of Boolean)
        
        Private hasMotorLinkField As Global.System.Nullable(Of Boolean)
        
        Private hasOENField As Global.System.Nullable(Of Boolean)
        
        Private hasPartListField As Global.System.Nullable(Of Boolean)
        
        Private hasPricesField As Global.System.Nullable(Of Boolean)
        
        Private hasSecurityInfoField As Global.System.Nullable(Of Boolean)
        
        Private hasUsageField As Global.System.Nullable(Of Boolean)
        
        Private hasVehicleLinkField As Global.System.Nullable(Of Boolean)
        
        Private packingUnitField As Global.System.Nullable(Of Integer)
        
        Private quantityPerPackingUnitField As Global.System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAddName() As String
            Get
                Return Me.articleAddNameField
            End Get
            Set
                Me.articleAddNameField = value
                Me.RaisePropertyChanged("articleAddName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As Global.System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing articleLinkId is written as nil, so a reader can tell a missing link id from
        ''' 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As Global.System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
                ' Notifies under "articleLinkId" only; a listener bound to articleId is not
                ' triggered.
                Me.RaisePropertyChanged("articleLinkId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set
                Me.articleNoField = value
                Me.RaisePropertyChanged("articleNo")
            End Set
        End Property
        
        ''' <summary>
        ''' Same three-way meaning as the article-search record: a number, or Nothing when the
        ''' element was nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleState() As Global.System.Nullable(Of Long)
            Get
                Return Me.articleStateField
            End Get
            Set
                Me.articleStateField = value
                Me.RaisePropertyChanged("articleState")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleStateName() As String
            Get
                Return Me.articleStateNameField
            End Get
            Set
                Me.articleStateNameField = value
                Me.RaisePropertyChanged("articleStateName")
            End Set
        End Property
        
        ''' <summary>
        ''' Flag members from here on follow the same three-state rule; If treats Nothing as False,
        ''' so test HasValue where absence matters.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAppendage() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasAppendageField
            End Get
            Set
                Me.hasAppendageField = value
                Me.RaisePropertyChanged("hasAppendage")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAxleLink() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasAxleLinkField
            End Get
            Set
                Me.hasAxleLinkField = value
                Me.RaisePropertyChanged("hasAxleLink")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasCsGraphics() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasCsGraphicsField
            End Get
            Set
                Me.hasCsGraphicsField = value
                Me.RaisePropertyChanged("hasCsGraphics")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasDocuments() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasDocumentsField
            End Get
            Set
                Me.hasDocumentsField = value
                Me.RaisePropertyChanged("hasDocuments")
            End Set
        End Property
        
        ''' <summary>
        ''' Carries the same name as the price record's flag, but the value is stored separately.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasLessDiscount() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasLessDiscountField
            End Get
            Set
                Me.hasLessDiscountField = value
                Me.RaisePropertyChanged("hasLessDiscount")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMarkLink() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasMarkLinkField
            End Get
            Set
                Me.hasMarkLinkField = value
                Me.RaisePropertyChanged("hasMarkLink")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMotorLink() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasMotorLinkField
            End Get
            Set
                Me.hasMotorLinkField = value
                Me.RaisePropertyChanged("hasMotorLink")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasOEN() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasOENField
            End Get
            Set
                Me.hasOENField = value
                Me.RaisePropertyChanged("hasOEN")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPartList() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasPartListField
            End Get
            Set
                Me.hasPartListField = value
                Me.RaisePropertyChanged("hasPartList")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPrices() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasPricesField
            End Get
            Set
                Me.hasPricesField = value
                Me.RaisePropertyChanged("hasPrices")
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores whatever arrives; nothing derives it from other members.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasSecurityInfo() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasSecurityInfoField
            End Get
            Set
                Me.hasSecurityInfoField = value
                Me.RaisePropertyChanged("hasSecurityInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasUsage() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasUsageField
            End Get
            Set
                Me.hasUsageField = value
                Me.RaisePropertyChanged("hasUsage")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasVehicleLink() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasVehicleLinkField
            End Get
            Set
                Me.hasVehicleLinkField = value
                Me.RaisePropertyChanged("hasVehicleLink")
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable lifting applies here too: any sum or product involving a Nothing packingUnit is
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property packingUnit() As Global.System.Nullable(Of Integer)
            Get
                Return Me.packingUnitField
            End Get
            Set
                Me.packingUnitField = value
                Me.RaisePropertyChanged("packingUnit")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityPerPackingUnit() As Global.System.Nullable(Of Integer)
            Get
                Return Me.quantityPerPackingUnitField
            End Get
            Set
                Me.quantityPerPackingUnitField = value
                ' Raised after the field changes, so a handler that reads quantityPerPackingUnit
                ' sees the new value.
                Me.RaisePropertyChanged("quantityPerPackingUnit")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same protected raise method as the other classes, with one local read of the delegate
        ''' before the Nothing check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticlePricesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Held as text; no format or length rule is enforced here.
        ''' </summary>
        Private currencyField As String
        
        ''' <summary>
        ''' Text, not a number, so arithmetic needs an explicit parse. With Option Strict Off an
        ''' implicit conversion compiles, but it throws InvalidCastException at run time for
        ''' non-numeric text.
        ''' </summary>
        Private discountField As String
        
        Private hasLessDiscountField As Global.System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' A Nullable(Of Integer) with no scale stored beside it. Currency and the unit fields sit
        ''' next to it, but no member here combines them.
        ''' </summary>
        Private priceField As Global.System.Nullable(Of Integer)
        
        ''' <summary>
        ''' priceTypeId and priceTypeName are independent; setting the id does not update the name.
        ''' </summary>
        Private priceTypeIdField As Global.System.Nullable(Of Long)
        
        Private priceTypeNameField As String
        
        ''' <summary>
        ''' A numeric id, unlike quantityUnitId below, which is a String.
        ''' </summary>
        Private priceUnitIdField As Global.System.Nullable(Of Long)
        
        Private priceUnitNameField As String
        
        ''' <summary>
        ''' A String while priceUnitId is a Nullable(Of Long), so the two kinds of unit id cannot be
        ''' compared or looked up the same way.
        ''' </summary>
        Private quantityUnitIdField As String
        
        Private quantityUnitNameField As String
        
        ''' <summary>
        ''' validDateFrom and validDateTo are Nullable(Of Integer), and nothing here checks that
        ''' From is not after To or that either is present.
        ''' </summary>
        Private validDateFromField As Global.System.Nullable(Of Integer)
        
        Private validDateToField As Global.System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
                Me.RaisePropertyChanged("currency")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property discount() As String
            Get
                Return Me.discountField
            End Get
            Set
                Me.discountField = value
                Me.RaisePropertyChanged("discount")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasLessDiscount() As Global.System.Nullable(Of Boolean)
            Get
                Return Me.hasLessDiscountField
            End Get
            Set
                Me.hasLessDiscountField = value
                Me.RaisePropertyChanged("hasLessDiscount")
            End Set
        End Property
        
        ''' <summary>
        ''' A nil price comes back as Nothing, not 0, so totals must decide how to treat a missing
        ''' price.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property price() As Global.System.Nullable(Of Integer)
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
                ' Only "price" is raised; listeners tracking currency or units are not told,
                ' though those fields may need to change together.
                Me.RaisePropertyChanged("price")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceTypeId() As Global.System.Nullable(Of Long)
            Get
                Return Me.priceTypeIdField
            End Get
            Set
                Me.priceTypeIdField = value
                Me.RaisePropertyChanged("priceTypeId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceTypeName() As String
            Get
                Return Me.priceTypeNameField
            End Get
            Set
                Me.priceTypeNameField = value
                Me.RaisePropertyChanged("priceTypeName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceUnitId() As Global.System.Nullable(Of Long)
            Get
                Return Me.priceUnitIdField
            End Get
            Set
                Me.priceUnitIdField = value
                Me.RaisePropertyChanged("priceUnitId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceUnitName() As String
            Get
                Return Me.priceUnitNameField
            End Get
            Set
                Me.priceUnitNameField = value
                Me.RaisePropertyChanged("priceUnitName")
            End Set
        End Property
        
        ''' <summary>
        ''' With Option Strict Off, assigning a number here converts it to text implicitly, so 5 is
        ''' stored as "5".
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityUnitId() As String
            Get
                Return Me.quantityUnitIdField
            End Get
            Set
                Me.quantityUnitIdField = value
                Me.RaisePropertyChanged("quantityUnitId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityUnitName() As String
            Get
                Return Me.quantityUnitNameField
            End Get
            Set
                Me.quantityUnitNameField = value
                Me.RaisePropertyChanged("quantityUnitName")
            End Set
        End Property
        
        ''' <summary>
        ''' Range checks between this value and validDateTo are left to callers.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property validDateFrom() As Global.System.Nullable(Of Integer)
            Get
                Return Me.validDateFromField
            End Get
            Set
                Me.validDateFromField = value
                Me.RaisePropertyChanged("validDateFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property validDateTo() As Global.System.Nullable(Of Integer)
            Get
                Return Me.validDateToField
            End Get
            Set
                Me.validDateToField = value
                ' Each of the two validity bounds raises its own event, so setting both fires two
                ' notifications in the order assigned.
                Me.RaisePropertyChanged("validDateTo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Handlers run synchronously on the thread that called the setter.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticlePricesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each entry is an ArticlePricesRecord with its own currency, so entries in one array may
        ''' differ in currency and cannot be summed without checking it.
        ''' </summary>
        Private arrayField() As ArticlePricesRecord
        
        ''' <summary>
        ''' Independent of the array, as in the other wrappers; check array for Nothing before use
        ''' even when this is False.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' A Nothing array is written as nil rather than omitted.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticlePricesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Replacing the array raises "array" once. Edits to individual price records raise
                ' events only on those records.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                ' Fires on every assignment, including a repeat of the current value.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Sender is this wrapper, not any element of its array.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
