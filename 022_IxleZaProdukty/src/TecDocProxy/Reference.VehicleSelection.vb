' Defines the objects exchanged with a SOAP vehicle-selection service. Request objects carry
' search parameters. Response objects carry a status code, a status text and a data sequence.
' Record objects describe single cars, models, motor codes and manufacturers. Each response wraps
' a RecordSeq, which pairs an empty flag with an array of records, and the numbered selection
' records 3 and 4 nest a motor-code sequence next to a car-detail record, so a caller walks
' response.data.array(i).carDetails or .motorCodes.array(j). The classes hold no logic: each
' property reads or writes one private backing field, and the XmlSerializer SOAP attributes decide
' how each value is written. Numbered variants differ in field types, such as carType being String
' in one request and Integer in another, so they cannot be swapped for one another.
Option Strict On
Option Explicit On


Namespace TecDocProxy
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelectionRecord
        
        ''' <summary>
        ''' Holds the country text for one car record. Because its property carries IsNullable true,
        ''' a Nothing value is written as an element marked nil instead of being left out, so the
        ''' element is present either way.
        ''' </summary>
        Private firstCountryField As String
        
        ''' <summary>
        ''' The construction years are two independent Nullable(Of Integer) bounds. Nothing here
        ''' checks that yearOfConstrFrom is at most yearOfConstrTo, and either bound may be Nothing
        ''' on its own. Code reading them should test HasValue first, since reading Value on an
        ''' empty Nullable throws InvalidOperationException.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' linked is Nullable(Of Integer) in this record but Boolean in the request classes of this
        ''' file. The types differ, so a value cannot be carried from a record into a request
        ''' without an explicit conversion and a decision about what Nothing maps to.
        ''' </summary>
        Private linkedField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Display name of the car as sent by the service. It may be Nothing, which is kept
        ''' distinct from an empty string when serialized.
        ''' </summary>
        Private carNameField As String
        
        ''' <summary>
        ''' The four power fields are kW from/to and hp from/to, each stored separately. The class
        ''' converts nothing between kW and hp, so setting powerKwFrom leaves powerHpFrom unchanged,
        ''' and the two pairs can disagree if a caller fills them from different sources.
        ''' </summary>
        Private powerKwFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Upper hp bound. No check ties it to powerHpFrom, so a record with from 150 and to 120 is
        ''' accepted as set.
        ''' </summary>
        Private powerHpToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Lower hp bound, stored as given. Nothing means no value, not zero, and is written as
        ''' nil.
        ''' </summary>
        Private powerHpFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' carId is Nullable(Of Long), wider than the Integer fields. A value such as 3000000000
        ''' fits here but exceeds Integer.MaxValue (2147483647), so narrowing it with CInt would
        ''' throw an OverflowException.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nullable integer; Nothing is written as nil, which keeps an unknown capacity apart from
        ''' a reported 0.
        ''' </summary>
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Upper construction-year bound. See yearOfConstrFrom: the pair is not validated against
        ''' each other.
        ''' </summary>
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Upper kW bound, independent of powerHpTo; see the note on the power fields above.
        ''' </summary>
        Private powerKwToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property firstCountry() As String
            Get
                ' Returns the string as stored, with no defaulting. A record filled from a nil
                ' element hands back Nothing here, so callers formatting it should allow for that.
                Return Me.firstCountryField
            End Get
            Set
                ' Stores the value without validation. Nothing and "" stay distinct: the first
                ' serializes as a nil element, the second as an empty one.
                Me.firstCountryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                ' Nullable(Of Integer) is a structure, so the getter returns a copy. Altering the
                ' returned value does not change the stored field; assign through the setter
                ' instead.
                Return Me.yearOfConstrFromField
            End Get
            Set
                ' Accepts Nothing or any Integer, including negative values. No range is enforced.
                Me.yearOfConstrFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linked() As System.Nullable(Of Integer)
            Get
                ' Returns the Nullable as stored. Convert it explicitly before using it where a
                ' Boolean is expected.
                Return Me.linkedField
            End Get
            Set
                ' Stores the value unchecked; Nothing is written as nil.
                Me.linkedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carName() As String
            Get
                ' Returns the stored name reference, possibly Nothing.
                Return Me.carNameField
            End Get
            Set
                Me.carNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwFrom() As System.Nullable(Of Integer)
            Get
                ' Returns a copy of the Nullable; HasValue tells an absent bound from a real one.
                Return Me.powerKwFromField
            End Get
            Set
                ' No check against powerKwTo or against the hp fields is made on assignment.
                Me.powerKwFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpToField
            End Get
            Set
                Me.powerHpToField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpFromField
            End Get
            Set
                Me.powerHpFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                ' Callers needing an Integer must check HasValue and range before narrowing. See
                ' the overflow example on the field.
                Return Me.carIdField
            End Get
            Set
                ' Stores the identifier as given; Nothing is serialized as nil rather than as 0.
                Me.carIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set
                ' Stores the capacity unchecked; zero and negative values are accepted.
                Me.cylinderCapacityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set
                ' Stored as given; Nothing leaves the upper year open as far as this class is
                ' concerned.
                Me.yearOfConstrToField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwToField
            End Get
            Set
                ' Stored as given, with no comparison against powerKwFrom.
                Me.powerKwToField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection4Record
        
        ''' <summary>
        ''' Wraps the motor codes in a MotorCodesByCarIdRecordSeq rather than a bare array. Reaching
        ''' one code therefore goes through motorCodes.array(i).motorCode, and each step may be
        ''' Nothing: motorCodes is IsNullable, and array is also IsNullable.
        ''' </summary>
        Private motorCodesField As MotorCodesByCarIdRecordSeq
        
        ''' <summary>
        ''' Uses VehicleSimplifiedSelectionRecord, while VehicleSimplifiedSelection3Record uses
        ''' VehicleSimplifiedSelection2Record. The two classes declare the same eleven fields but
        ''' are separate types, so an instance of one cannot be assigned to the other without
        ''' copying field by field.
        ''' </summary>
        Private carDetailsField As VehicleSimplifiedSelectionRecord
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCodes() As MotorCodesByCarIdRecordSeq
            Get
                ' Returns the stored reference, not a copy, so changes made through the returned
                ' object show up in this record.
                Return Me.motorCodesField
            End Get
            Set
                ' Stores the reference as given. The same sequence object can end up shared
                ' between several records if a caller reuses it.
                Me.motorCodesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carDetails() As VehicleSimplifiedSelectionRecord
            Get
                ' Returns the shared reference, possibly Nothing when the service sent nil.
                Return Me.carDetailsField
            End Get
            Set
                ' Stores the reference; no copy is made of the detail record.
                Me.carDetailsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class MotorCodesByCarIdRecordSeq
        
        ''' <summary>
        ''' empty is a plain Boolean without IsNullable, so it is always written, as False when
        ''' unset. A new instance has empty False and array Nothing. Nothing in the class keeps the
        ''' flag in step with the array, so that combination is accepted.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Holds the motor-code records. It may be Nothing or zero-length regardless of the empty
        ''' flag, so callers should check both before indexing.
        ''' </summary>
        Private arrayField() As MotorCodesByCarIdRecord
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' Reports the flag as stored. It does not look at arrayField, so it can read False
                ' while the array is Nothing.
                Return Me.emptyField
            End Get
            Set
                ' Setting the flag does not clear or create the array.
                Me.emptyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorCodesByCarIdRecord()
            Get
                ' Returns the array reference itself. Writing array(i) on the result changes the
                ' contents held by this object.
                Return Me.arrayField
            End Get
            Set
                ' Stores the caller's array reference without copying. Later edits the caller
                ' makes to that array are visible through this property.
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class MotorCodesByCarIdRecord
        
        ''' <summary>
        ''' A single motor code as text. It may be Nothing, which is written as nil through the
        ''' IsNullable property.
        ''' </summary>
        Private motorCodeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                ' Returns the code as stored, with no trimming or case change.
                Return Me.motorCodeField
            End Get
            Set
                ' Stores the value unchecked; duplicates across records are not detected here.
                Me.motorCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection4RecordSeq
        
        ''' <summary>
        ''' Same flag-and-array pattern as MotorCodesByCarIdRecordSeq, for
        ''' VehicleSimplifiedSelection4Record items. The flag is always written and defaults to
        ''' False.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Record array for the 4-variant response. It may be Nothing or empty independently of the
        ''' flag.
        ''' </summary>
        Private arrayField() As VehicleSimplifiedSelection4Record
        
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
        Public Property array() As VehicleSimplifiedSelection4Record()
            Get
                ' Returns the live array reference, not a copy.
                Return Me.arrayField
            End Get
            Set
                ' Assigns the reference; no copy or validation of elements, which may themselves
                ' be Nothing.
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection4Response
        
        ''' <summary>
        ''' status is a plain Integer without IsNullable, so it is always present and reads 0 on a
        ''' fresh instance. The class attaches no meaning to particular codes, so interpreting them
        ''' is left to the caller.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Free text accompanying status. It may be Nothing, and is written as nil in that case.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' The payload sequence. It may be Nothing, for instance when the status reports a failure
        ''' and the service sends nil, so callers should test it before reading data.array.
        ''' </summary>
        Private dataField As VehicleSimplifiedSelection4RecordSeq
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                ' Returns the stored code. A value of 0 cannot be told apart from "never set",
                ' since Integer has no empty state.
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
        Public Property data() As VehicleSimplifiedSelection4RecordSeq
            Get
                ' Returns the sequence reference, possibly Nothing.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelectionRequest
        
        ''' <summary>
        ''' modId is a Long without IsNullable, so an unset request sends 0. The class cannot tell
        ''' "not chosen" from an explicit 0.
        ''' </summary>
        Private modIdField As Long
        
        ''' <summary>
        ''' Country selection text for the search. Nothing is sent as nil rather than as an empty
        ''' string.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' A Boolean here, while the record classes hold linked as Nullable(Of Integer). An unset
        ''' request sends False.
        ''' </summary>
        Private linkedField As Boolean
        
        ''' <summary>
        ''' Plain Boolean, always sent, defaulting to False.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        ''' <summary>
        ''' Language text for the request. Nothing is written as nil, so the element is still
        ''' present.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' favouredList is a plain Integer here, so 0 is sent when unset. The VehicleModels
        ''' requests hold it as Nullable(Of Integer) and can send nil instead.
        ''' </summary>
        Private favouredListField As Integer
        
        ''' <summary>
        ''' manuId is Long here but Nullable(Of Long) in VehicleManufacturers3Record. Copying a
        ''' record's value in needs .Value or GetValueOrDefault. With a record whose manuId is
        ''' Nothing, GetValueOrDefault yields 0, which is then sent as 0.
        ''' </summary>
        Private manuIdField As Long
        
        ''' <summary>
        ''' Plain Integer, always sent, 0 when unset.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' carType is a String in this request but an Integer in
        ''' VehicleSimplifiedSelection2Request. Code building one from the other must convert
        ''' explicitly.
        ''' </summary>
        Private carTypeField As String
        
        ''' <summary>
        ''' Country text for the user setting. It may be Nothing and is sent as nil then.
        ''' </summary>
        Private countryUserSettingField As String
        
        '''<remarks/>
        Public Property modId() As Long
            Get
                ' Returns the stored Long; 0 is returned both for an explicit 0 and for a value
                ' never set.
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                ' Returns the stored string, possibly Nothing.
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property linked() As Boolean
            Get
                Return Me.linkedField
            End Get
            Set
                Me.linkedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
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
        Public Property favouredList() As Integer
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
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
        Public Property carType() As String
            Get
                ' Returns the text as stored. It is not parsed here, although the sibling request
                ' holds the same setting as an Integer.
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set
                ' Stores the value without validation.
                Me.countryUserSettingField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection3Record
        
        ''' <summary>
        ''' Same shape as VehicleSimplifiedSelection4Record's motorCodes: a nullable sequence object
        ''' whose array may itself be Nothing.
        ''' </summary>
        Private motorCodesField As MotorCodesByCarIdRecordSeq
        
        ''' <summary>
        ''' Points at VehicleSimplifiedSelection2Record, not VehicleSimplifiedSelectionRecord. Code
        ''' shared between the 3 and 4 paths cannot take one parameter type for both details
        ''' records.
        ''' </summary>
        Private carDetailsField As VehicleSimplifiedSelection2Record
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCodes() As MotorCodesByCarIdRecordSeq
            Get
                ' Returns the shared reference, not a copy.
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carDetails() As VehicleSimplifiedSelection2Record
            Get
                ' Returns the detail record reference, possibly Nothing.
                Return Me.carDetailsField
            End Get
            Set
                Me.carDetailsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection2Record
        
        ''' <summary>
        ''' Field-for-field the same as VehicleSimplifiedSelectionRecord, with the same types and
        ''' IsNullable settings. A change to one class's fields is not mirrored in the other.
        ''' </summary>
        Private firstCountryField As String
        
        ''' <summary>
        ''' Nullable lower year bound, unchecked against yearOfConstrTo.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable(Of Integer), differing in type from the Boolean linked in the requests.
        ''' </summary>
        Private linkedField As System.Nullable(Of Integer)
        
        Private carNameField As String
        
        ''' <summary>
        ''' The kW and hp bounds are held separately with no conversion between them, as in the
        ''' sibling record.
        ''' </summary>
        Private powerKwFromField As System.Nullable(Of Integer)
        
        Private powerHpToField As System.Nullable(Of Integer)
        
        Private powerHpFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable(Of Long); a value above Integer.MaxValue such as 3000000000 fits here but
        ''' overflows an Integer conversion.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nothing is written as nil, which keeps an unknown capacity apart from a reported 0.
        ''' </summary>
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        Private powerKwToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property firstCountry() As String
            Get
                Return Me.firstCountryField
            End Get
            Set
                Me.firstCountryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                ' Returns a copy of the Nullable structure; changing the copy does not update the
                ' record.
                Return Me.yearOfConstrFromField
            End Get
            Set
                Me.yearOfConstrFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linked() As System.Nullable(Of Integer)
            Get
                Return Me.linkedField
            End Get
            Set
                Me.linkedField = value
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
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwFromField
            End Get
            Set
                Me.powerKwFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpToField
            End Get
            Set
                Me.powerHpToField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpFromField
            End Get
            Set
                Me.powerHpFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                ' Check HasValue before reading Value, which throws InvalidOperationException when
                ' the identifier is Nothing.
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set
                Me.cylinderCapacityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set
                Me.yearOfConstrToField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwToField
            End Get
            Set
                Me.powerKwToField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection3RecordSeq
        
        ''' <summary>
        ''' Flag-and-array sequence for VehicleSimplifiedSelection3Record. The flag defaults to
        ''' False and is not tied to whether array is set.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' May be Nothing or zero-length regardless of empty.
        ''' </summary>
        Private arrayField() As VehicleSimplifiedSelection3Record
        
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
        Public Property array() As VehicleSimplifiedSelection3Record()
            Get
                ' Returns the array reference held by this object.
                Return Me.arrayField
            End Get
            Set
                ' Stores the caller's array reference without copying it.
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection3Response
        
        ''' <summary>
        ''' Always-present Integer status, 0 on a fresh instance. It carries no interpretation in
        ''' this class.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Nullable status text, written as nil when Nothing.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' Payload sequence for the 3 variant. It may be Nothing, so check before reading
        ''' data.array.
        ''' </summary>
        Private dataField As VehicleSimplifiedSelection3RecordSeq
        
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
        Public Property data() As VehicleSimplifiedSelection3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection2RecordSeq
        
        ''' <summary>
        ''' Flag-and-array sequence for VehicleSimplifiedSelection2Record items. The flag and the
        ''' array are set independently.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' May be Nothing or zero-length whatever the flag says.
        ''' </summary>
        Private arrayField() As VehicleSimplifiedSelection2Record
        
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
        Public Property array() As VehicleSimplifiedSelection2Record()
            Get
                ' Returns the live array reference.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection2Response
        
        ''' <summary>
        ''' Integer status, always serialized, with no meaning assigned here.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Payload for the 2 variant, possibly Nothing.
        ''' </summary>
        Private dataField As VehicleSimplifiedSelection2RecordSeq
        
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
        Public Property data() As VehicleSimplifiedSelection2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleSimplifiedSelection2Request
        
        ''' <summary>
        ''' Matches VehicleSimplifiedSelectionRequest field for field except that carType is Integer
        ''' here. Value-type fields such as modId, manuId, favouredList and provider are sent as 0
        ''' when unset.
        ''' </summary>
        Private modIdField As Long
        
        ''' <summary>
        ''' Nothing is sent as nil.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Boolean, sent as False when unset.
        ''' </summary>
        Private linkedField As Boolean
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Plain Integer, so 0 is sent when no list is chosen.
        ''' </summary>
        Private favouredListField As Integer
        
        ''' <summary>
        ''' Long without a nullable form. See the GetValueOrDefault example on the sibling request
        ''' when filling it from a manufacturer record.
        ''' </summary>
        Private manuIdField As Long
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Integer here, String in VehicleSimplifiedSelectionRequest. It has no IsNullable
        ''' attribute, so an unset value goes out as 0.
        ''' </summary>
        Private carTypeField As Integer
        
        ''' <summary>
        ''' Nothing is sent as nil.
        ''' </summary>
        Private countryUserSettingField As String
        
        '''<remarks/>
        Public Property modId() As Long
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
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
            End Set
        End Property
        
        '''<remarks/>
        Public Property linked() As Boolean
            Get
                Return Me.linkedField
            End Get
            Set
                Me.linkedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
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
        Public Property favouredList() As Integer
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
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
        Public Property carType() As Integer
            Get
                ' Returns the stored Integer, 0 if never set.
                Return Me.carTypeField
            End Get
            Set
                ' Stores the value with no range check.
                Me.carTypeField = value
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
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleModels3Record
        
        ''' <summary>
        ''' One model entry: nullable construction years, a name and a nullable Long model
        ''' identifier. Each may be Nothing and is written as nil then.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Model name text, possibly Nothing.
        ''' </summary>
        Private modelnameField As String
        
        ''' <summary>
        ''' Nullable(Of Long). Assigning it to the Long modId of a selection request needs .Value or
        ''' GetValueOrDefault, and the latter turns Nothing into 0.
        ''' </summary>
        Private modelIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Upper year bound, not checked against yearOfConstrFrom.
        ''' </summary>
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set
                Me.yearOfConstrFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelname() As String
            Get
                Return Me.modelnameField
            End Get
            Set
                Me.modelnameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                ' Returns a copy of the Nullable identifier.
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set
                Me.yearOfConstrToField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleModels3RecordSeq
        
        ''' <summary>
        ''' Flag-and-array sequence for VehicleModels3Record. empty is always written and is not
        ''' derived from the array.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' May be Nothing or zero-length independently of the flag.
        ''' </summary>
        Private arrayField() As VehicleModels3Record
        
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
        Public Property array() As VehicleModels3Record()
            Get
                ' Returns the array reference itself, not a copy.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleModels3Response
        
        ''' <summary>
        ''' Integer status, 0 on a new instance, always serialized.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Model sequence, possibly Nothing.
        ''' </summary>
        Private dataField As VehicleModels3RecordSeq
        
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
        Public Property data() As VehicleModels3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleModels3Request
        
        ''' <summary>
        ''' The model request has no modId, linked or countryUserSetting fields, and adds evalFavor.
        ''' Its favouredList is Nullable here, unlike the Integer in the selection requests.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Plain Boolean, sent as False when unset.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        ''' <summary>
        ''' Language text. Nothing is written as nil.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Nullable(Of Integer) with IsNullable, so leaving it Nothing sends a nil element while
        ''' setting 0 sends an explicit 0. These are two distinct requests on the wire.
        ''' </summary>
        Private favouredListField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Long without a nullable form. An unset request sends manuId 0.
        ''' </summary>
        Private manuIdField As Long
        
        ''' <summary>
        ''' Integer, 0 when unset.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' String here, Integer in VehicleModels2Request.
        ''' </summary>
        Private carTypeField As String
        
        ''' <summary>
        ''' Boolean with no IsNullable, so it always goes out, as False unless set.
        ''' </summary>
        Private evalFavorField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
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
        Public Property favouredList() As System.Nullable(Of Integer)
            Get
                ' Returns a copy of the Nullable; HasValue tells whether a list was chosen.
                Return Me.favouredListField
            End Get
            Set
                ' Accepts Nothing, which becomes a nil element on serialization.
                Me.favouredListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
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
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property evalFavor() As Boolean
            Get
                Return Me.evalFavorField
            End Get
            Set
                Me.evalFavorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleModels2Record
        
        ''' <summary>
        ''' Same four fields with the same types as VehicleModels3Record, but a separate type, so
        ''' the two are not assignable to each other.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        Private modelnameField As String
        
        ''' <summary>
        ''' Nullable(Of Long) model identifier. Nothing is written as nil.
        ''' </summary>
        Private modelIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Upper construction-year bound. It is not compared with the lower one.
        ''' </summary>
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set
                Me.yearOfConstrFromField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelname() As String
            Get
                Return Me.modelnameField
            End Get
            Set
                Me.modelnameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                ' Check HasValue before reading Value.
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set
                Me.yearOfConstrToField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleModels2RecordSeq
        
        ''' <summary>
        ''' Flag-and-array sequence for VehicleModels2Record. The flag defaults to False and is
        ''' independent of the array.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' May be Nothing or zero-length regardless of the flag.
        ''' </summary>
        Private arrayField() As VehicleModels2Record
        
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
        Public Property array() As VehicleModels2Record()
            Get
                ' Returns the live array reference.
                Return Me.arrayField
            End Get
            Set
                ' Stores the reference without copying.
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleModels2Response
        
        ''' <summary>
        ''' Integer status, always written, 0 when unset.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Model sequence for the 2 variant, possibly Nothing.
        ''' </summary>
        Private dataField As VehicleModels2RecordSeq
        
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
        Public Property data() As VehicleModels2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleModels2Request
        
        ''' <summary>
        ''' Differs from VehicleModels3Request only in carType being Integer.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Nullable(Of Integer): Nothing sends nil, and 0 sends an explicit 0.
        ''' </summary>
        Private favouredListField As System.Nullable(Of Integer)
        
        Private manuIdField As Long
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Integer with no IsNullable, so 0 is sent when unset.
        ''' </summary>
        Private carTypeField As Integer
        
        ''' <summary>
        ''' Always sent, False by default.
        ''' </summary>
        Private evalFavorField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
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
        Public Property favouredList() As System.Nullable(Of Integer)
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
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
        Public Property carType() As Integer
            Get
                ' Returns the stored Integer, 0 if never set.
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property evalFavor() As Boolean
            Get
                Return Me.evalFavorField
            End Get
            Set
                Me.evalFavorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleManufacturers3Record
        
        ''' <summary>
        ''' Manufacturer name text. It may be Nothing and is written as nil then.
        ''' </summary>
        Private manuNameField As String
        
        ''' <summary>
        ''' Nullable(Of Long). When feeding it into a request's Long manuId, GetValueOrDefault maps
        ''' Nothing to 0, which the request then sends as 0.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                ' Returns the stored name, possibly Nothing.
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                ' Returns a copy of the Nullable identifier; test HasValue before using Value.
                Return Me.manuIdField
            End Get
            Set
                ' Stores Nothing or any Long without validation.
                Me.manuIdField = value
            End Set
        End Property
    End Class
    
End Namespace
