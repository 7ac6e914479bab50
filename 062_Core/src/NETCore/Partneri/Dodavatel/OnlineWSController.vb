' Defines the request and response types for querying stock at a supplier's online service, and
' the controller that runs the query. OnlineConfiguration turns the stored XML into a
' case-insensitive attribute dictionary plus a list of allowed stocks, and writes it back the same
' way. OnlineWSController parses that XML once when it is constructed. GetItems picks the query by
' supplier, answers unknown suppliers with NotSupported, and converts any exception into an Error
' response. GetItemsAsync runs GetItems on a new background thread and raises its three events on
' that thread, so handlers such as OnlineWSLoader must marshal to the UI themselves.
Imports System.Xml
Namespace NETCore.Partneri.Dodavatel.OnLine

''' <summary>Sklad dodavatele, ze ktereho lze objednavat (nastaveni on-line sluzby: prvek Stock).</summary>
Public Class StockStruct
    Public Property StockID As Integer
    Public Property Poradi As Integer
    ''' <summary>Druh rozvozu ze skladu; odeslani objednavky nabizi sklady s rozvozem 2 a 3.</summary>
    Public Property Rozvoz As Integer
    ''' <summary>Casy rozvozu oddelene strednikem, napr. "8:00;14:00".</summary>
    Public Property Cas As String = ""
End Class

''' <summary>Nastaveni on-line sluzby dodavatele, ulozene jako XML (SYSTEM_Kontakty_EDISettings.OnlineWSConfiguration).</summary>
Public Interface IConfiguration
    Function LoadFromXML(ByVal xml As String) As Boolean
    Function SaveToXML() As String
    Property AllowedStocks As List(Of StockStruct)
End Interface

