' Plain data holders for three vehicle-lookup calls, by mark, by motor (in two request shapes) and
' by KType number, laid out for SOAP-encoded XML serialization under the carselection datatype
' namespace. A caller fills a Request object, and the reply is read back as a Response. The
' Response holds a RecordSeq in data, which holds an array of Record objects, each with a car id,
' name and first country. Every property setter stores its value and then raises PropertyChanged
' through its class's own RaisePropertyChanged. No class shares state with another; they are
' linked only by the types of their properties.
Imports System.ServiceModel


Namespace TecDoc
  
  '''<remarks/>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMarkResponse
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' The root of the result tree: read data, then data.array, to reach the individual records.
      ''' The property is marked nullable, so a reply without data leaves this as Nothing. Any
      ''' caller must check it before going deeper.
      ''' </summary>
      Private dataField As VehicleIdsByMarkRecordSeq
      
      ''' <summary>
      ''' Held as a plain Integer with no nullable marking, so it is always written out and reads 0
      ''' until set. Nothing in these classes interprets its values.
      ''' </summary>
      Private statusField As Integer
      
      ''' <summary>
      ''' Free text that accompanies status. Like every reference-typed property here it is marked
      ''' nullable, so Nothing is written as an explicit nil element rather than dropped.
      ''' </summary>
      Private statusTextField As String
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property data() As VehicleIdsByMarkRecordSeq
          Get
              Return Me.dataField
          End Get
          Set
              ' The value is stored before the event is raised. A handler that reads the property
              ' back from the sender therefore sees the new value, and swapping these two lines
              ' would hand listeners the old one.
              Me.dataField = value
              ' The name passed here must match the property name exactly, because listeners such
              ' as data bindings match on this string. Renaming the property without changing the
              ' string silently stops updates for that property.
              Me.RaisePropertyChanged("data")
          End Set
      End Property
      
      '''<remarks/>
      Public Property status() As Integer
          Get
              Return Me.statusField
          End Get
          Set
              Me.statusField = value
              Me.RaisePropertyChanged("status")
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
              Me.RaisePropertyChanged("statusText")
          End Set
      End Property
      
      ''' <summary>
      ''' In VB this declaration also creates a hidden backing field named PropertyChangedEvent,
      ''' which holds the combined handler delegate and is Nothing while no handler is attached.
      ''' RaisePropertyChanged reads that field directly.
      ''' </summary>
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' Shared by all three setters of this class. It is Protected, so a derived class can raise
      ''' change notices for its own properties through the same event.
      ''' </summary>
      Protected Sub RaisePropertyChanged(ByVal propertyName As String)
          ' The handler list is copied into a local first. If another thread detaches the last
          ' handler between the check and the call, the local copy is still non-Nothing and the
          ' call still goes through. VB names are case-insensitive, so inside this method the
          ' local also shadows the event name.
          Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
          ' With no subscribers the backing field is Nothing, and the method returns without doing
          ' anything, so setting properties on an unobserved object costs only the check.
          If (Not (propertyChanged) Is Nothing) Then
              ' The local delegate is invoked directly instead of through RaiseEvent. The sender
              ' is Me and the event args carry the property name, so one handler can serve many
              ' objects and properties.
              propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
          End If
      End Sub
  End Class
  
  '''<remarks/>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMarkRequest
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' Request input kept as an opaque string. Its format is not checked or parsed anywhere in
      ''' this class.
      ''' </summary>
      Private countriesCarSelectionField As String
      
      ''' <summary>
      ''' A Boolean is never nullable in this mapping, so it is always serialized and defaults to
      ''' False when left unset.
      ''' </summary>
      Private countryGroupFlagField As Boolean
      
      Private countryUserSettingField As String
      
      ''' <summary>
      ''' Nullable like the other strings: a request whose lang is never assigned is sent with a nil
      ''' lang element, not an empty one.
      ''' </summary>
      Private langField As String
      
      ''' <summary>
      ''' A 64-bit key identifying the mark to look up. It defaults to 0 when not assigned, and
      ''' because it carries no nullable marking it is always sent, even when the caller forgot to
      ''' set it.
      ''' </summary>
      Private markIdField As Long
      
      ''' <summary>
      ''' Sent as a 32-bit Integer with a default of 0. The class places no range or validity check
      ''' on it.
      ''' </summary>
      Private providerField As Integer
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property countriesCarSelection() As String
          Get
              Return Me.countriesCarSelectionField
          End Get
          Set
              Me.countriesCarSelectionField = value
              ' Every assignment raises the event, including one that stores the value already
              ' held, because the setter does no comparison. Listeners must tolerate repeated
              ' notices with an unchanged value.
              Me.RaisePropertyChanged("countriesCarSelection")
          End Set
      End Property
      
      '''<remarks/>
      Public Property countryGroupFlag() As Boolean
          Get
              Return Me.countryGroupFlagField
          End Get
          Set
              Me.countryGroupFlagField = value
              Me.RaisePropertyChanged("countryGroupFlag")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property countryUserSetting() As String
          Get
              Return Me.countryUserSettingField
          End Get
          Set
              Me.countryUserSettingField = value
              Me.RaisePropertyChanged("countryUserSetting")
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
      Public Property markId() As Long
          Get
              Return Me.markIdField
          End Get
          Set
              Me.markIdField = value
              Me.RaisePropertyChanged("markId")
          End Set
      End Property
      
      '''<remarks/>
      Public Property provider() As Integer
          Get
              Return Me.providerField
          End Get
          Set
              Me.providerField = value
              Me.RaisePropertyChanged("provider")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' This class has its own copy of the event and of this helper. No base class is involved, so
      ''' a change to the notification pattern has to be made in every class separately.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMotor2Record
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' Unlike the Long keys in the requests, this id is Nullable(Of Long). A record can therefore
      ''' arrive with no id at all, and reading .Value without checking HasValue throws in that
      ''' case.
      ''' </summary>
      Private carIdField As System.Nullable(Of Long)
      
      Private carNameField As String
      
      Private firstCountryField As String
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property carId() As System.Nullable(Of Long)
          Get
              ' The getter returns the Nullable as-is, so a missing id is passed on to the caller
              ' rather than turned into 0.
              Return Me.carIdField
          End Get
          Set
              Me.carIdField = value
              Me.RaisePropertyChanged("carId")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property carName() As String
          Get
              ' Strings are reference types, so a record can carry Nothing here as well as an
              ' empty string, and callers should handle both.
              Return Me.carNameField
          End Get
          Set
              Me.carNameField = value
              Me.RaisePropertyChanged("carName")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property firstCountry() As String
          Get
              Return Me.firstCountryField
          End Get
          Set
              Me.firstCountryField = value
              Me.RaisePropertyChanged("firstCountry")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' This follows the same copy-then-check sequence as every class in this namespace. Keep the
      ''' local copy if the body is edited, so the method stays free of the race on the handler
      ''' list.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMotor2RecordSeq
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' The array as received. It may be Nothing or have zero length, and its element order is
      ''' exactly the order in which the records were deserialized.
      ''' </summary>
      Private arrayField() As VehicleIdsByMotor2Record
      
      ''' <summary>
      ''' A separate flag carried next to the array. Nothing in this class derives one from the
      ''' other, so empty and array can disagree if either is set alone.
      ''' </summary>
      Private emptyField As Boolean
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property array() As VehicleIdsByMotor2Record()
          Get
              Return Me.arrayField
          End Get
          Set
              ' Only replacing the whole array raises a notice. Writing to one element, as in
              ' array(0) = x, changes the contents without any PropertyChanged event.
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
              Me.emptyField = value
              Me.RaisePropertyChanged("empty")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMotor2Response
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' Same shape as the mark response, but the tree ends in VehicleIdsByMotor2Record items. Code
      ''' that walks data, then array, then each record can follow the same steps for both.
      ''' </summary>
      Private dataField As VehicleIdsByMotor2RecordSeq
      
      ''' <summary>
      ''' Default 0. The value is passed through untouched, and any meaning given to it belongs to
      ''' the code that reads it.
      ''' </summary>
      Private statusField As Integer
      
      Private statusTextField As String
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property data() As VehicleIdsByMotor2RecordSeq
          Get
              Return Me.dataField
          End Get
          Set
              Me.dataField = value
              Me.RaisePropertyChanged("data")
          End Set
      End Property
      
      '''<remarks/>
      Public Property status() As Integer
          Get
              Return Me.statusField
          End Get
          Set
              Me.statusField = value
              Me.RaisePropertyChanged("status")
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
              Me.RaisePropertyChanged("statusText")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' The event args are created anew on each call. Handlers receive a fresh
      ''' PropertyChangedEventArgs and never share one across notifications.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMotor2Request
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' In this request carType is a nullable String, while VehicleIdsByMotorRequest declares
      ''' carType as a non-nullable Integer. Values cannot be copied between the two request types
      ''' without a conversion.
      ''' </summary>
      Private carTypeField As String
      
      Private countriesCarSelectionField As String
      
      Private countryGroupFlagField As Boolean
      
      Private langField As String
      
      ''' <summary>
      ''' The motor key is a non-nullable 64-bit value, so it is always sent and reads 0 when unset.
      ''' </summary>
      Private motorIdField As Long
      
      Private providerField As Integer
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property carType() As String
          Get
              ' Every getter in this file returns its backing field with no computation or
              ' defaulting, so an unset property yields Nothing, 0 or False according to its type.
              Return Me.carTypeField
          End Get
          Set
              Me.carTypeField = value
              Me.RaisePropertyChanged("carType")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property countriesCarSelection() As String
          Get
              Return Me.countriesCarSelectionField
          End Get
          Set
              Me.countriesCarSelectionField = value
              Me.RaisePropertyChanged("countriesCarSelection")
          End Set
      End Property
      
      '''<remarks/>
      Public Property countryGroupFlag() As Boolean
          Get
              Return Me.countryGroupFlagField
          End Get
          Set
              Me.countryGroupFlagField = value
              Me.RaisePropertyChanged("countryGroupFlag")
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
      Public Property motorId() As Long
          Get
              Return Me.motorIdField
          End Get
          Set
              Me.motorIdField = value
              Me.RaisePropertyChanged("motorId")
          End Set
      End Property
      
      '''<remarks/>
      Public Property provider() As Integer
          Get
              Return Me.providerField
          End Get
          Set
              Me.providerField = value
              Me.RaisePropertyChanged("provider")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' Raising goes only to the handlers attached to this instance. Changing a request object
      ''' does not notify any response or record object.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMotorRecord
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' A nullable id, as in the other record types, so an absent car id is distinguishable from a
      ''' real id of 0.
      ''' </summary>
      Private carIdField As System.Nullable(Of Long)
      
      Private carNameField As String
      
      ''' <summary>
      ''' Kept as a raw string, with no parsing into any country type here.
      ''' </summary>
      Private firstCountryField As String
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property carId() As System.Nullable(Of Long)
          Get
              Return Me.carIdField
          End Get
          Set
              Me.carIdField = value
              Me.RaisePropertyChanged("carId")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property carName() As String
          Get
              Return Me.carNameField
          End Get
          Set
              Me.carNameField = value
              Me.RaisePropertyChanged("carName")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property firstCountry() As String
          Get
              Return Me.firstCountryField
          End Get
          Set
              Me.firstCountryField = value
              Me.RaisePropertyChanged("firstCountry")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' If a handler throws, the exception escapes from this call and so from the property setter.
      ''' By then the new value has already been stored in the field.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMotorRecordSeq
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' Holds VehicleIdsByMotorRecord items, a separate type from VehicleIdsByMotor2Record even
      ''' though both declare the same three properties, so an array of one cannot be assigned to
      ''' the other.
      ''' </summary>
      Private arrayField() As VehicleIdsByMotorRecord
      
      ''' <summary>
      ''' Serialized on every reply since it is a non-nullable Boolean. A default object reports
      ''' False here even while array is still Nothing.
      ''' </summary>
      Private emptyField As Boolean
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property array() As VehicleIdsByMotorRecord()
          Get
              Return Me.arrayField
          End Get
          Set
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
              Me.emptyField = value
              Me.RaisePropertyChanged("empty")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' Notifications fire for array and empty only. Nothing inside the array raises events on
      ''' this object, because each record keeps its own separate PropertyChanged event.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMotorResponse
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' Wraps a VehicleIdsByMotorRecordSeq, so data, then array, then each element yields
      ''' VehicleIdsByMotorRecord objects.
      ''' </summary>
      Private dataField As VehicleIdsByMotorRecordSeq
      
      ''' <summary>
      ''' No nullable marking, so a reply that omits status still deserializes to the Integer
      ''' default of 0.
      ''' </summary>
      Private statusField As Integer
      
      ''' <summary>
      ''' Stored and returned unchanged. No trimming or defaulting happens in the setter.
      ''' </summary>
      Private statusTextField As String
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property data() As VehicleIdsByMotorRecordSeq
          Get
              Return Me.dataField
          End Get
          Set
              Me.dataField = value
              Me.RaisePropertyChanged("data")
          End Set
      End Property
      
      '''<remarks/>
      Public Property status() As Integer
          Get
              Return Me.statusField
          End Get
          Set
              Me.statusField = value
              Me.RaisePropertyChanged("status")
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
              Me.RaisePropertyChanged("statusText")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' The property name arrives as a plain string and is passed through unchecked, so a
      ''' misspelled name in a setter reaches listeners as given.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByMotorRequest
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' Here carType is an Integer, so it is always sent and starts at 0. In the Motor2 request it
      ''' is a String that may be sent as nil instead.
      ''' </summary>
      Private carTypeField As Integer
      
      Private countriesCarSelectionField As String
      
      Private countryGroupFlagField As Boolean
      
      Private langField As String
      
      ''' <summary>
      ''' Long key with the same non-nullable rules as markId in the mark request: always sent, and
      ''' 0 if never set.
      ''' </summary>
      Private motorIdField As Long
      
      Private providerField As Integer
      
      '''<remarks/>
      Public Property carType() As Integer
          Get
              Return Me.carTypeField
          End Get
          Set
              ' For example, setting carType to 3 stores 3, then raises PropertyChanged with
              ' PropertyName "carType". A handler casting the sender back to this class reads 3.
              Me.carTypeField = value
              Me.RaisePropertyChanged("carType")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property countriesCarSelection() As String
          Get
              Return Me.countriesCarSelectionField
          End Get
          Set
              Me.countriesCarSelectionField = value
              Me.RaisePropertyChanged("countriesCarSelection")
          End Set
      End Property
      
      '''<remarks/>
      Public Property countryGroupFlag() As Boolean
          Get
              Return Me.countryGroupFlagField
          End Get
          Set
              Me.countryGroupFlagField = value
              Me.RaisePropertyChanged("countryGroupFlag")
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
      Public Property motorId() As Long
          Get
              Return Me.motorIdField
          End Get
          Set
              Me.motorIdField = value
              Me.RaisePropertyChanged("motorId")
          End Set
      End Property
      
      '''<remarks/>
      Public Property provider() As Integer
          Get
              Return Me.providerField
          End Get
          Set
              Me.providerField = value
              Me.RaisePropertyChanged("provider")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' Same delegate-copy logic as the other classes. It is duplicated per class because each
      ''' class declares its own event.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByKTypeNumberRecord
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' The id is nullable, so a record can arrive with a name but no id.
      ''' </summary>
      Private carIdField As System.Nullable(Of Long)
      
      Private carNameField As String
      
      Private firstCountryField As String
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property carId() As System.Nullable(Of Long)
          Get
              Return Me.carIdField
          End Get
          Set
              Me.carIdField = value
              Me.RaisePropertyChanged("carId")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property carName() As String
          Get
              ' May be Nothing, and there is no fallback to any default name.
              Return Me.carNameField
          End Get
          Set
              Me.carNameField = value
              Me.RaisePropertyChanged("carName")
          End Set
      End Property
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property firstCountry() As String
          Get
              Return Me.firstCountryField
          End Get
          Set
              Me.firstCountryField = value
              Me.RaisePropertyChanged("firstCountry")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' The event is always raised synchronously on the thread that ran the setter. Handlers that
      ''' touch a UI must switch threads themselves.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByKTypeNumberRecordSeq
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' The KType reply's record list. It follows the same array and empty rules as the other
      ''' RecordSeq types, and either part may be missing.
      ''' </summary>
      Private arrayField() As VehicleIdsByKTypeNumberRecord
      
      ''' <summary>
      ''' Set only by assignment. It never updates itself when array changes.
      ''' </summary>
      Private emptyField As Boolean
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property array() As VehicleIdsByKTypeNumberRecord()
          Get
              Return Me.arrayField
          End Get
          Set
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
              Me.emptyField = value
              Me.RaisePropertyChanged("empty")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' Attaching a handler after the properties are set does not replay past changes. Only later
      ''' assignments raise events.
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
   System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
  Public Class VehicleIdsByKTypeNumberResponse
      Inherits Object
      Implements System.ComponentModel.INotifyPropertyChanged
      
      ''' <summary>
      ''' The entry point of the KType result tree. Check it for Nothing, then check data.array,
      ''' before indexing any record.
      ''' </summary>
      Private dataField As VehicleIdsByKTypeNumberRecordSeq
      
      Private statusField As Integer
      
      ''' <summary>
      ''' Marked nullable, so a reply with no status text leaves this as Nothing rather than an
      ''' empty string.
      ''' </summary>
      Private statusTextField As String
      
      '''<remarks/>
      <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
      Public Property data() As VehicleIdsByKTypeNumberRecordSeq
          Get
              Return Me.dataField
          End Get
          Set
              Me.dataField = value
              Me.RaisePropertyChanged("data")
          End Set
      End Property
      
      '''<remarks/>
      Public Property status() As Integer
          Get
              Return Me.statusField
          End Get
          Set
              Me.statusField = value
              Me.RaisePropertyChanged("status")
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
              Me.RaisePropertyChanged("statusText")
          End Set
      End Property
      
      Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
      
      ''' <summary>
      ''' This is the last copy of the helper in this namespace. Like the others, it never raises
      ''' anything unless a handler is attached to this instance's PropertyChanged event.
      ''' </summary>
      Protected Sub RaisePropertyChanged(ByVal propertyName As String)
          Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
          If (Not (propertyChanged) Is Nothing) Then
              propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
          End If
      End Sub
  End Class
  
End Namespace
