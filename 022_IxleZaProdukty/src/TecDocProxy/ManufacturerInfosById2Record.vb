' Holds one manufacturer's contact and address details as read from a SOAP-encoded reply. Each
' value sits in a private backing field and is exposed through a property that reads or writes it
' unchanged. Instances sit in the array of ManufacturerInfosById2RecordSeq, which in turn is the
' data of ManufacturerInfosById2Response, so this class is the innermost level the serializer
' fills when it walks a reply. No property validates, trims or converts its value, so callers read
' exactly the text the XML carried, or Nothing.
Namespace TecDocProxy

    ''' <summary>
    ''' Serializable permits runtime serialization of instances, and DebuggerStepThrough makes the
    ''' debugger step over these accessors. DesignerCategory("code") opens the file as code rather
    ''' than in a designer. SoapType fixes the XML namespace of the type, which it shares with the
    ''' other two ManufacturerInfosById2 classes; changing it changes the qualified type name the
    ''' SOAP serializer writes and expects to match.
    ''' </summary>
    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class ManufacturerInfosById2Record

        ''' <summary>
        ''' The backing fields are not grouped in any order, and only the properties' order matters
        ''' to the XML. XmlSerializer writes public members in declaration order, so keep the
        ''' property sequence if the written element order must stay the same.
        ''' </summary>
        Private phoneField As String

        Private description3Field As String

        Private addressLine5Field As String

        ''' <summary>
        ''' This is the one field that is not a String. As a Nullable(Of Long), an absent or nil
        ''' value reads as Nothing rather than 0, so test HasValue before using Value.
        ''' </summary>
        Private addressTypeField As System.Nullable(Of Long)

        Private addressLine2Field As String

        Private faxField As String

        Private description2Field As String

        Private addressLine3Field As String

        Private countryField As String

        ''' <summary>
        ''' Held as a String, not a number, so any identifier text passes through untouched.
        ''' </summary>
        Private logoDocIdField As String

        Private wwwURLField As String

        Private description1Field As String

        Private addressNameField As String

        Private addressLine6Field As String

        Private emailField As String

        Private addressLine4Field As String

        Private nameField As String

        Private addressLine1Field As String

        ''' <summary>
        ''' IsNullable:=True is set on every property in this class. It makes a Nothing value go out
        ''' as an element marked null instead of being dropped, and lets such an element read back
        ''' as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property phone() As String
            Get
                Return Me.phoneField
            End Get
            Set(ByVal value As String)
                Me.phoneField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property description3() As String
            Get
                Return Me.description3Field
            End Get
            Set(ByVal value As String)
                Me.description3Field = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property addressLine5() As String
            Get
                Return Me.addressLine5Field
            End Get
            Set(ByVal value As String)
                Me.addressLine5Field = value
            End Set
        End Property

        ''' <summary>
        ''' Reading Value when the reply carried null throws InvalidOperationException;
        ''' GetValueOrDefault returns 0 instead, which cannot be told apart from a real 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property addressType() As System.Nullable(Of Long)
            Get
                Return Me.addressTypeField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.addressTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property addressLine2() As String
            Get
                Return Me.addressLine2Field
            End Get
            Set(ByVal value As String)
                Me.addressLine2Field = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property fax() As String
            Get
                Return Me.faxField
            End Get
            Set(ByVal value As String)
                Me.faxField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property description2() As String
            Get
                Return Me.description2Field
            End Get
            Set(ByVal value As String)
                Me.description2Field = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property addressLine3() As String
            Get
                Return Me.addressLine3Field
            End Get
            Set(ByVal value As String)
                Me.addressLine3Field = value
            End Set
        End Property

        ''' <summary>
        ''' Free text with no check on its form or length.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property logoDocId() As String
            Get
                Return Me.logoDocIdField
            End Get
            Set(ByVal value As String)
                Me.logoDocIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as plain text with no format check, so a caller that opens it as a link must
        ''' check it first.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property wwwURL() As String
            Get
                Return Me.wwwURLField
            End Get
            Set(ByVal value As String)
                Me.wwwURLField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property description1() As String
            Get
                Return Me.description1Field
            End Get
            Set(ByVal value As String)
                Me.description1Field = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property addressName() As String
            Get
                Return Me.addressNameField
            End Get
            Set(ByVal value As String)
                Me.addressNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property addressLine6() As String
            Get
                Return Me.addressLine6Field
            End Get
            Set(ByVal value As String)
                Me.addressLine6Field = value
            End Set
        End Property

        ''' <summary>
        ''' Plain text like wwwURL, with no format check applied here.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property addressLine4() As String
            Get
                Return Me.addressLine4Field
            End Get
            Set(ByVal value As String)
                Me.addressLine4Field = value
            End Set
        End Property

        ''' <summary>
        ''' Like every other string here, name may be Nothing when the reply marked it null, so test
        ''' for Nothing before calling string methods on it.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property addressLine1() As String
            Get
                Return Me.addressLine1Field
            End Get
            Set(ByVal value As String)
                Me.addressLine1Field = value
            End Set
        End Property
    End Class

End Namespace
