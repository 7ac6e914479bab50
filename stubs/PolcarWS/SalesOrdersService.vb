' Stand-in for the supplier Polcar's order web service (SalesOrdersService, namespace
' Core.wsPolcarEcarOrderService): the client that 023 calls. Each call goes over HTTP to the service at
' Url, the setting IXLEZA_POLCAR_URL (this machine by default: PolcarWS.exe, Server.vb), with the
' arguments in the query and the answer (and an order) as XML.
Imports System.Xml.Serialization

Namespace Core.wsPolcarEcarOrderService
    Public Class ShippingNoteItem
        Public PartNumber As String = ""
        Public Price As Decimal
        Public QuantityOrdered As Integer
        Public QuantityCollected As Integer
        Public AdditionalFeeCode As Integer
        Public AdditionalFeeValue As Decimal
    End Class

    ''' <summary>Dodaci list (WZ) dodavatele pro zakaznika a jeho adresu dodani (AddressSymbol).</summary>
    Public Class ShippingNote
        Public ShippingNoteNumber As String = ""
        Public ReleaseDate As Nullable(Of DateTime)
        Public Completed As Boolean
        Public AddressSymbol As String = ""
        Public AddressLine1 As String = ""
        Public AddressLine2 As String = ""
        Public ShippingNoteItems As ShippingNoteItem() = {}
    End Class

    ''' <summary>ErrorCode 0: v poradku; 24: neplatne prihlaseni; 191: obdobi delsi nez 7 dni.</summary>
    Public Class ShippingNoteResponse
        Public ErrorCode As Integer
        Public ShippingNotes As ShippingNote() = {}
    End Class

    Public Class SalesOrderItem
        Public PolcarPartNumber As String = ""
        Public QuantityOrdered As Integer
    End Class

    Public Class SalesOrder
        Public DistributorCode As String = ""
        Public CustomerNumber As String = ""
        Public BranchID As String = ""
        Public ShippingAddressCode As String = ""
        Public ImmediateRealization As Boolean
        Public OrderedItems As SalesOrderItem() = {}
    End Class

    Public Class SalesOrderItemResponse
        Public PolcarPartNumber As String = ""
        Public QuantityOrdered As Integer
    End Class

    ''' <summary>ErrorInformation "OK", kdyz je objednavka prijata; radky s potvrzenym mnozstvim.</summary>
    Public Class SalesOrderResponse
        Public ErrorInformation As String = ""
        Public OrderedItemsResponse As SalesOrderItemResponse() = {}
    End Class

    Public Class SalesOrdersService
        Public Property Url As String = If(Environment.GetEnvironmentVariable("IXLEZA_POLCAR_URL"), "http://127.0.0.1:8092/")

        Private Function Zavolat(Of T)(ByVal Operace As String, ByVal Dotaz As String, Optional ByVal Telo As String = Nothing) As T
            Using wc As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                Dim adresa As String = Url.TrimEnd("/"c) & "/" & Operace & "?" & Dotaz
                Dim odpoved As String = If(Telo Is Nothing, wc.DownloadString(adresa), wc.UploadString(adresa, Telo))
                Using r As New IO.StringReader(odpoved)
                    Return CType(New XmlSerializer(GetType(T)).Deserialize(r), T)
                End Using
            End Using
        End Function

        Private Shared Function P(ByVal Jmeno As String, ByVal Hodnota As Object) As String
            Return "&" & Jmeno & "=" & Uri.EscapeDataString(Hodnota & "")
        End Function

        Public Function GetCustomersShippingNotes(ByVal DistributorCode As String, ByVal CustomerNumber As String, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Login As String, ByVal Password As String, ByVal LanguageID As Integer) As ShippingNoteResponse
            Return Zavolat(Of ShippingNoteResponse)("GetCustomersShippingNotes", P("distributor", DistributorCode) & P("customer", CustomerNumber) & P("od", Format(DateFrom, "yyyy-MM-dd")) & P("do", Format(DateTo, "yyyy-MM-dd")) & P("login", Login) & P("heslo", Password) & P("jazyk", LanguageID))
        End Function

        Public Function PlaceOrder(ByVal Order As SalesOrder, ByVal Login As String, ByVal Password As String, ByVal LanguageID As Integer) As SalesOrderResponse
            Dim sw As New IO.StringWriter
            Call New XmlSerializer(GetType(SalesOrder)).Serialize(sw, Order)
            Return Zavolat(Of SalesOrderResponse)("PlaceOrder", P("login", Login) & P("heslo", Password) & P("jazyk", LanguageID), sw.ToString)
        End Function
    End Class
End Namespace