''' <summary>
''' Nastaveni sluzby dodavatele: atributy prvku Configuration (prihlaseni a dalsi udaje podle
''' dodavatele, napr. GallenexLogin, AciLogin) a jeho prvky Stock (povolene sklady dodavatele).
''' </summary>
Public Class OnlineConfiguration
    Implements IConfiguration

    ''' <summary>
    ''' Keys ignore case, so "gallenexlogin" in the XML is found by Value("GallenexLogin").
    ''' </summary>
    Public Property Attributes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public Property AllowedStocks As List(Of StockStruct) Implements IConfiguration.AllowedStocks

    ''' <summary>
    ''' A missing key yields "", so an unconfigured login or password reaches the supplier call as
    ''' an empty string rather than Nothing.
    ''' </summary>
    Public Function Value(ByVal Name As String) As String
        Dim v As String = ""
        If Attributes.TryGetValue(Name, v) Then Return v
        Return ""
    End Function

    Public Function LoadFromXML(ByVal xml As String) As Boolean Implements IConfiguration.LoadFromXML
        ' The state is reset before parsing, so an empty or rejected input leaves no attributes
        ' and an empty, non-null AllowedStocks, which GetItemsGALLENEX reads without a null check.
        Attributes.Clear()
        AllowedStocks = New List(Of StockStruct)
        If (xml & "").Trim.Length = 0 Then Return False
        ' With XmlResolver set to Nothing, external DTDs and entities are not fetched. Malformed
        ' XML makes InnerXml throw, and the exception is not caught here.
        Dim x As New XmlDocument With {.XmlResolver = Nothing}
        x.InnerXml = xml
        ' The root element must be named Configuration; any other root returns False with the
        ' cleared state.
        Dim c As XmlNode = x.SelectSingleNode("Configuration")
        If c Is Nothing Then Return False
        For Each a As XmlAttribute In c.Attributes
            ' Every attribute is kept, including unknown ones, so SaveToXML writes them all back.
            Attributes(a.Name) = a.Value
        Next
        For Each s As XmlNode In c.SelectNodes("Stock")
            ' A missing attribute gives Nothing?.Value & "" = "", and Val("") is 0, so a Stock
            ' without StockID becomes stock 0. Val reads only the leading number, so "12x" becomes
            ' 12.
            AllowedStocks.Add(New StockStruct With {.StockID = CInt(Val(s.Attributes("StockID")?.Value & "")), .Poradi = CInt(Val(s.Attributes("Poradi")?.Value & "")),
                              .Rozvoz = CInt(Val(s.Attributes("Rozvoz")?.Value & "")), .Cas = s.Attributes("Cas")?.Value & ""})
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes only the root element, with no XML declaration, in the format LoadFromXML reads.
    ''' Attribute order follows the dictionary. Each Stock is written with all four attributes, even
    ''' when Cas is empty.
    ''' </summary>
    Public Function SaveToXML() As String Implements IConfiguration.SaveToXML
        Dim x As New XmlDocument
        Dim c As XmlElement = x.CreateElement("Configuration")
        For Each a In Attributes
            c.SetAttribute(a.Key, a.Value)
        Next
        ' AllowedStocks is Nothing only if LoadFromXML has never run; in that case no Stock
        ' elements are written.
        If AllowedStocks IsNot Nothing Then
            For Each s In AllowedStocks
                Dim e As XmlElement = x.CreateElement("Stock")
                e.SetAttribute("StockID", s.StockID.ToString)
                e.SetAttribute("Poradi", s.Poradi.ToString)
                e.SetAttribute("Rozvoz", s.Rozvoz.ToString)
                e.SetAttribute("Cas", s.Cas)
                c.AppendChild(e)
            Next
        End If
        x.AppendChild(c)
        Return x.OuterXml
    End Function
End Class

''' <summary>Dotaz na dostupnost jedne polozky u dodavatele (kod a znacka dodavatele).</summary>
Public Class wsStateRequestItem
    Public Property ID As Integer
    Public Property Key As String = ""
    Public Property Code As String = ""
    Public Property Brand As String = ""

    Public Sub New(ByVal ID As Integer, ByVal Key As String, ByVal Code As String, ByVal Brand As String)
        ' Appending "" stores Nothing as "", so Code can be compared and sent without null checks.
        Me.ID = ID : Me.Key = Key & "" : Me.Code = Code & "" : Me.Brand = Brand & ""
    End Sub
End Class

''' <summary>Mnozstvi polozky na jednom skladu dodavatele.</summary>
Public Class wsStateResponseItemDetail
    Public Property StockID As Integer
    Public Property Qty As Double
End Class

Public Class wsStateResponseItem
    ''' <summary>N: dodavatel ma polozku skladem; Q: jen cast pozadovaneho mnozstvi; Y: neni k dispozici (dodavatel ji nevede nebo nema).</summary>
    Public Enum ResponseItemStates
        N = 0
        Q = 1
        Y = 2
    End Enum
    Public Property RequestItem As wsStateRequestItem
    Public Property Qty As Double
    ''' <summary>
    ''' Defaults to Y (not available) until a query sets it. GetItemsGALLENEX only ever sets N or Y.
    ''' </summary>
    Public Property State As ResponseItemStates = ResponseItemStates.Y
    ''' <summary>Mnozstvi po skladech (dodavatele, kteri je hlasi); jinak Nothing.</summary>
    Public Property DetailData As List(Of wsStateResponseItemDetail)
End Class

Public Class wsStateResponse
    Public Enum ResponseStates
        OK = 0
        [Error] = 1
        NotSupported = 2
    End Enum
    Public Property ResponseState As ResponseStates = ResponseStates.OK
    Public Property Message As String = ""
    ''' <summary>
    ''' Starts as an empty list, so a NotSupported or Error response has Items.Count = 0 rather than
    ''' Nothing.
    ''' </summary>
    Public Property Items As New List(Of wsStateResponseItem)
End Class

''' <summary>
''' Dostupnost zbozi u dodavatele pres jeho on-line sluzbu. Dodavatel a nastaveni sluzby (XML,
''' OnlineConfiguration) se predaji pri vytvoreni; GetItems se zepta na vsechny polozky najednou.
''' Dotaz umi sluzba GALLENEX (sklady dodavatele, GallenexLogin/GallenexPassword); u ostatnich
''' dodavatelu je odpoved NotSupported.
''' </summary>
Public Class OnlineWSController
    Private iSupplier As Suppliers
    Private iConfiguration As New OnlineConfiguration

    Public Event AsyncLoadStart(ByVal Items As Integer)
    Public Event AsyncLoadProgress(ByVal Total As Integer, ByVal Finished As Integer)
    Public Event AsyncLoadEnd(ByVal r As wsStateResponse)

    ''' <summary>
    ''' The Boolean result of LoadFromXML is ignored. A missing configuration therefore gives empty
    ''' credentials and no stock filter, while malformed XML throws out of this constructor.
    ''' </summary>
    Public Sub New(ByVal Supplier As Suppliers, ByVal Configuration As String)
        iSupplier = Supplier
        iConfiguration.LoadFromXML(Configuration)
    End Sub

    Public ReadOnly Property Configuration As OnlineConfiguration
        Get
            Return iConfiguration
        End Get
    End Property

    Public Function GetItems(ByVal Items As List(Of wsStateRequestItem)) As wsStateResponse
        Dim r As New wsStateResponse
        Try
            Select Case iSupplier
                ' Three enum values are routed to the same GALLENEX query; every other supplier
                ' receives NotSupported with its enum name as the Message.
                Case Suppliers.gallenex, Suppliers.GALLENEX_Stocks, Suppliers.Doplnky
                    GetItemsGALLENEX(Items, r)
                Case Else
                    r.ResponseState = wsStateResponse.ResponseStates.NotSupported
                    r.Message = iSupplier.ToString
            End Select
        Catch ex As Exception
            r.ResponseState = wsStateResponse.ResponseStates.Error
            r.Message = ex.Message
            ' Clearing Items ensures an exception never leaves a partial list of results next to
            ' the Error state.
            r.Items.Clear()
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Each call starts its own thread. IsBackground keeps that thread from holding the process
    ''' open. AsyncLoadProgress fires only once, after completion, and its Finished value is 0 when
    ''' GetItems failed.
    ''' </summary>
    Public Sub GetItemsAsync(ByVal Items As List(Of wsStateRequestItem))
        Dim t As New Threading.Thread(Sub()
                                          RaiseEvent AsyncLoadStart(Items.Count)
                                          Dim r As wsStateResponse = GetItems(Items)
                                          RaiseEvent AsyncLoadProgress(Items.Count, r.Items.Count)
                                          RaiseEvent AsyncLoadEnd(r)
                                      End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub GetItemsGALLENEX(ByVal Items As List(Of wsStateRequestItem), ByVal r As wsStateResponse)
        Dim ws As New Core.wsGallenex2.IxlezaDataEDI
        ' A single service call covers all requested codes. The credentials are the GallenexLogin
        ' and GallenexPassword attributes, or "" when absent. A Nothing array from the service
        ' would throw at the Where below, which GetItems turns into an Error response.
        Dim stavy As Core.wsGallenex2.stavSkladu() = ws.GetStavySkladu(iConfiguration.Value("GallenexLogin"), iConfiguration.Value("GallenexPassword"), Items.Select(Function(i) i.Code).ToArray)
        ' An empty list means no filtering by stock. For example, allowed stocks 1 and 3 with
        ' service rows for stocks 1, 2 and 3 keep only rows 1 and 3.
        Dim povolene As List(Of Integer) = iConfiguration.AllowedStocks.Select(Function(s) s.StockID).ToList
        For Each i In Items
            Dim ri As New wsStateResponseItem With {.RequestItem = i, .DetailData = New List(Of wsStateResponseItemDetail)}
            ' Rows are matched by exact equality between the service's article and the requested
            ' Code.
            For Each s In stavy.Where(Function(x) x.article = i.Code AndAlso (povolene.Count = 0 OrElse povolene.Contains(x.wareId)))
                ri.DetailData.Add(New wsStateResponseItemDetail With {.StockID = s.wareId, .Qty = s.quantity})
            Next
            ' The quantities of the kept stocks are summed: 2 on stock 1 and 5 on stock 3 give Qty
            ' 7 and state N. With no matching rows, Qty is 0 and the state stays Y. Every request
            ' item is added either way, so on success r.Items.Count equals Items.Count.
            ri.Qty = ri.DetailData.Sum(Function(d) d.Qty)
            ri.State = If(ri.Qty > 0, wsStateResponseItem.ResponseItemStates.N, wsStateResponseItem.ResponseItemStates.Y)
            r.Items.Add(ri)
        Next
    End Sub
End Class
End Namespace
