' Carries one mark entry returned by the mark-by-id lookup: its id, mark and manufacturer names
' and a count of linked cars. The type lives in a different SOAP namespace from the manufacturer
' classes, and shares it with MarkByIdRecordSeq, MarkByIdRequest and MarkByIdResponse.
Namespace TecDocProxy

    <System.Serializable(), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class MarkByIdRecord

        ''' <summary>
        ''' Nullable(Of Long), unlike the plain Long markId of MarkByIdRequest, so a reply can leave
        ''' it null and it then reads as Nothing.
        ''' </summary>
        Private markIdField As System.Nullable(Of Long)

        Private manuNameField As String

        ''' <summary>
        ''' A null count reads as Nothing, which is not the same as 0 linked cars. Keep that
        ''' distinction when displaying or summing, and use HasValue before Value, which throws on
        ''' Nothing.
        ''' </summary>
        Private linkedCarsField As System.Nullable(Of Integer)

        Private markNameField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property markId() As System.Nullable(Of Long)
            Get
                Return Me.markIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.markIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set(ByVal value As String)
                Me.manuNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkedCars() As System.Nullable(Of Integer)
            Get
                Return Me.linkedCarsField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.linkedCarsField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property markName() As String
            Get
                Return Me.markNameField
            End Get
            Set(ByVal value As String)
                Me.markNameField = value
            End Set
        End Property
    End Class

End Namespace
