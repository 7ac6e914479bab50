' Holds SOAP-encoded data for XmlSerializer: one request class and several record classes, all
' with the type namespace given in SoapTypeAttribute. The two Seq classes each wrap an array of
' one record type together with a separate empty flag. Every property is a plain field behind a
' getter and setter. Each setter stores its value first and then calls its own class's
' RaisePropertyChanged with the property's name, so anything bound through INotifyPropertyChanged
' sees every assignment. No property validates, converts or derives a value. The only rules come
' from the field types: Nullable(Of T) where a value may be absent, and plain Long, Integer or
' Boolean where one is always present.
Option Strict On
Option Explicit On


Namespace TecDoc
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
	Partial Public Class ArticlePartList2RecordSeq
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Backing store for the sequence of part-list records. It starts as Nothing, not an empty
		''' array, so code reading array must check for Nothing before using Length or For Each.
		''' </summary>
		Private arrayField() As ArticlePartList2Record
		
		''' <summary>
		''' Flag kept beside the array, not computed from it. A new instance holds False here even
		''' while arrayField is still Nothing, so False does not by itself mean records are present.
		''' </summary>
		Private emptyField As Boolean
		
		''' <summary>
		''' Listeners attached here are called by RaisePropertyChanged after every setter in this
		''' class. Visual Basic keeps them in the hidden PropertyChangedEvent field that
		''' RaisePropertyChanged reads.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property array() As ArticlePartList2Record()
			Get
				' Returns the stored array reference itself, not a copy. Changing an element
				' through it updates this object's data but raises no PropertyChanged, because
				' only the setter below raises the event.
				Return Me.arrayField
			End Get
			Set
				' Only the array is replaced; emptyField is left alone. An object can therefore
				' hold three records while empty still reads True, or Nothing while empty reads
				' False, unless whoever sets one also sets the other.
				Me.arrayField = value
				' Raised on every assignment, even when the same array reference is assigned
				' again. The string must match the property name exactly: listeners filter on it,
				' so a rename that skips this literal silently stops their updates.
				Me.RaisePropertyChanged("array")
			End Set
		End Property
		
		'''<remarks/>
		Public Property empty() As Boolean
			Get
				Return Me.emptyField
			End Get
			Set
				' As a plain Boolean this is always serialized and cannot be absent; it simply
				' holds whatever was last assigned, with False as the default.
				Me.emptyField = value
				Me.RaisePropertyChanged("empty")
			End Set
		End Property
		
		''' <summary>
		''' Shared notification helper for every setter in this class. It is Protected, so a derived
		''' class can raise the event for its own members with the same null-safe pattern.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' The delegate is copied into a local first. If the last handler is removed on another
			' thread between the test and the call, the local still holds the old list, so the
			' call cannot hit Nothing.
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			' Nothing means no handler is attached. The event is then skipped and the setter's
			' assignment still stands.
			If (Not (propertyChanged) Is Nothing) Then
				' Handlers run synchronously on the setter's thread. A handler that throws makes
				' the setter throw too, but the new field value has already been stored.
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
	Partial Public Class ArticlePartList2Record
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' One row of a part list: text fields, numeric ids, has* flags and quantities. Every
		''' member is Nullable or a String marked IsNullable, so XmlSerializer writes a missing
		''' value as a nil element instead of leaving it out.
		''' </summary>
		Private articleAddNameField As String
		
		Private articleNameField As String
		
		Private articleNoField As String
		
		''' <summary>
		''' Nullable(Of Long) keeps "no state sent" (Nothing) apart from a state of 0.
		''' articleStateName below is stored separately, and nothing here keeps the two consistent.
		''' </summary>
		Private articleStateField As System.Nullable(Of Long)
		
		Private articleStateNameField As String
		
		''' <summary>
		''' Name and number of the brand are independent fields, so either can be set while the
		''' other is Nothing.
		''' </summary>
		Private brandNameField As String
		
		''' <summary>
		''' A Nothing brandNo compares as neither equal nor unequal to any number in Visual Basic;
		''' use HasValue before comparing or sorting by it.
		''' </summary>
		Private brandNoField As System.Nullable(Of Long)
		
		Private genericArticleIdField As System.Nullable(Of Long)
		
		Private genericArticleNameField As String
		
		''' <summary>
		''' Each has* flag has three states: True, False and Nothing. For example,
		''' hasAxleLink.GetValueOrDefault() returns False both for an explicit False and for
		''' Nothing, so HasValue is the only way to tell them apart.
		''' </summary>
		Private hasAxleLinkField As System.Nullable(Of Boolean)
		
		Private hasDocumentsField As System.Nullable(Of Boolean)
		
		Private hasMarkLinkField As System.Nullable(Of Boolean)
		
		Private hasMotorLinkField As System.Nullable(Of Boolean)
		
		Private hasOENField As System.Nullable(Of Boolean)
		
		Private hasPartListField As System.Nullable(Of Boolean)
		
		Private hasPricesField As System.Nullable(Of Boolean)
		
		Private hasSecurityInfoField As System.Nullable(Of Boolean)
		
		Private hasVehicleLinkField As System.Nullable(Of Boolean)
		
		''' <summary>
		''' packingUnit, quantity and quantityPerPackingUnit are stored independently. No code
		''' multiplies or checks them, so packingUnit = 2, quantityPerPackingUnit = 5 and quantity =
		''' 3 are all accepted exactly as given.
		''' </summary>
		Private packingUnitField As System.Nullable(Of Integer)
		
		''' <summary>
		''' partArticleId and partId below are separate nullable ids with no link enforced between
		''' them. This record type has them; ArticleAccessoryList3Record does not.
		''' </summary>
		Private partArticleIdField As System.Nullable(Of Long)
		
		Private partIdField As System.Nullable(Of Long)
		
		Private quantityField As System.Nullable(Of Integer)
		
		Private quantityPerPackingUnitField As System.Nullable(Of Integer)
		
		''' <summary>
		''' Same event pattern as the Seq class. Each class declares its own event and helper rather
		''' than inheriting them from a shared base.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property articleAddName() As String
			Get
				' Returns Nothing until a value is set or read in, so string operations on the
				' result need a Nothing check first.
				Return Me.articleAddNameField
			End Get
			Set
				' Stored unchanged: nothing trims it, and an empty string stays distinct from
				' Nothing. Only Nothing is written as a nil element.
				Me.articleAddNameField = value
				Me.RaisePropertyChanged("articleAddName")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property articleName() As String
			Get
				' Strings are immutable, so handing out the stored reference cannot let a caller
				' change this field.
				Return Me.articleNameField
			End Get
			Set
				Me.articleNameField = value
				Me.RaisePropertyChanged("articleName")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property articleNo() As String
			Get
				Return Me.articleNoField
			End Get
			Set
				' articleNo is a String, so leading zeros or letters survive a round trip.
				' Converting it to a number would lose them.
				Me.articleNoField = value
				Me.RaisePropertyChanged("articleNo")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property articleState() As System.Nullable(Of Long)
			Get
				' A direct read of .Value when this is Nothing throws InvalidOperationException;
				' GetValueOrDefault() returns 0 instead.
				Return Me.articleStateField
			End Get
			Set
				' Assigning Nothing clears the state, and the event still fires with
				' "articleState".
				Me.articleStateField = value
				Me.RaisePropertyChanged("articleState")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property articleStateName() As String
			Get
				' Free text paired with articleState. Neither setter updates the other field.
				Return Me.articleStateNameField
			End Get
			Set
				Me.articleStateNameField = value
				Me.RaisePropertyChanged("articleStateName")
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
				Me.RaisePropertyChanged("brandName")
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
				Me.RaisePropertyChanged("brandNo")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property genericArticleId() As System.Nullable(Of Long)
			Get
				' genericArticleId and genericArticleName, like brandNo and brandName, are
				' independent and can be set in any order.
				Return Me.genericArticleIdField
			End Get
			Set
				Me.genericArticleIdField = value
				Me.RaisePropertyChanged("genericArticleId")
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
				Me.RaisePropertyChanged("genericArticleName")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property hasAxleLink() As System.Nullable(Of Boolean)
			Get
				Return Me.hasAxleLinkField
			End Get
			Set
				' Setting the flag records only that it was set. Nothing here follows a link or
				' loads data.
				Me.hasAxleLinkField = value
				Me.RaisePropertyChanged("hasAxleLink")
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
				Me.RaisePropertyChanged("hasDocuments")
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
				Me.RaisePropertyChanged("hasMarkLink")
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
				Me.RaisePropertyChanged("hasMotorLink")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property hasOEN() As System.Nullable(Of Boolean)
			Get
				' hasOEN is used as named; like the other flags it is a three-state Nullable(Of
				' Boolean).
				Return Me.hasOENField
			End Get
			Set
				Me.hasOENField = value
				Me.RaisePropertyChanged("hasOEN")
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
				Me.RaisePropertyChanged("hasPartList")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property hasPrices() As System.Nullable(Of Boolean)
			Get
				' In an If test, a Nothing hasPrices is treated as not true, so If r.hasPrices
				' Then skips the branch exactly as it does for False.
				Return Me.hasPricesField
			End Get
			Set
				Me.hasPricesField = value
				Me.RaisePropertyChanged("hasPrices")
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
				Me.RaisePropertyChanged("hasSecurityInfo")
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
				Me.RaisePropertyChanged("hasVehicleLink")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property packingUnit() As System.Nullable(Of Integer)
			Get
				Return Me.packingUnitField
			End Get
			Set
				' Nullable(Of Integer): a packingUnit of 0 is stored as 0, distinct from Nothing,
				' and nothing here rejects zero or negative values.
				Me.packingUnitField = value
				Me.RaisePropertyChanged("packingUnit")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property partArticleId() As System.Nullable(Of Long)
			Get
				Return Me.partArticleIdField
			End Get
			Set
				Me.partArticleIdField = value
				Me.RaisePropertyChanged("partArticleId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property partId() As System.Nullable(Of Long)
			Get
				Return Me.partIdField
			End Get
			Set
				Me.partIdField = value
				Me.RaisePropertyChanged("partId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property quantity() As System.Nullable(Of Integer)
			Get
				Return Me.quantityField
			End Get
			Set
				' No range check, so a negative quantity is kept as given.
				Me.quantityField = value
				Me.RaisePropertyChanged("quantity")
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
				Me.RaisePropertyChanged("quantityPerPackingUnit")
			End Set
		End Property
		
		''' <summary>
		''' Same helper as in every other class in this file. A fix to one copy does not reach the
		''' others, because each class has its own.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			' Not (x) Is Nothing parses as (Not x) Is Nothing; with a delegate it acts as an IsNot
			' Nothing test.
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
	Partial Public Class ArticlePartList2Request
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Parameters for a part-list query. articleId is a plain Long without IsNullable, so it is
		''' always written. If never set, it goes out as 0, not as a missing value.
		''' </summary>
		Private articleIdField As Long
		
		''' <summary>
		''' The optional ids from here to motorIdField are Nullable(Of Long). Leaving one at Nothing
		''' writes a nil element, unlike articleId above.
		''' </summary>
		Private articleLinkIdField As System.Nullable(Of Long)
		
		Private axleIdField As System.Nullable(Of Long)
		
		Private carIdField As System.Nullable(Of Long)
		
		''' <summary>
		''' country and lang are plain strings with no format check, so any text, including an empty
		''' string, is passed through as given.
		''' </summary>
		Private countryField As String
		
		Private langField As String
		
		Private markIdField As System.Nullable(Of Long)
		
		Private motorIdField As System.Nullable(Of Long)
		
		''' <summary>
		''' Nullable(Of Integer) with no stated format. The code stores and sends whatever integer
		''' is assigned, and Nothing when none is.
		''' </summary>
		Private priceDateField As System.Nullable(Of Integer)
		
		''' <summary>
		''' Like articleId, provider is never absent: an unset value is sent as 0.
		''' </summary>
		Private providerField As Integer
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		'''<remarks/>
		Public Property articleId() As Long
			Get
				' Returns 0 until set, and the getter cannot tell a real 0 from an unset one.
				Return Me.articleIdField
			End Get
			Set
				' Setting articleId does not clear or check the optional ids. Every field keeps
				' its last value until it is assigned again.
				Me.articleIdField = value
				Me.RaisePropertyChanged("articleId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property articleLinkId() As System.Nullable(Of Long)
			Get
				Return Me.articleLinkIdField
			End Get
			Set
				Me.articleLinkIdField = value
				Me.RaisePropertyChanged("articleLinkId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property axleId() As System.Nullable(Of Long)
			Get
				Return Me.axleIdField
			End Get
			Set
				Me.axleIdField = value
				Me.RaisePropertyChanged("axleId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property carId() As System.Nullable(Of Long)
			Get
				Return Me.carIdField
			End Get
			Set
				' Assigning a car id leaves axleId, markId and motorId unchanged, so several of
				' them can be set at once.
				Me.carIdField = value
				Me.RaisePropertyChanged("carId")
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
				Me.RaisePropertyChanged("country")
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
				Me.RaisePropertyChanged("lang")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property markId() As System.Nullable(Of Long)
			Get
				Return Me.markIdField
			End Get
			Set
				Me.markIdField = value
				Me.RaisePropertyChanged("markId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property motorId() As System.Nullable(Of Long)
			Get
				Return Me.motorIdField
			End Get
			Set
				Me.motorIdField = value
				Me.RaisePropertyChanged("motorId")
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
				Me.RaisePropertyChanged("priceDate")
			End Set
		End Property
		
		'''<remarks/>
		Public Property provider() As Integer
			Get
				Return Me.providerField
			End Get
			Set
				' Any Integer is accepted, including 0 and negative values.
				Me.providerField = value
				Me.RaisePropertyChanged("provider")
			End Set
		End Property
		
		''' <summary>
		''' Notification helper with the same snapshot-then-invoke pattern described for the other
		''' classes.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				' The PropertyChangedEventArgs carries only the name, not the old or new value. A
				' handler reads the current value back from the sender.
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
	Partial Public Class ArticleAccessoryList3Record
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' An accessory row. Beyond the part-list row's article fields, flags and quantities, it
		''' adds accessoryArticleId, accessoryArticleName, accessoryLinkId and articleListNo, and
		''' lacks partArticleId and partId. The two record classes share no code.
		''' </summary>
		Private accessoryArticleIdField As System.Nullable(Of Long)
		
		Private accessoryArticleNameField As String
		
		''' <summary>
		''' A separate nullable id; nothing ties it to accessoryArticleId, and either may be
		''' Nothing.
		''' </summary>
		Private accessoryLinkIdField As System.Nullable(Of Long)
		
		Private articleAddNameField As String
		
		''' <summary>
		''' A Nullable(Of Integer), unlike the Long ids around it. Values are stored as given with
		''' no ordering or uniqueness check across records.
		''' </summary>
		Private articleListNoField As System.Nullable(Of Integer)
		
		Private articleNameField As String
		
		Private articleNoField As String
		
		Private articleStateField As System.Nullable(Of Long)
		
		Private articleStateNameField As String
		
		Private brandNameField As String
		
		Private brandNoField As System.Nullable(Of Long)
		
		Private genericArticleIdField As System.Nullable(Of Long)
		
		Private genericArticleNameField As String
		
		Private hasAxleLinkField As System.Nullable(Of Boolean)
		
		Private hasDocumentsField As System.Nullable(Of Boolean)
		
		Private hasMarkLinkField As System.Nullable(Of Boolean)
		
		Private hasMotorLinkField As System.Nullable(Of Boolean)
		
		Private hasOENField As System.Nullable(Of Boolean)
		
		Private hasPartListField As System.Nullable(Of Boolean)
		
		Private hasPricesField As System.Nullable(Of Boolean)
		
		Private hasSecurityInfoField As System.Nullable(Of Boolean)
		
		Private hasVehicleLinkField As System.Nullable(Of Boolean)
		
		Private packingUnitField As System.Nullable(Of Integer)
		
		Private quantityField As System.Nullable(Of Integer)
		
		Private quantityPerPackingUnitField As System.Nullable(Of Integer)
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property accessoryArticleId() As System.Nullable(Of Long)
			Get
				' Returns the nullable as is, so callers get Nothing for a missing id rather than
				' 0.
				Return Me.accessoryArticleIdField
			End Get
			Set
				Me.accessoryArticleIdField = value
				Me.RaisePropertyChanged("accessoryArticleId")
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
				Me.RaisePropertyChanged("accessoryArticleName")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property accessoryLinkId() As System.Nullable(Of Long)
			Get
				Return Me.accessoryLinkIdField
			End Get
			Set
				' Raises "accessoryLinkId" even when the new value equals the old one. No setter
				' in this class compares values first.
				Me.accessoryLinkIdField = value
				Me.RaisePropertyChanged("accessoryLinkId")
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
				Me.RaisePropertyChanged("articleAddName")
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
				Me.RaisePropertyChanged("articleListNo")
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
				Me.RaisePropertyChanged("articleName")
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
				Me.RaisePropertyChanged("articleNo")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property articleState() As System.Nullable(Of Long)
			Get
				Return Me.articleStateField
			End Get
			Set
				Me.articleStateField = value
				Me.RaisePropertyChanged("articleState")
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
				Me.RaisePropertyChanged("articleStateName")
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
				Me.RaisePropertyChanged("brandName")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property brandNo() As System.Nullable(Of Long)
			Get
				' brandNo here is a separate field from the one in ArticlePartList2Record. Each
				' class keeps its own copy, with no shared base type.
				Return Me.brandNoField
			End Get
			Set
				Me.brandNoField = value
				Me.RaisePropertyChanged("brandNo")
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
				Me.RaisePropertyChanged("genericArticleId")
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
				Me.RaisePropertyChanged("genericArticleName")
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
				Me.RaisePropertyChanged("hasAxleLink")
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
				Me.RaisePropertyChanged("hasDocuments")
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
				Me.RaisePropertyChanged("hasMarkLink")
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
				Me.RaisePropertyChanged("hasMotorLink")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property hasOEN() As System.Nullable(Of Boolean)
			Get
				Return Me.hasOENField
			End Get
			Set
				Me.hasOENField = value
				Me.RaisePropertyChanged("hasOEN")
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
				Me.RaisePropertyChanged("hasPartList")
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
				Me.RaisePropertyChanged("hasPrices")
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
				Me.RaisePropertyChanged("hasSecurityInfo")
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
				Me.RaisePropertyChanged("hasVehicleLink")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property packingUnit() As System.Nullable(Of Integer)
			Get
				Return Me.packingUnitField
			End Get
			Set
				' packingUnit and the quantity fields behave as in the part-list record:
				' independent, unchecked nullable integers.
				Me.packingUnitField = value
				Me.RaisePropertyChanged("packingUnit")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property quantity() As System.Nullable(Of Integer)
			Get
				Return Me.quantityField
			End Get
			Set
				Me.quantityField = value
				Me.RaisePropertyChanged("quantity")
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
				Me.RaisePropertyChanged("quantityPerPackingUnit")
			End Set
		End Property
		
		''' <summary>
		''' Each class carries its own copy of this helper, so a change to notification behaviour
		''' must be made in every one.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			' A handler list that becomes empty reads back as Nothing, which is why the check runs
			' on every call and not once.
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
	Partial Public Class ArticleAccessoryImmediateAttributsRecord
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Describes one attribute of an accessory: ids, names, a unit, a type string and a value
		''' string. All members are nullable, so each can arrive as nil.
		''' </summary>
		Private attrBlockNoField As System.Nullable(Of Long)
		
		Private attrIdField As System.Nullable(Of Long)
		
		''' <summary>
		''' attrIsConditional and attrIsInterval are three-state flags. Nothing is distinct from
		''' False, and nothing here checks them against attrValue.
		''' </summary>
		Private attrIsConditionalField As System.Nullable(Of Boolean)
		
		Private attrIsIntervalField As System.Nullable(Of Boolean)
		
		Private attrNameField As String
		
		Private attrShortNameField As String
		
		''' <summary>
		''' A Nullable(Of Long) that is only stored. No code here follows it or checks that a record
		''' with that id exists.
		''' </summary>
		Private attrSuccessorIdField As System.Nullable(Of Long)
		
		''' <summary>
		''' attrType is kept as text and does not change how attrValue is stored; the value is
		''' always a String.
		''' </summary>
		Private attrTypeField As String
		
		Private attrUnitField As String
		
		''' <summary>
		''' Even numeric values arrive as strings here. Parsing is left to the caller, and parsing
		''' an empty string or Nothing as a number fails.
		''' </summary>
		Private attrValueField As String
		
		''' <summary>
		''' Separate flag with no link to the attr* fields; it can be Nothing while every other
		''' field is set.
		''' </summary>
		Private isAccessoryAttrField As System.Nullable(Of Boolean)
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property attrBlockNo() As System.Nullable(Of Long)
			Get
				Return Me.attrBlockNoField
			End Get
			Set
				Me.attrBlockNoField = value
				Me.RaisePropertyChanged("attrBlockNo")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property attrId() As System.Nullable(Of Long)
			Get
				' Returns Nothing when no id was supplied. Use GetValueOrDefault or HasValue
				' rather than .Value.
				Return Me.attrIdField
			End Get
			Set
				Me.attrIdField = value
				Me.RaisePropertyChanged("attrId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property attrIsConditional() As System.Nullable(Of Boolean)
			Get
				Return Me.attrIsConditionalField
			End Get
			Set
				Me.attrIsConditionalField = value
				Me.RaisePropertyChanged("attrIsConditional")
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
				Me.RaisePropertyChanged("attrIsInterval")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property attrName() As String
			Get
				Return Me.attrNameField
			End Get
			Set
				' Stored as is; attrShortName below is an independent field and is never derived
				' from this one.
				Me.attrNameField = value
				Me.RaisePropertyChanged("attrName")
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
				Me.RaisePropertyChanged("attrShortName")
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
				Me.RaisePropertyChanged("attrSuccessorId")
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
				Me.RaisePropertyChanged("attrType")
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
				Me.RaisePropertyChanged("attrUnit")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property attrValue() As String
			Get
				Return Me.attrValueField
			End Get
			Set
				Me.attrValueField = value
				Me.RaisePropertyChanged("attrValue")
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
				Me.RaisePropertyChanged("isAccessoryAttr")
			End Set
		End Property
		
		''' <summary>
		''' Notification helper identical in behaviour to the other copies in this file.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
	Partial Public Class ArticleAccessoryImmediateAttributsRecordSeq
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Array of attribute records, Nothing until assigned. Elements may themselves be Nothing,
		''' since nothing checks the contents.
		''' </summary>
		Private arrayField() As ArticleAccessoryImmediateAttributsRecord
		
		''' <summary>
		''' A stored flag that is never computed from arrayField; reading it tells you only what was
		''' last assigned.
		''' </summary>
		Private emptyField As Boolean
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		'''<remarks/>
		<System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
		Public Property array() As ArticleAccessoryImmediateAttributsRecord()
			Get
				' Gives out the live array, so a caller who replaces an element changes this
				' object without any notification.
				Return Me.arrayField
			End Get
			Set
				' Replacing the array leaves emptyField as it was. After assigning a three-element
				' array, empty still reads False only if it was False before.
				Me.arrayField = value
				Me.RaisePropertyChanged("array")
			End Set
		End Property
		
		'''<remarks/>
		Public Property empty() As Boolean
			Get
				Return Me.emptyField
			End Get
			Set
				' Setting empty does not clear or create the array, so empty = True and a
				' non-empty array can exist together.
				Me.emptyField = value
				Me.RaisePropertyChanged("empty")
			End Set
		End Property
		
		''' <summary>
		''' Same helper as in ArticlePartList2RecordSeq. The two Seq classes differ only in their
		''' element type.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
End Namespace
