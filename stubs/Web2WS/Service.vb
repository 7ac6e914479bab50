' Stand-in for the Web2WS exchange service: the operations of IWeb2WS that 023 calls (names and
' parameters as the client's contract sends them) and what the service does for them, on the store
' of Server (see Server.vb).
Imports System.IO
Imports System.Runtime.Serialization
Imports InterfaceDefinition.ClassesWS
Imports InterfaceDefinition.Enums
Imports InterfaceDefinition.RALMETECInformation
Imports InterfaceDefinition.WSExchange.WSExchangeOrders
Imports InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest

''' <summary>
''' Keeps the service's data as files under Server.Slozka: ucty.txt holds login;password;currency,
''' sklad.txt holds code;brand;quantity;price;name, typy.txt lists order types, and the folders
''' objednavky, dodaci and faktury hold one numbered DataContract XML file per document for each
''' login. Every operation except ServiceVersion looks the login and password up in ucty.txt and
''' answers WrongCredentials on a miss, and stock and document files are read and written under
''' Server.Zamek. All four InsertOrder variants go through one routine: it matches each line to a
''' stock line, commits up to the stock, lowers the stock and saves the order as the next number.
''' OrdersToDeliveryNotes then turns each saved order into a delivery note and renames the order
''' file to .dodano, so a second call for the same ID gives -1. The two Export calls read the saved
''' notes and invoices back, filtered by the day of DateCreated.
''' </summary>
Public Interface IWeb2WS
    Function ServiceVersion() As wsResponseServiceVersion
    Function GetOrderTypes(ByVal partnerLogin As String, ByVal partnerPassword As String) As wsResponseOrderTypes
    Function ValidateItems2(ByVal CustomerID As Integer, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal ItemsToValidate As OrderItemsValidation2, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderItemsValidation2
    Function InsertOrder(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal ItemsToOrder As OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse
    Function InsertOrder2(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As DruhObjednavky, ByVal ItemsToOrder As OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse
    Function InsertOrder3(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As DruhObjednavky, ByVal ItemsToOrder As OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse3
    Function InsertOrder4(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As DruhObjednavky, ByVal ItemsToOrder As OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean, ByVal IDTransport As Integer) As wsExchangeOrderRequestResponse3
    Function OrdersToDeliveryNotes(ByVal PartnerLogin As String, ByVal PartnerPassword As String, ByVal OrderIDs As List(Of Integer)) As wsExchangeOrdersToDeliveryNotesRequestResponse
    Function ExportDeliveryNotes(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal dateFrom As Date, ByVal dateTo As Date) As wsExportDeliveryNotesResponse
    Function ExportInvoices(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal dateFrom As Date, ByVal dateTo As Date) As wsExportInvoicesResponse
End Interface

Public Class Service
    Implements IWeb2WS

#Region "Store"
    Private Shared Function Cesta(ParamArray Casti As String()) As String
        Return Path.Combine({Server.Slozka}.Concat(Casti).ToArray)
    End Function

    Private Shared Function Radky(Soubor As String) As IEnumerable(Of String())
        Dim f = Cesta(Soubor)
        If Not File.Exists(f) Then Return Enumerable.Empty(Of String())
        Return File.ReadAllLines(f).Where(Function(r) r.Trim.Length > 0).Select(Function(r) r.Split(";"c)).ToList
    End Function

    ''' <summary>The customer's line of ucty.txt, Nothing for a wrong login or password.</summary>
    Private Shared Function Zakaznik(Login As String, Heslo As String) As String()
        Return Radky("ucty.txt").FirstOrDefault(Function(u) u.Length > 1 AndAlso u(0) = Login AndAlso u(1) = Heslo)
    End Function

    Private Shared Function Mena(Ucet As String()) As String
        Return If(Ucet.Length > 2 AndAlso Ucet(2).Length > 0, Ucet(2), "CZK")
    End Function

    Private Class Zbozi
        Public Kod, Znacka, Nazev As String
        Public Mnozstvi, Cena As Double
    End Class

    Private Shared Function Sklad() As List(Of Zbozi)
        Return Radky("sklad.txt").Select(Function(s) New Zbozi With {.Kod = s(0), .Znacka = If(s.Length > 1, s(1), ""), .Mnozstvi = If(s.Length > 2, Val(s(2)), 0),
                                                                  .Cena = If(s.Length > 3, Val(s(3)), 0), .Nazev = If(s.Length > 4, s(4), s(0))}).ToList
    End Function

    Private Shared Sub UlozSklad(Zasoby As List(Of Zbozi))
        File.WriteAllLines(Cesta("sklad.txt"), Zasoby.Select(Function(z) String.Join(";", z.Kod, z.Znacka, Str(z.Mnozstvi).Trim, Str(z.Cena).Trim, z.Nazev)))
    End Sub

    ''' <summary>
    ''' The stock line of the code and brand (a line or request without a brand takes any; SearchSimilar
    ''' finds the code under another brand); spaces are left out with SearchRemoveSpace.
    ''' </summary>
    Private Shared Function Najdi(Zasoby As List(Of Zbozi), Kod As String, Znacka As String, SearchSimilar As Boolean, SearchRemoveSpace As Boolean) As Zbozi
        Dim Norm = Function(s As String) If(SearchRemoveSpace, (s & "").Replace(" ", ""), (s & "").Trim).ToUpperInvariant
        Dim Shoda = Zasoby.Where(Function(z) Norm(z.Kod) = Norm(Kod)).ToList
        Dim z1 = Shoda.FirstOrDefault(Function(z) (Znacka & "").Trim.Length = 0 OrElse z.Znacka.Length = 0 OrElse z.Znacka.ToUpperInvariant = Znacka.Trim.ToUpperInvariant)
        If z1 Is Nothing AndAlso SearchSimilar Then z1 = Shoda.FirstOrDefault
        Return z1
    End Function

    Private Shared Function Nacti(Of T)(Soubor As String) As T
        Using s = File.OpenRead(Soubor)
            Return CType(New DataContractSerializer(GetType(T)).ReadObject(s), T)
        End Using
    End Function

    Private Shared Sub Uloz(Of T)(Soubor As String, Obsah As T)
        Directory.CreateDirectory(Path.GetDirectoryName(Soubor))
        Using s = File.Create(Soubor)
            Call New DataContractSerializer(GetType(T)).WriteObject(s, Obsah)
        End Using
    End Sub

    Private Shared Function DalsiCislo(Slozka As String) As Integer
        If Not Directory.Exists(Slozka) Then Return 1
        Return Directory.GetFiles(Slozka).Select(Function(f) CInt(Val(Path.GetFileName(f)))).DefaultIfEmpty(0).Max + 1
    End Function

    Private Shared ReadOnly Odmitnuto As New wsResponse(wsReponseStatus.WrongCredentials, "Neplatné přihlášení.")
#End Region

    Public Function ServiceVersion() As wsResponseServiceVersion Implements IWeb2WS.ServiceVersion
        Return New wsResponseServiceVersion(GetType(Service).Assembly.GetName.Version.ToString, New wsResponse(wsReponseStatus.OK, ""))
    End Function

    Public Function GetOrderTypes(partnerLogin As String, partnerPassword As String) As wsResponseOrderTypes Implements IWeb2WS.GetOrderTypes
        If Zakaznik(partnerLogin, partnerPassword) Is Nothing Then Return New wsResponseOrderTypes(New List(Of DruhObjednavky), Odmitnuto)
        Return New wsResponseOrderTypes(Radky("typy.txt").Select(Function(t) CType([Enum].Parse(GetType(DruhObjednavky), t(0).Trim), DruhObjednavky)).ToList, New wsResponse(wsReponseStatus.OK, ""))
    End Function

    ''' <summary>Each line: in stock (OK, the stock as the quantity it can commit, its price) or not (ItemNotOnStock).</summary>
    Public Function ValidateItems2(CustomerID As Integer, partnerLogin As String, partnerPassword As String, ItemsToValidate As OrderItemsValidation2, SearchSimilar As Boolean, SearchRemoveSpace As Boolean) As wsExchangeOrderItemsValidation2 Implements IWeb2WS.ValidateItems2
        If Zakaznik(partnerLogin, partnerPassword) Is Nothing Then Return New wsExchangeOrderItemsValidation2(ItemsToValidate, Odmitnuto)
        SyncLock Server.Zamek
            Dim Zasoby = Sklad()
            For Each i In ItemsToValidate.Items
                Dim z = Najdi(Zasoby, i.SupplierProductCode, i.SupplierBrandName, SearchSimilar, SearchRemoveSpace)
                If z IsNot Nothing AndAlso z.Mnozstvi > 0 Then
                    i.ItemState = OrderRequestItem2.ItemStates.OK
                    i.SupplierCommitedQtyMain = z.Mnozstvi
                    i.SupplierCommitedPrice = z.Cena
                Else
                    i.ItemState = OrderRequestItem2.ItemStates.ItemNotOnStock
                End If
            Next
        End SyncLock
        Return New wsExchangeOrderItemsValidation2(ItemsToValidate, New wsResponse(wsReponseStatus.OK, ""))
    End Function

    ''' <summary>
    ''' Takes the lines in stock (up to the stock) into a new order of the customer and lowers the
    ''' stock; the others are NotFound. Returns the order's number, -1 when no line was taken.
    ''' </summary>
    Private Shared Function Objednej(Login As String, Pozadavek As OrderRequest, SearchSimilar As Boolean, SearchRemoveSpace As Boolean) As Integer
        SyncLock Server.Zamek
            Dim Zasoby = Sklad()
            For Each i In Pozadavek.Items
                Dim z = Najdi(Zasoby, i.SupplierProductCode, i.SupplierBrandName, SearchSimilar, SearchRemoveSpace)
                If z IsNot Nothing AndAlso z.Mnozstvi > 0 AndAlso i.Qty > 0 Then
                    i.SupplierCommitedQty = Math.Min(i.Qty, z.Mnozstvi)
                    i.SupplierCommitedPrice = z.Cena
                    i.SupplierProductCode = z.Kod
                    i.SupplierBrandName = z.Znacka
                    z.Mnozstvi -= i.SupplierCommitedQty
                    i.ItemState = OrderRequestItem.ItemStates.OK
                Else
                    i.ItemState = OrderRequestItem.ItemStates.NotFound
                End If
            Next
            If Pozadavek.ItemsImported.Count = 0 Then Return -1
            UlozSklad(Zasoby)
            Dim Slozka = Cesta("objednavky", Login)
            Dim Cislo = DalsiCislo(Slozka)
            Uloz(Path.Combine(Slozka, Cislo & ".xml"), Pozadavek)
            Return Cislo
        End SyncLock
    End Function

    Private Function Objednavka(Login As String, Heslo As String, Pozadavek As OrderRequest, SearchSimilar As Boolean, SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse
        If Zakaznik(Login, Heslo) Is Nothing Then Return New wsExchangeOrderRequestResponse(New OrderRequestResponse(-1, "", OrderRequestResponse.OrderRequestResponseStatus.ErrorOnImport, Pozadavek, Odmitnuto.ErrText), Odmitnuto)
        Dim Cislo = Objednej(Login, Pozadavek, SearchSimilar, SearchRemoveSpace)
        If Cislo < 0 Then Return New wsExchangeOrderRequestResponse(New OrderRequestResponse(-1, "", OrderRequestResponse.OrderRequestResponseStatus.ErrorOnImport, Pozadavek, "Žádná položka není skladem."), New wsResponse(wsReponseStatus.OK, ""))
        Return New wsExchangeOrderRequestResponse(New OrderRequestResponse(Cislo, "OBJ" & Cislo, OrderRequestResponse.OrderRequestResponseStatus.OK, Pozadavek, ""), New wsResponse(wsReponseStatus.OK, ""))
    End Function

    Private Function Objednavka3(Login As String, Heslo As String, Pozadavek As OrderRequest, SearchSimilar As Boolean, SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse3
        If Zakaznik(Login, Heslo) Is Nothing Then Return New wsExchangeOrderRequestResponse3(New OrderRequestResponse3(New List(Of SupplierOrder3), OrderRequestResponse3.OrderRequestResponseStatus._Err, Pozadavek, Odmitnuto.ErrText), Odmitnuto)
        Dim Cislo = Objednej(Login, Pozadavek, SearchSimilar, SearchRemoveSpace)
        If Cislo < 0 Then Return New wsExchangeOrderRequestResponse3(New OrderRequestResponse3(New List(Of SupplierOrder3), OrderRequestResponse3.OrderRequestResponseStatus._Err, Pozadavek, "Žádná položka není skladem."), New wsResponse(wsReponseStatus.OK, ""))
        Return New wsExchangeOrderRequestResponse3(New OrderRequestResponse3(New List(Of SupplierOrder3) From {New SupplierOrder3(Cislo, "OBJ" & Cislo)}, OrderRequestResponse3.OrderRequestResponseStatus._Created, Pozadavek, ""), New wsResponse(wsReponseStatus.OK, ""))
    End Function

    Public Function InsertOrder(partnerLogin As String, partnerPassword As String, CustomerMessage As String, ItemsToOrder As OrderRequest, SearchSimilar As Boolean, SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse Implements IWeb2WS.InsertOrder
        Return Objednavka(partnerLogin, partnerPassword, ItemsToOrder, SearchSimilar, SearchRemoveSpace)
    End Function

    ''' <summary>An order type the supplier does not list in typy.txt is refused.</summary>
    Public Function InsertOrder2(partnerLogin As String, partnerPassword As String, CustomerMessage As String, OrderType As DruhObjednavky, ItemsToOrder As OrderRequest, SearchSimilar As Boolean, SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse Implements IWeb2WS.InsertOrder2
        If Not Radky("typy.txt").Any(Function(t) t(0).Trim = OrderType.ToString) Then Return New wsExchangeOrderRequestResponse(New OrderRequestResponse(-1, "", OrderRequestResponse.OrderRequestResponseStatus._NotAllowed, ItemsToOrder, "Typ objednávky není podporován."), New wsResponse(wsReponseStatus.ServiceNotSupported, ""))
        Return Objednavka(partnerLogin, partnerPassword, ItemsToOrder, SearchSimilar, SearchRemoveSpace)
    End Function

    Public Function InsertOrder3(partnerLogin As String, partnerPassword As String, CustomerMessage As String, OrderType As DruhObjednavky, ItemsToOrder As OrderRequest, SearchSimilar As Boolean, SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse3 Implements IWeb2WS.InsertOrder3
        Return Objednavka3(partnerLogin, partnerPassword, ItemsToOrder, SearchSimilar, SearchRemoveSpace)
    End Function

    Public Function InsertOrder4(partnerLogin As String, partnerPassword As String, CustomerMessage As String, OrderType As DruhObjednavky, ItemsToOrder As OrderRequest, SearchSimilar As Boolean, SearchRemoveSpace As Boolean, IDTransport As Integer) As wsExchangeOrderRequestResponse3 Implements IWeb2WS.InsertOrder4
        Return Objednavka3(partnerLogin, partnerPassword, ItemsToOrder, SearchSimilar, SearchRemoveSpace)
    End Function

    ''' <summary>Each undelivered order of the customer becomes a delivery note of its taken lines (its ID); another gives -1.</summary>
    Public Function OrdersToDeliveryNotes(PartnerLogin As String, PartnerPassword As String, OrderIDs As List(Of Integer)) As wsExchangeOrdersToDeliveryNotesRequestResponse Implements IWeb2WS.OrdersToDeliveryNotes
        Dim Ucet = Zakaznik(PartnerLogin, PartnerPassword)
        If Ucet Is Nothing Then Return New wsExchangeOrdersToDeliveryNotesRequestResponse(New List(Of Integer), Odmitnuto)
        Dim Vysledek As New List(Of Integer)
        SyncLock Server.Zamek
            For Each ID In OrderIDs
                Dim f = Cesta("objednavky", PartnerLogin, ID & ".xml")
                If Not File.Exists(f) Then
                    Vysledek.Add(-1)
                    Continue For
                End If
                Dim Obj = Nacti(Of OrderRequest)(f)
                Dim Slozka = Cesta("dodaci", PartnerLogin)
                Dim Cislo = DalsiCislo(Slozka)
                Dim DL As New DeliveryNote(Cislo, "DL" & Now.ToString("yyyyMMdd") & "-" & Cislo, -1, "", "", "", "", "", "", "", "", "", "", "", -1, "", "", "", "", "", -1, "", "", "", "", Now, Mena(Ucet), Mena(Ucet), "", 0, 0, -1, "", -1, "", "OBJ" & ID)
                For Each i In Obj.ItemsImported
                    DL.Add(New DeliveryNoteItem(DL.Items.Count + 1, 1, -1, -1, i.SupplierProductCode, i.CustomerProductCode, i.SupplierBrandName, i.SupplierCommitedQty, 0,
                                 i.SupplierCommitedPrice, i.SupplierCommitedPrice, i.SupplierCommitedPrice * i.SupplierCommitedQty, i.SupplierCommitedPrice * i.SupplierCommitedQty, i.SupplierCommitedPrice * i.SupplierCommitedQty,
                                 "ks", i.SupplierProductCode, "", 0, "OBJ" & ID, i.CustomerOrderNum))
                    DL.Value += i.SupplierCommitedPrice * i.SupplierCommitedQty
                Next
                DL.ValueWithVAT = DL.Value
                Uloz(Path.Combine(Slozka, Cislo & ".xml"), DL)
                File.Move(f, Path.ChangeExtension(f, ".dodano"))
                Vysledek.Add(Cislo)
            Next
        End SyncLock
        Return New wsExchangeOrdersToDeliveryNotesRequestResponse(Vysledek, New wsResponse(wsReponseStatus.OK, ""))
    End Function

    Private Shared Function Doklady(Of T)(Druh As String, Login As String) As IEnumerable(Of T)
        Dim Slozka = Cesta(Druh, Login)
        If Not Directory.Exists(Slozka) Then Return Enumerable.Empty(Of T)
        Return Directory.GetFiles(Slozka, "*.xml").OrderBy(Function(f) f).Select(Function(f) Nacti(Of T)(f)).ToList
    End Function

    ''' <summary>The customer's delivery notes made on the days from dateFrom to dateTo.</summary>
    Public Function ExportDeliveryNotes(partnerLogin As String, partnerPassword As String, dateFrom As Date, dateTo As Date) As wsExportDeliveryNotesResponse Implements IWeb2WS.ExportDeliveryNotes
        If Zakaznik(partnerLogin, partnerPassword) Is Nothing Then Return New wsExportDeliveryNotesResponse(New DeliveryNoteList, Odmitnuto)
        Dim l As New DeliveryNoteList
        SyncLock Server.Zamek
            l.AddRange(Doklady(Of DeliveryNote)("dodaci", partnerLogin).Where(Function(d) d.DateCreated.Date >= dateFrom.Date AndAlso d.DateCreated.Date <= dateTo.Date))
        End SyncLock
        Return New wsExportDeliveryNotesResponse(l, New wsResponse(wsReponseStatus.OK, ""))
    End Function

    ''' <summary>The customer's invoices dated on the days from dateFrom to dateTo.</summary>
    Public Function ExportInvoices(partnerLogin As String, partnerPassword As String, dateFrom As Date, dateTo As Date) As wsExportInvoicesResponse Implements IWeb2WS.ExportInvoices
        If Zakaznik(partnerLogin, partnerPassword) Is Nothing Then Return New wsExportInvoicesResponse(New InvoiceList, Odmitnuto)
        Dim l As New InvoiceList
        SyncLock Server.Zamek
            For Each f In Doklady(Of Invoice)("faktury", partnerLogin).Where(Function(d) d.DateCreated.Date >= dateFrom.Date AndAlso d.DateCreated.Date <= dateTo.Date)
                l.Add(f)
            Next
        End SyncLock
        Return New wsExportInvoicesResponse(l, New wsResponse(wsReponseStatus.OK, ""))
    End Function
End Class
