Option Explicit On
Option Strict On
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDoc
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTermRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private cylinderField As System.Nullable(Of Integer)
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private manuTextField As String
        
        Private motorCodeField As String
        
        Private motorIdField As System.Nullable(Of Long)
        
        Private powerHPField As System.Nullable(Of Integer)
        
        Private powerKWField As System.Nullable(Of Integer)
        
        Private sellsTermField As String
        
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
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set
                Me.cylinderCapacityField = value
                Me.RaisePropertyChanged("cylinderCapacity")
            End Set
        End Property
        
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
        Public Property manuText() As String
            Get
                Return Me.manuTextField
            End Get
            Set
                Me.manuTextField = value
                Me.RaisePropertyChanged("manuText")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
                Me.RaisePropertyChanged("motorCode")
            End Set
        End Property
        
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
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set
                Me.sellsTermField = value
                Me.RaisePropertyChanged("sellsTerm")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTermRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As MotorsByCarTypeManuIdTermRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorsByCarTypeManuIdTermRecord()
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTermResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataField As MotorsByCarTypeManuIdTermRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorsByCarTypeManuIdTermRecordSeq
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTermRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private carTypeField As Integer
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        Private manuIdField As Long
        
        Private motorCodeField As String
        
        Private providerField As Integer
        
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                Me.RaisePropertyChanged("carType")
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
                Me.RaisePropertyChanged("motorCode")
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteria2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private motorIdField As System.Nullable(Of Long)
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteria2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As MotorIdsByManuIdCriteria2Record
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorIdsByManuIdCriteria2Record()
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteria2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataField As MotorIdsByManuIdCriteria2RecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorIdsByManuIdCriteria2RecordSeq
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteria2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private carTypeField As Integer
        
        Private countryField As String
        
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        
        Private cylinderCapacityToField As System.Nullable(Of Integer)
        
        Private fuelTypeIdField As System.Nullable(Of Long)
        
        Private langField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private motorCodeField As String
        
        Private powerFromField As System.Nullable(Of Integer)
        
        Private powerHpTypeField As System.Nullable(Of Boolean)
        
        Private powerToField As System.Nullable(Of Integer)
        
        Private providerField As Integer
        
        Private searchExactCodeField As System.Nullable(Of Boolean)
        
        Private searchExactTermField As System.Nullable(Of Boolean)
        
        Private sellsTermField As String
        
        Private yearOfConstructionField As System.Nullable(Of Integer)
        
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                Me.RaisePropertyChanged("carType")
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set
                Me.cylinderCapacityFromField = value
                Me.RaisePropertyChanged("cylinderCapacityFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set
                Me.cylinderCapacityToField = value
                Me.RaisePropertyChanged("cylinderCapacityTo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set
                Me.fuelTypeIdField = value
                Me.RaisePropertyChanged("fuelTypeId")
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
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
                Me.RaisePropertyChanged("motorCode")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set
                Me.powerFromField = value
                Me.RaisePropertyChanged("powerFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set
                Me.powerHpTypeField = value
                Me.RaisePropertyChanged("powerHpType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set
                Me.powerToField = value
                Me.RaisePropertyChanged("powerTo")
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchExactCode() As System.Nullable(Of Boolean)
            Get
                Return Me.searchExactCodeField
            End Get
            Set
                Me.searchExactCodeField = value
                Me.RaisePropertyChanged("searchExactCode")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchExactTerm() As System.Nullable(Of Boolean)
            Get
                Return Me.searchExactTermField
            End Get
            Set
                Me.searchExactTermField = value
                Me.RaisePropertyChanged("searchExactTerm")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set
                Me.sellsTermField = value
                Me.RaisePropertyChanged("sellsTerm")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set
                Me.yearOfConstructionField = value
                Me.RaisePropertyChanged("yearOfConstruction")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteriaRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private motorIdField As System.Nullable(Of Long)
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteriaRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As MotorIdsByManuIdCriteriaRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorIdsByManuIdCriteriaRecord()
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorIdsByManuIdCriteriaResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataField As MotorIdsByManuIdCriteriaRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorIdsByManuIdCriteriaRecordSeq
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
