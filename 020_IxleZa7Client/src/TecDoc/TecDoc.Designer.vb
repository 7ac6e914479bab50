Option Strict Off
Option Explicit On

Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ReplacedNumbersRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As ReplacedNumbersRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ReplacedNumbersRecord()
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ReplacedByNumbersRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private replaceArticleIdField As System.Nullable(Of Long)
        
        Private replaceNumberField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replaceArticleId() As System.Nullable(Of Long)
            Get
                Return Me.replaceArticleIdField
            End Get
            Set
                Me.replaceArticleIdField = value
                Me.RaisePropertyChanged("replaceArticleId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replaceNumber() As String
            Get
                Return Me.replaceNumberField
            End Get
            Set
                Me.replaceNumberField = value
                Me.RaisePropertyChanged("replaceNumber")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ReplacedByNumbersRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As ReplacedByNumbersRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ReplacedByNumbersRecord()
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleOENumbersRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private blockNumberField As System.Nullable(Of Integer)
        
        Private brandNameField As String
        
        Private oeNumberField As String
        
        Private sortNumberField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property blockNumber() As System.Nullable(Of Integer)
            Get
                Return Me.blockNumberField
            End Get
            Set
                Me.blockNumberField = value
                Me.RaisePropertyChanged("blockNumber")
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
        Public Property oeNumber() As String
            Get
                Return Me.oeNumberField
            End Get
            Set
                Me.oeNumberField = value
                Me.RaisePropertyChanged("oeNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sortNumber() As System.Nullable(Of Integer)
            Get
                Return Me.sortNumberField
            End Get
            Set
                Me.sortNumberField = value
                Me.RaisePropertyChanged("sortNumber")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleOENumbersRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As ArticleOENumbersRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleOENumbersRecord()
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticlePricesNormalAustauschRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private currencyField As String
        
        Private hasLessDiscountField As System.Nullable(Of Boolean)
        
        Private priceField As System.Nullable(Of Integer)
        
        Private priceTypeIdField As System.Nullable(Of Long)
        
        Private priceTypeNameField As String
        
        Private priceUnitIdField As System.Nullable(Of Long)
        
        Private priceUnitNameField As String
        
        Private quantityUnitIdField As String
        
        Private quantityUnitNameField As String
        
        Private validDateFromField As System.Nullable(Of Integer)
        
        Private validDateToField As System.Nullable(Of Integer)
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasLessDiscount() As System.Nullable(Of Boolean)
            Get
                Return Me.hasLessDiscountField
            End Get
            Set
                Me.hasLessDiscountField = value
                Me.RaisePropertyChanged("hasLessDiscount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property price() As System.Nullable(Of Integer)
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
                Me.RaisePropertyChanged("price")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceTypeId() As System.Nullable(Of Long)
            Get
                Return Me.priceTypeIdField
            End Get
            Set
                Me.priceTypeIdField = value
                Me.RaisePropertyChanged("priceTypeId")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceUnitId() As System.Nullable(Of Long)
            Get
                Return Me.priceUnitIdField
            End Get
            Set
                Me.priceUnitIdField = value
                Me.RaisePropertyChanged("priceUnitId")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property validDateFrom() As System.Nullable(Of Integer)
            Get
                Return Me.validDateFromField
            End Get
            Set
                Me.validDateFromField = value
                Me.RaisePropertyChanged("validDateFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property validDateTo() As System.Nullable(Of Integer)
            Get
                Return Me.validDateToField
            End Get
            Set
                Me.validDateToField = value
                Me.RaisePropertyChanged("validDateTo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticlePricesNormalAustauschRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As ArticlePricesNormalAustauschRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticlePricesNormalAustauschRecord()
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class MainArticlesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private articleAddNameField As String
        
        Private articleIdField As System.Nullable(Of Long)
        
        Private articleNameField As String
        
        Private articleNumberField As String
        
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
        Public Property articleId() As System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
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
        Public Property articleNumber() As String
            Get
                Return Me.articleNumberField
            End Get
            Set
                Me.articleNumberField = value
                Me.RaisePropertyChanged("articleNumber")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class MainArticlesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As MainArticlesRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MainArticlesRecord()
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ImmediateInfosRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private infoIdField As System.Nullable(Of Long)
        
        Private infoTextField As String
        
        Private infoTypeIdField As System.Nullable(Of Long)
        
        Private infoTypeNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoId() As System.Nullable(Of Long)
            Get
                Return Me.infoIdField
            End Get
            Set
                Me.infoIdField = value
                Me.RaisePropertyChanged("infoId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoText() As String
            Get
                Return Me.infoTextField
            End Get
            Set
                Me.infoTextField = value
                Me.RaisePropertyChanged("infoText")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoTypeId() As System.Nullable(Of Long)
            Get
                Return Me.infoTypeIdField
            End Get
            Set
                Me.infoTypeIdField = value
                Me.RaisePropertyChanged("infoTypeId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoTypeName() As String
            Get
                Return Me.infoTypeNameField
            End Get
            Set
                Me.infoTypeNameField = value
                Me.RaisePropertyChanged("infoTypeName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ImmediateInfosRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As ImmediateInfosRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ImmediateInfosRecord()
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ImmediateAttributsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private attrBlockNoField As System.Nullable(Of Long)
        
        Private attrIdField As System.Nullable(Of Long)
        
        Private attrIsConditionalField As System.Nullable(Of Boolean)
        
        Private attrIsIntervalField As System.Nullable(Of Boolean)
        
        Private attrNameField As String
        
        Private attrShortNameField As String
        
        Private attrSuccessorIdField As System.Nullable(Of Long)
        
        Private attrTypeField As String
        
        Private attrUnitField As String
        
        Private attrValueField As String
        
        Private attrValueIdField As System.Nullable(Of Long)
        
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
        Public Property attrValueId() As System.Nullable(Of Long)
            Get
                Return Me.attrValueIdField
            End Get
            Set
                Me.attrValueIdField = value
                Me.RaisePropertyChanged("attrValueId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
