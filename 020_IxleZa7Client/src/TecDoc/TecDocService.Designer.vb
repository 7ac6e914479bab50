Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleModelsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private countryField As String
        
        Private langField As String
        
        Private manuIdField As Long
        
        Private providerField As Integer
        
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
        
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxlesManufacturers2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private manuNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxlesManufacturers2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As AxlesManufacturers2Record
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxlesManufacturers2Record()
            Get
                Return Me.arrayField
            End Get
            Set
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
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxlesManufacturers2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataField As AxlesManufacturers2RecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As AxlesManufacturers2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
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
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxlesManufacturers2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private langField As String
        
        Private providerField As Integer
        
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
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleByIds2SingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private axlesField As Boolean
        
        Private cabsField As Boolean
        
        Private carIdsField As Long
        
        Private countriesCarSelectionField As String
        
        Private countryField As String
        
        Private countryGroupFlagField As Boolean
        
        Private countryUserSettingField As String
        
        Private langField As String
        
        Private motorCodesField As Boolean
        
        Private providerField As Integer
        
        Private secondaryTypesField As Boolean
        
        Private vehicleDetailsField As Boolean
        
        Private vehicleTermsField As Boolean
        
        Private wheelbasesField As Boolean
        
        Public Property axles() As Boolean
            Get
                Return Me.axlesField
            End Get
            Set
                Me.axlesField = value
                Me.RaisePropertyChanged("axles")
            End Set
        End Property
        
        Public Property cabs() As Boolean
            Get
                Return Me.cabsField
            End Get
            Set
                Me.cabsField = value
                Me.RaisePropertyChanged("cabs")
            End Set
        End Property
        
        Public Property carIds() As Long
            Get
                Return Me.carIdsField
            End Get
            Set
                Me.carIdsField = value
                Me.RaisePropertyChanged("carIds")
            End Set
        End Property
        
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
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property
        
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
        
        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Property secondaryTypes() As Boolean
            Get
                Return Me.secondaryTypesField
            End Get
            Set
                Me.secondaryTypesField = value
                Me.RaisePropertyChanged("secondaryTypes")
            End Set
        End Property
        
        Public Property vehicleDetails() As Boolean
            Get
                Return Me.vehicleDetailsField
            End Get
            Set
                Me.vehicleDetailsField = value
                Me.RaisePropertyChanged("vehicleDetails")
            End Set
        End Property
        
        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
                Me.RaisePropertyChanged("vehicleTerms")
            End Set
        End Property
        
        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set
                Me.wheelbasesField = value
                Me.RaisePropertyChanged("wheelbases")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleByIds2StringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private axlesField As Boolean
        
        Private cabsField As Boolean
        
        Private carIdsField As StringList
        
        Private countriesCarSelectionField As String
        
        Private countryField As String
        
        Private countryGroupFlagField As Boolean
        
        Private countryUserSettingField As String
        
        Private langField As String
        
        Private motorCodesField As Boolean
        
        Private providerField As Integer
        
        Private secondaryTypesField As Boolean
        
        Private vehicleDetails2Field As Boolean
        
        Private vehicleTermsField As Boolean
        
        Private wheelbasesField As Boolean
        
        Public Property axles() As Boolean
            Get
                Return Me.axlesField
            End Get
            Set
                Me.axlesField = value
                Me.RaisePropertyChanged("axles")
            End Set
        End Property
        
        Public Property cabs() As Boolean
            Get
                Return Me.cabsField
            End Get
            Set
                Me.cabsField = value
                Me.RaisePropertyChanged("cabs")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carIds() As StringList
            Get
                Return Me.carIdsField
            End Get
            Set
                Me.carIdsField = value
                Me.RaisePropertyChanged("carIds")
            End Set
        End Property
        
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
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property
        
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
        
        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Property secondaryTypes() As Boolean
            Get
                Return Me.secondaryTypesField
            End Get
            Set
                Me.secondaryTypesField = value
                Me.RaisePropertyChanged("secondaryTypes")
            End Set
        End Property
        
        Public Property vehicleDetails2() As Boolean
            Get
                Return Me.vehicleDetails2Field
            End Get
            Set
                Me.vehicleDetails2Field = value
                Me.RaisePropertyChanged("vehicleDetails2")
            End Set
        End Property
        
        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
                Me.RaisePropertyChanged("vehicleTerms")
            End Set
        End Property
        
        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set
                Me.wheelbasesField = value
                Me.RaisePropertyChanged("wheelbases")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class WheelBasesByCarIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private axlePositionField As String
        
        Private wheelbaseField As System.Nullable(Of Integer)
        
        Private wheelbaseIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axlePosition() As String
            Get
                Return Me.axlePositionField
            End Get
            Set
                Me.axlePositionField = value
                Me.RaisePropertyChanged("axlePosition")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property wheelbase() As System.Nullable(Of Integer)
            Get
                Return Me.wheelbaseField
            End Get
            Set
                Me.wheelbaseField = value
                Me.RaisePropertyChanged("wheelbase")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property wheelbaseId() As System.Nullable(Of Long)
            Get
                Return Me.wheelbaseIdField
            End Get
            Set
                Me.wheelbaseIdField = value
                Me.RaisePropertyChanged("wheelbaseId")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class WheelBasesByCarIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As WheelBasesByCarIdRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As WheelBasesByCarIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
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
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleDetailsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private brakeSystemField As String
        
        Private constructionTypeField As String
        
        Private cylinderField As System.Nullable(Of Integer)
        
        Private cylinderCapacityCcmField As System.Nullable(Of Integer)
        
        Private cylinderCapacityLiterField As System.Nullable(Of Integer)
        
        Private fuelTypeField As String
        
        Private fuelTypeProcessField As String
        
        Private impulsionTypeField As String
        
        Private manuNameField As String
        
        Private modelNameField As String
        
        Private motorTypeField As String
        
        Private powerHPField As System.Nullable(Of Integer)
        
        Private powerKWField As System.Nullable(Of Integer)
        
        Private typeNameField As String
        
        Private typeNumberField As System.Nullable(Of Integer)
        
        Private valvesField As System.Nullable(Of Integer)
        
        Private yearOfConstructionFromField As System.Nullable(Of Integer)
        
        Private yearOfConstructionToField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSystem() As String
            Get
                Return Me.brakeSystemField
            End Get
            Set
                Me.brakeSystemField = value
                Me.RaisePropertyChanged("brakeSystem")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionType() As String
            Get
                Return Me.constructionTypeField
            End Get
            Set
                Me.constructionTypeField = value
                Me.RaisePropertyChanged("constructionType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set
                Me.cylinderField = value
                Me.RaisePropertyChanged("cylinder")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityCcm() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityCcmField
            End Get
            Set
                Me.cylinderCapacityCcmField = value
                Me.RaisePropertyChanged("cylinderCapacityCcm")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityLiter() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityLiterField
            End Get
            Set
                Me.cylinderCapacityLiterField = value
                Me.RaisePropertyChanged("cylinderCapacityLiter")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelType() As String
            Get
                Return Me.fuelTypeField
            End Get
            Set
                Me.fuelTypeField = value
                Me.RaisePropertyChanged("fuelType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeProcess() As String
            Get
                Return Me.fuelTypeProcessField
            End Get
            Set
                Me.fuelTypeProcessField = value
                Me.RaisePropertyChanged("fuelTypeProcess")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property impulsionType() As String
            Get
                Return Me.impulsionTypeField
            End Get
            Set
                Me.impulsionTypeField = value
                Me.RaisePropertyChanged("impulsionType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set
                Me.modelNameField = value
                Me.RaisePropertyChanged("modelName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorType() As String
            Get
                Return Me.motorTypeField
            End Get
            Set
                Me.motorTypeField = value
                Me.RaisePropertyChanged("motorType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHP() As System.Nullable(Of Integer)
            Get
                Return Me.powerHPField
            End Get
            Set
                Me.powerHPField = value
                Me.RaisePropertyChanged("powerHP")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set
                Me.powerKWField = value
                Me.RaisePropertyChanged("powerKW")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property typeName() As String
            Get
                Return Me.typeNameField
            End Get
            Set
                Me.typeNameField = value
                Me.RaisePropertyChanged("typeName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property typeNumber() As System.Nullable(Of Integer)
            Get
                Return Me.typeNumberField
            End Get
            Set
                Me.typeNumberField = value
                Me.RaisePropertyChanged("typeNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property valves() As System.Nullable(Of Integer)
            Get
                Return Me.valvesField
            End Get
            Set
                Me.valvesField = value
                Me.RaisePropertyChanged("valves")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionFromField
            End Get
            Set
                Me.yearOfConstructionFromField = value
                Me.RaisePropertyChanged("yearOfConstructionFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionToField
            End Get
            Set
                Me.yearOfConstructionToField = value
                Me.RaisePropertyChanged("yearOfConstructionTo")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
