' Loads invoice headers and their line items from the DOKLADY tables into RALMETECInformation
' objects. GetInvoiceList and GetInvoiceByID build the same header query. They differ in
' filtering: a partner with optional date, overdue, locked and zero-value filters, or a single
' document ID. Each header row becomes an Invoice, which is then passed to GetInvoiceDetail to
' fill its Items collection from DOKLADY_Polozky. Every method runs on the shared
' Database.Connection. Each closes its reader and command in a Finally block, and logs any
' exception through ErrorHandler before rethrowing it.
Imports System.Runtime.CompilerServices

Imports nsDatabase = Core.Shared.Database
Imports System.Data.SqlClient
Imports InterfaceDefinition
Imports InterfaceDefinition.RALMETECInformation


''' <summary>
''' Holds only shared functions and no state, so callers use it without creating an instance.
''' </summary>
Public Class Invoices
    ''' <summary>
    ''' Returns the invoices of partner IDPartner, each with its items already loaded, newest
    ''' InvoiceID first. When IDProvozovna differs from IDPartner, only invoices whose recipient is
    ''' IDProvozovna are kept. OverdueOnly replaces the date window with an unpaid-and-due test.
    ''' LockedOnly keeps only printed or e-mailed documents. ignorujNulove drops invoices whose
    ''' total with VAT is zero. An empty list is returned when nothing matches.
    ''' </summary>
    Public Shared Function GetInvoiceList(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal DateFrom As DateTime, ByVal DateTo As DateTime, ByVal ignorujNulove As Boolean, ByVal OverdueOnly As Boolean, ByVal LockedOnly As Boolean) As InterfaceDefinition.RALMETECInformation.InvoiceList
        Dim MyCmd As SqlCommand = Nothing
        Dim myDR As SqlDataReader = Nothing

        Dim oQuery As String
        Dim oInvoice As RALMETECInformation.Invoice
        Dim oInvoices As New RALMETECInformation.InvoiceList

        Try


            ' The distributor columns all come from the single-row SIDLO join, so every invoice
            ' row carries the same distributor name, address and registration numbers. They become
            ' empty strings when that table has no row.
            oQuery = "select DOKLADY.ID as InvoiceID" _
                   & " , DOKLADY.ID_DruhDokladu as DocTypeID " _
                   & ", ISNULL(Cislo_Dokladu,'') as Number" _
                   & ", ISNULL(SIDLO.ADR_Nazev ,'') as DistributorName" _
                   & ", ISNULL(SIDLO.ADR_Ulice ,'') as DistributorAddress1" _
                   & ", ISNULL(SIDLO.ADR_Mesto , '') as DistributorAddress2" _
                   & ", ISNULL( SIDLO.ADR_PSC , '') as DistributorAddress3" _
                   & ", ISNULL( SIDLO.ADR_Stat , '') as DistributorAddress4" _
                   & ", ISNULL(SIDLO.ICO,'') as DistributorRegNo1" _
                   & ", ISNULL(SIDLO.DIC ,'') as DistributorVATNo" _
                   & ", ISNULL(SIDLO.ICDPH ,'') as DistributorRegNo2"

            ' The customer block mixes two sources: registration and VAT numbers come from the
            ' joined contact, while name and address come from the copy stored on the document
            ' itself. Missing contact or recipient IDs are returned as -1 rather than NULL, so the
            ' later CInt conversions do not fail.
            oQuery = oQuery _
                   & ", ISNULL(DOKLADY.DOD_Banka_Nazev ,'') as DistributorBankName " _
                   & ", ISNULL(DOKLADY.DOD_Banka_Ucet ,'') as DistributorBankAccount" _
                   & ",  ISNULL(SYSTEM_Kontakty.ICO ,'') as CustomerRegNo1 " _
                   & ", ISNULL(SYSTEM_Kontakty.DIC_2 ,'') as CustomerRegNo2" _
                   & ", ISNULL(SYSTEM_Kontakty.DIC ,'') as CustomerVATNo" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_Nazev ,'') as CustomerName" _
                   & ", ISNULL(DOKLADY.ID_Kontakt ,-1) as CustomerID_Internal" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_Ulice,'') as CustomerAddress1" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_Mesto,'') " _
                   & " as CustomerAddress2" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_PSC,'') " _
                   & " as CustomerAddress3" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_Stat,'') as CustomerAddress4" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_Nazev ,'') as DeliveryName" _
                   & ", ISNULL(DOKLADY.ID_Prijemce ,-1) as DeliveryID_Internal" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_Ulice,'') as DeliveryAddress1" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_Mesto,'') " _
                   & " as DeliveryAddress2" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_PSC,'') " _
                   & " as DeliveryAddress3" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_Stat,'') as DeliveryAddress4" _
                   & ", DOKLADY.Datum as DateCreated, DOKLADY.Datum_Splatnost as DatePayment "

            ' Closed is 1 when the unpaid remainder is under 0.009 in either direction. For
            ' example, a total of 1000.00 with 999.995 paid leaves 0.005, which counts as closed,
            ' while 0.50 left open does not. The overdue filter further down uses a separate
            ' threshold of 1, so a remainder of 0.50 past its due date is neither closed nor
            ' overdue.
            oQuery = oQuery _
                   & ", DOKLADY.Datum_ZdanPlneni as DateUZP " _
                   & ", Mena1.Val_2 as CurrencyDefault " _
                   & ", Mena2.val_2 as CurrencyOfPayment" _
                   & ", ISNULL(DOKLADY_CIS_Druhy.Nazev,'') as  InvoiceType" _
                   & ", ISNULL(DOKLADY.ID_FormaUhrady, 2) as PaymentTypeID" _
                   & ", ISNULL(DOKLADY_CIS_FormyUhrady.FormaUhrady,'') as PaymentType" _
                   & ", ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType" _
                   & ", ISNULL(DOKLADY.Castka_Zaklad_Cizi, 0) as Value " _
                   & ",  ISNULL(DOKLADY.Castka_Cizi, 0) as ValueWithVAT " _
                   & ", ISNULL(std_Uhrady.Castka_Cizi, 0) as ValueWithVAT_Payed" _
                   & ", ISNULL(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi, 0) AS ValueWithVAT_ToPay" _
                   & ", ISNULL(DOKLADY.VariabilniSymbol ,'') as VariabilniSymbol " _
                   & ", ISNULL(DOKLADY.KonstantniSymbol  ,'') as KonstantniSymbol  " _
                   & ", CASE WHEN  ABS(ISNULL(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0)) < 0.009 THEN 1 ELSE 0 END" _
                   & " as  Closed" _
                   & ", ISNULL(DOKLADY.ID_Sklad,-1) as IDSklad" _
                   & ",  ISNULL(DOKLADY.ID_Stredisko,-1) as IDStredisko" _
                   & ",  ISNULL(SKLADY.Name,'') as NazevSklad" _
                   & ", ISNULL(STREDISKA.Nazev,'') as NazevStredisko" _
                   & " FROM DOKLADY" _
                   & " LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY.ID_Kontakt " _
                   & " LEFT JOIN (SELECT * FROM a_Ciselnik WHERE CiselnikID=19) Mena1 ON Mena1.ID = DOKLADY.ID_Mena " _
                   & " LEFT JOIN (SELECT * FROM a_Ciselnik WHERE CiselnikID=19) Mena2 " _
                   & " ON Mena2.ID = DOKLADY.ID_Mena_Cizi" _
                   & " LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu " _
                   & " LEFT JOIN DOKLADY_CIS_FormyUhrady ON DOKLADY_CIS_FormyUhrady.ID = DOKLADY.ID_FormaUhrady" _
                   & " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY.ID_Doprava" _
                   & " LEFT JOIN doklady_CustomInfo ON doklady_CustomInfo.ID_doklad = DOKLADY.ID" _
                   & " LEFT JOIN std_Uhrady ON std_Uhrady.ID_Doklad = DOKLADY.ID" _
                   & " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1" _
                   & " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY.ID_Sklad" _
                   & " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY.ID_Stredisko" _
                    & " WHERE DOKLADY.ID_TypDokladu = 2" _
                    & " AND DOKLADY.ID_Kontakt=" & IDPartner _
                    & " AND isnull(DOKLADY.Je_Storno,0)=0 " _
                    & IIf(LockedOnly, "AND ((printed = 1 OR printedonfiskal = 1) or isnull(doklady_CustomInfo.sentbyemail, 0) = 1)", "") _
                    & IIf(IDPartner <> IDProvozovna, " AND DOKLADY.ID_Prijemce=" & IDProvozovna & IIf(OverdueOnly, " AND ABS(ISNULL(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi, 0)) >= 1 AND DOKLADY.Datum_Splatnost <= GETDATE()", ""), IIf(OverdueOnly, " AND ABS(ISNULL(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi, 0)) >= 1 AND DOKLADY.Datum_Splatnost <= GETDATE()", ""))

            ' Wrapping the query as derived table DTBLDATUM lets the later filters refer to the
            ' aliases DateCreated and ValueWithVAT. With OverdueOnly the date window is skipped
            ' entirely, so overdue invoices of any age are returned.
            If OverdueOnly Then
                ' WHERE 1=1 gives the optional ignorujNulove condition below a WHERE clause to
                ' append its leading "and" to.
                oQuery = "SELECT * from (" & oQuery & ") DTBLDATUM WHERE 1=1 "
            Else
                ' Both bounds are formatted by nsDatabase.cSQLDat, with True for the lower bound
                ' and False for the upper, and the comparison is inclusive at both ends.
                oQuery = "SELECT * from (" & oQuery & ") DTBLDATUM " _
                         & " WHERE DateCreated>=" & nsDatabase.cSQLDat(DateFrom, True) _
                         & " AND DateCreated<=" & nsDatabase.cSQLDat(DateTo, False) & " "
            End If

            ' The zero filter tests the total with VAT, not the remaining amount, so fully paid
            ' non-zero invoices are still returned.
            If ignorujNulove Then
                oQuery = oQuery & " and ValueWithVAT <> 0 "
            End If

            ' A final wrapper adds the ordering, giving descending InvoiceID so the highest ID
            ' comes first in the returned list.
            Dim oResultQuery As String = "SELECT * FROM (" & oQuery & ") Result ORDER BY InvoiceID Desc "
            MyCmd = New SqlCommand(oResultQuery, Database.Connection)
            myDR = MyCmd.ExecuteReader()
            ' When no row matches, the loop is skipped and the empty InvoiceList is returned.
            If myDR.HasRows Then
                While (myDR.Read)

                    ' Columns are read by alias in the order the Invoice constructor expects. Text
                    ' columns arrive already defaulted to empty strings by ISNULL. DateUZP may be
                    ' NULL, and is then replaced by Date.MinValue. Money columns are turned into
                    ' text and passed through nsDatabase.cSysnum. The 0 or 1 Closed column is read
                    ' with Val and turned into a Boolean.
                    oInvoice = New RALMETECInformation.Invoice(CLng(myDR("InvoiceID")) _
                    , CInt(myDR("DocTypeID")) _
                     , CStr(myDR("Number")) _
                     , CStr(myDR("DistributorName")) _
                     , CStr(myDR("DistributorAddress1")) _
                     , CStr(myDR("DistributorAddress2")) _
                     , CStr(myDR("DistributorAddress3")) _
                     , CStr(myDR("DistributorAddress4")) _
                     , CStr(myDR("DistributorRegNo1")) _
                     , CStr(myDR("DistributorRegNo2")) _
                     , CStr(myDR("DistributorVATNo")) _
                     , CStr(myDR("DistributorBankName")) _
                     , CStr(myDR("DistributorBankAccount")) _
                     , CStr(myDR("CustomerRegNo1")) _
                     , CStr(myDR("CustomerRegNo2")) _
                     , CStr(myDR("CustomerVATNo")) _
                     , CStr(myDR("CustomerName")) _
                     , CInt(myDR("CustomerID_Internal")) _
                     , CStr(myDR("CustomerAddress1")) _
                     , CStr(myDR("CustomerAddress2")) _
                     , CStr(myDR("CustomerAddress3")) _
                     , CStr(myDR("CustomerAddress4")) _
                     , CStr(myDR("DeliveryName")) _
                     , CInt(myDR("DeliveryID_Internal")) _
                     , CStr(myDR("DeliveryAddress1")) _
                     , CStr(myDR("DeliveryAddress2")) _
                     , CStr(myDR("DeliveryAddress3")) _
                     , CStr(myDR("DeliveryAddress4")) _
                     , CDate(myDR("DateCreated")) _
                     , CDate(myDR("DatePayment")) _
                     , CDate(IIf(IsDBNull(myDR("DateUZP")), Date.MinValue, myDR("DateUZP"))) _
                     , CStr(myDR("CurrencyDefault")) _
                     , CStr(myDR("CurrencyOfPayment")) _
                     , CStr(myDR("InvoiceType")) _
                     , CInt(myDR("PaymentTypeID")) _
                     , CStr(myDR("PaymentType")) _
                     , CStr(myDR("TransportType")) _
                     , nsDatabase.cSysnum(CStr(myDR("Value"))) _
                     , nsDatabase.cSysnum(CStr(myDR("ValueWithVAT"))) _
                     , nsDatabase.cSysnum(CStr(myDR("ValueWithVAT_Payed"))) _
                     , nsDatabase.cSysnum(CStr(myDR("ValueWithVAT_ToPay"))) _
                     , "" _
                     , CBool(IIf(Val(myDR("Closed") & "") = 1, True, False)) _
                     , "" _
                     , CStr(myDR("VariabilniSymbol")) _
                     , CStr(myDR("KonstantniSymbol")) _
                     , CInt(myDR("IDSklad")) _
                     , CStr(myDR("NazevSklad")) _
                     , CInt(myDR("IDStredisko")) _
                     , CStr(myDR("NazevStredisko")) _
                     , "")

                    ' Each header triggers one further items query through GetInvoiceDetail before
                    ' it is added, so a list of N invoices costs N+1 queries.
                    oInvoice = GetInvoiceDetail(oInvoice)
                    oInvoices.Add(oInvoice)
                End While
            End If

        Catch ex As Exception
            ' The error is recorded with the current method's identity and then rethrown, so
            ' callers still see the failure rather than a partial list.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Throw ex
        Finally
            ' Runs on success and on error alike, so the reader and command are released even when
            ' mapping a row throws.
            nsDatabase.Close(myDR, MyCmd)
        End Try

        Return oInvoices

    End Function

    'naplní detail faktury
    Public Shared Function GetInvoiceDetail(ByVal Invoice As RALMETECInformation.Invoice) As RALMETECInformation.Invoice

        ' Fills the Items collection of the Invoice passed in and returns that same object, not a
        ' copy. Invoice.InvoiceID must already be set, because it is the only filter on
        ' DOKLADY_Polozky. An invoice with no items comes back unchanged.
        Dim MyCmd As SqlCommand = Nothing
        Dim myDR As SqlDataReader = Nothing

        Dim oQuery As String
        Dim oInvoiceItem As RALMETECInformation.InvoiceItem

        Try

            ' SKLAD_Produkty is joined twice: Produkty is the item's product and Skupiny is that
            ' product's parent row. GroupKey, Mark and part of the text therefore come from the
            ' parent. Missing IDs become -1 and missing texts become empty strings.
            oQuery = "select DOKLADY_Polozky.ID as ItemID, DOKLADY_Polozky.ID_Typ as ItemTypeID," _
                & " ISNULL(Skupiny.ID,-1) as GroupID, ISNULL(Skupiny.Kod_Zbozi,'') as GroupKey," _
                & " ISNULL(Produkty.ID,-1)  as ProductID, ISNULL(Produkty.Kod_Zbozi,'') as ProductKey," _
                & " ISNULL(Skupiny.TecDoc_BrandName,'') as Mark, ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej, 0) as Quantity," _
                & " ISNULL(DOKLADY_Polozky.Sleva_Procenta, 0) as DiscountPercent, ISNULL(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi, 0) as UnitPriceAfterDiscount," _
                & " ISNULL(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi, 0) * ( 1 + (ISNULL(DOKLADY_Polozky.DPHSazba,0)/100 )) as UnitPriceAfterDiscountWithVAT," _
                & " ISNULL(DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi, 0) as TotalPriceAfterDiscount," _
                & " ISNULL(DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi, 0) + ISNULL(DOKLADY_Polozky.Cena_Celkem_DPH_Cizi,0) as TotalPriceAfterDiscountWithVAT," _
                & " ISNULL(DOKLADY_Polozky.Cena_Celkem_Cizi, 0)  as TotalPriceMC, ISNULL(MJednotka.Val_3,'') as Unit," _
                & " LTRIM(ISNULL(SKLAD_CIS_Nazvy.Nazev, '') + ' ' + isnull(Skupiny.Nazev_2, '') + ' ' + ISNULL(DOKLADY_Polozky.Nazev_2, '')) AS [Text]," _
                & " ISNULL(TypPolozky.Nazev, '') as ItemType," _
                & " ISNULL(Vydejky.Cislo, '') as StockDocumentNumber ," _
                & " ISNULL(Vydejky.ID,-1) as StockDocumentID ," _
                & " ISNULL(DOKLADY_Polozky.DPHSazba,0) as VAT, ISNULL(OBJEDNAVKY.Cislo_Objednavky,'') as OrderNumber_Internal ," _
                & " ISNULL(OBJEDNAVKY.Cislo_Objednavky_Odberatele,'') as OrderNumber_Customer" _
                & " FROM DOKLADY_Polozky with (nolock) " _
                & " LEFT JOIN SKLAD_Produkty Produkty with (nolock) ON Produkty.ID = DOKLADY_Polozky .ID_Produkt " _
                & " LEFT JOIN SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID = Produkty.id_Parent" _
                & " LEFT JOIN a_Ciselnik MJednotka  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = MJednotka.ID " _
                & " LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID" _
                & " LEFT JOIN DOKLADY_Polozky_Typy TypPolozky with (nolock) ON DOKLADY_Polozky.ID_Typ = TypPolozky.ID" _
                & " LEFT JOIN DOKLADY_Prijemky Vydejky with (nolock)ON Vydejky.ID  = DOKLADY_Polozky.ID_Prijemka " _
                & " LEFT JOIN OBJEDNAVKY with (nolock) ON OBJEDNAVKY.ID = DOKLADY_Polozky.ID_Objednavka" _
                & " WHERE DOKLADY_Polozky.ID_Doklad=" & Invoice.InvoiceID

            ' The ORDER BY sits inside an SQL comment, so rows arrive in whatever order the server
            ' returns them.
            oQuery = "SELECT * FROM (" & oQuery & ") DTBLORDER /*ORDER BY isnull(ItemTypeID,999) Asc, StockDocumentNumber, GroupKey*/ "
            MyCmd = New SqlCommand(oQuery, Database.Connection)
            myDR = MyCmd.ExecuteReader()

            While (myDR.Read)

                ' The InvoiceItem constructor takes its values positionally, in this order. Money
                ' values go through nsDatabase.cSysnum like the header amounts, while Quantity and
                ' VAT are converted directly with CDbl.
                oInvoiceItem = New RALMETECInformation.InvoiceItem(CInt(myDR("ItemID")) _
                   , CInt(myDR("ItemTypeID")) _
                   , CInt(myDR("GroupID")) _
                   , CInt(myDR("ProductID")) _
                   , CStr(myDR("GroupKey")) _
                   , CStr(myDR("ProductKey")) _
                   , CStr(myDR("Mark")) _
                   , CDbl(myDR("Quantity")) _
                   , nsDatabase.cSysnum(CStr(myDR("DiscountPercent"))) _
                   , nsDatabase.cSysnum(CStr(myDR("UnitPriceAfterDiscount"))) _
                   , nsDatabase.cSysnum(CStr(myDR("UnitPriceAfterDiscountWithVAT"))) _
                   , nsDatabase.cSysnum(CStr(myDR("TotalPriceAfterDiscount"))) _
                   , nsDatabase.cSysnum(CStr(myDR("TotalPriceAfterDiscountWithVAT"))) _
                   , nsDatabase.cSysnum(CStr(myDR("TotalPriceMC"))) _
                   , CStr(myDR("Unit")) _
                   , CStr(myDR("Text")) _
                   , CStr(myDR("ItemType")) _
                   , CStr(myDR("StockDocumentNumber")) _
                   , CInt(myDR("StockDocumentID")) _
                   , CDbl(myDR("VAT")) _
                   , CStr(myDR("OrderNumber_Internal")) _
                   , CStr(myDR("OrderNumber_Customer")) _
                   , "")

                ' Each item is stored under a key built from item type, stock document number,
                ' group key and item ID. For example, type 1, document "V01", group "ABC" and item
                ' 55 give "KEY_1_V01_ABC_55". Ending with ItemID keeps keys distinct for items
                ' that share the first three parts.
                Invoice.Items.Add("KEY_" & oInvoiceItem.ItemTypeID & "_" & oInvoiceItem.StockDocumentNumber & "_" & oInvoiceItem.GroupKey & "_" & oInvoiceItem.ItemID, oInvoiceItem)
            End While

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Throw ex
        Finally
            ' Closes this method's own reader and command. The caller's reader, if any, stays open
            ' and is closed by the caller.
            nsDatabase.Close(myDR, MyCmd)
        End Try

        ' Returns the same Invoice reference that was passed in, now holding its items.
        Return Invoice

    End Function

    ''' <summary>
    ''' Fetches one invoice by its document ID, with items, using the same header columns as
    ''' GetInvoiceList. Returns Nothing when the ID does not exist, belongs to another document
    ''' type, or is cancelled. This query omits the doklady_CustomInfo join, since no locked-state
    ''' filter applies here.
    ''' </summary>
    Public Shared Function GetInvoiceByID(ByVal InvoiceID As String) As RALMETECInformation.Invoice

        Dim MyCmd As SqlCommand = Nothing
        Dim myDR As SqlDataReader = Nothing

        Dim oQuery As String
        Dim oInvoice As RALMETECInformation.Invoice
        Dim ReturnInvoice As RALMETECInformation.Invoice = Nothing

        Try

            ' The column list and aliases match GetInvoiceList, so the constructor call below can
            ' map rows the same way in both methods.
            oQuery = "select DOKLADY.ID as InvoiceID" _
                   & " , DOKLADY.ID_DruhDokladu as DocTypeID " _
                   & ", ISNULL(Cislo_Dokladu,'') as Number" _
                   & ", ISNULL(SIDLO.ADR_Nazev ,'') as DistributorName" _
                   & ", ISNULL(SIDLO.ADR_Ulice ,'') as DistributorAddress1" _
                   & ", ISNULL(SIDLO.ADR_Mesto , '') as DistributorAddress2" _
                   & ", ISNULL( SIDLO.ADR_PSC , '') as DistributorAddress3" _
                   & ", ISNULL( SIDLO.ADR_Stat , '') as DistributorAddress4" _
                   & ", ISNULL(SIDLO.ICO,'') as DistributorRegNo1" _
                   & ", ISNULL(SIDLO.DIC ,'') as DistributorVATNo" _
                   & ", ISNULL(SIDLO.ICDPH ,'') as DistributorRegNo2"

            oQuery = oQuery _
                   & ", ISNULL(DOKLADY.DOD_Banka_Nazev ,'') as DistributorBankName " _
                   & ", ISNULL(DOKLADY.DOD_Banka_Ucet ,'') as DistributorBankAccount" _
                   & ",  ISNULL(SYSTEM_Kontakty.ICO ,'') as CustomerRegNo1 " _
                   & ", ISNULL(SYSTEM_Kontakty.DIC_2 ,'') as CustomerRegNo2" _
                   & ", ISNULL(SYSTEM_Kontakty.DIC ,'') as CustomerVATNo" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_Nazev ,'') as CustomerName" _
                   & ", ISNULL(DOKLADY.ID_Kontakt ,-1) as CustomerID_Internal" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_Ulice,'') as CustomerAddress1" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_Mesto,'') " _
                   & " as CustomerAddress2" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_PSC,'') " _
                   & " as CustomerAddress3" _
                   & ", ISNULL(DOKLADY.Adresa_ODB_Stat,'') as CustomerAddress4" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_Nazev ,'') as DeliveryName" _
                   & ", ISNULL(DOKLADY.ID_Prijemce ,-1) as DeliveryID_Internal" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_Ulice,'') as DeliveryAddress1" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_Mesto,'') " _
                   & " as DeliveryAddress2" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_PSC,'') " _
                   & " as DeliveryAddress3" _
                   & ", ISNULL(DOKLADY.Adresa_PRJ_Stat,'') as DeliveryAddress4" _
                   & ", DOKLADY.Datum as DateCreated, DOKLADY.Datum_Splatnost as DatePayment "

            'typ + formaup
            oQuery = oQuery _
                   & ", DOKLADY.Datum_ZdanPlneni as DateUZP " _
                   & ", Mena1.Val_2 as  CurrencyDefault " _
                   & ", Mena2.val_2 as CurrencyOfPayment" _
                   & ", ISNULL(DOKLADY_CIS_Druhy.Nazev,'') as  InvoiceType" _
                   & ", ISNULL(DOKLADY.ID_FormaUhrady, 2) as PaymentTypeID" _
                   & ", ISNULL(DOKLADY_CIS_FormyUhrady.FormaUhrady,'') as PaymentType" _
                   & ", ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType" _
                   & ", ISNULL(DOKLADY.Castka_Zaklad_Cizi ,0) as Value " _
                   & ",  ISNULL(DOKLADY.Castka_Cizi ,0) as ValueWithVAT " _
                   & ", ISNULL(std_Uhrady.Castka_Cizi ,0) as ValueWithVAT_Payed" _
                   & ", ISNULL(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) AS ValueWithVAT_ToPay" _
                   & ", ISNULL(DOKLADY.VariabilniSymbol ,'') as VariabilniSymbol " _
                   & ", ISNULL(DOKLADY.KonstantniSymbol  ,'') as KonstantniSymbol  " _
                   & ", CASE WHEN  ABS(ISNULL(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0)) < 0.009 THEN 1 ELSE 0 END" _
                   & " as  Closed" _
                   & ", ISNULL(DOKLADY.ID_Sklad,-1) as IDSklad" _
                   & ",  ISNULL(DOKLADY.ID_Stredisko,-1) as IDStredisko" _
                   & ",  ISNULL(SKLADY.Name,'') as NazevSklad" _
                   & ", ISNULL(STREDISKA.Nazev,'') as NazevStredisko" _
                   & " FROM DOKLADY" _
                   & " LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY.ID_Kontakt " _
                   & " LEFT JOIN (SELECT * FROM a_Ciselnik WHERE CiselnikID=19) Mena1 ON Mena1.ID = DOKLADY.ID_Mena " _
                   & " LEFT JOIN (SELECT * FROM a_Ciselnik WHERE CiselnikID=19)Mena2 " _
                   & " ON Mena2.ID = DOKLADY.ID_Mena_Cizi" _
                   & " LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu " _
                   & " LEFT JOIN DOKLADY_CIS_FormyUhrady ON DOKLADY_CIS_FormyUhrady.ID = DOKLADY.ID_FormaUhrady" _
                   & " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY.ID_Doprava" _
                   & " LEFT JOIN std_Uhrady ON std_Uhrady.ID_Doklad = DOKLADY.ID" _
                   & " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1" _
                   & " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY.ID_Sklad" _
                   & " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY.ID_Stredisko" _
                    & " WHERE DOKLADY.ID=@InvoiceID" _
                    & " AND DOKLADY.ID_TypDokladu = 2" _
                    & " AND isnull(DOKLADY.Je_Storno,0)=0 "

            ' The ID is sent as the @InvoiceID parameter, so the string supplied by the caller is
            ' converted by SQL Server when compared with DOKLADY.ID.
            MyCmd = New SqlCommand(oQuery, Database.Connection)
            MyCmd.Parameters.AddWithValue("@InvoiceID", InvoiceID)
            myDR = MyCmd.ExecuteReader()
            ' Only the first row is read. Any extra rows produced by the joins for the same ID are
            ' ignored.
            If (myDR.Read) Then

                ' This mapping mirrors the one in GetInvoiceList. If a column is added to either
                ' header query, both constructor calls need the matching argument.
                oInvoice = New RALMETECInformation.Invoice(CLng(myDR("InvoiceID")) _
                       , CInt(myDR("DocTypeID")) _
                        , CStr(myDR("Number")) _
                        , CStr(myDR("DistributorName")) _
                        , CStr(myDR("DistributorAddress1")) _
                        , CStr(myDR("DistributorAddress2")) _
                        , CStr(myDR("DistributorAddress3")) _
                        , CStr(myDR("DistributorAddress4")) _
                        , CStr(myDR("DistributorRegNo1")) _
                        , CStr(myDR("DistributorRegNo2")) _
                        , CStr(myDR("DistributorVATNo")) _
                        , CStr(myDR("DistributorBankName")) _
                        , CStr(myDR("DistributorBankAccount")) _
                        , CStr(myDR("CustomerRegNo1")) _
                        , CStr(myDR("CustomerRegNo2")) _
                        , CStr(myDR("CustomerVATNo")) _
                        , CStr(myDR("CustomerName")) _
                        , CInt(myDR("CustomerID_Internal")) _
                        , CStr(myDR("CustomerAddress1")) _
                        , CStr(myDR("CustomerAddress2")) _
                        , CStr(myDR("CustomerAddress3")) _
                        , CStr(myDR("CustomerAddress4")) _
                        , CStr(myDR("DeliveryName")) _
                        , CInt(myDR("DeliveryID_Internal")) _
                        , CStr(myDR("DeliveryAddress1")) _
                        , CStr(myDR("DeliveryAddress2")) _
                        , CStr(myDR("DeliveryAddress3")) _
                        , CStr(myDR("DeliveryAddress4")) _
                        , CDate(myDR("DateCreated")) _
                        , CDate(myDR("DatePayment")) _
                        , CDate(IIf(IsDBNull(myDR("DateUZP")), Date.MinValue, myDR("DateUZP"))) _
                        , CStr(myDR("CurrencyDefault")) _
                        , CStr(myDR("CurrencyOfPayment")) _
                        , CStr(myDR("InvoiceType")) _
                        , CInt(myDR("PaymentTypeID")) _
                        , CStr(myDR("PaymentType")) _
                        , CStr(myDR("TransportType")) _
                        , nsDatabase.cSysnum(CStr(myDR("Value"))) _
                       , nsDatabase.cSysnum(CStr(myDR("ValueWithVAT"))) _
                       , nsDatabase.cSysnum(CStr(myDR("ValueWithVAT_Payed"))) _
                       , nsDatabase.cSysnum(CStr(myDR("ValueWithVAT_ToPay"))) _
                       , "" _
                       , CBool(IIf(Val(myDR("Closed") & "") = 1, True, False)) _
                       , "" _
                       , CStr(myDR("VariabilniSymbol")) _
                       , CStr(myDR("KonstantniSymbol")) _
                       , CInt(myDR("IDSklad")) _
                       , CStr(myDR("NazevSklad")) _
                       , CInt(myDR("IDStredisko")) _
                       , CStr(myDR("NazevStredisko")) _
                       , "")

                ' ReturnInvoice stays Nothing unless a row was read and its items were loaded.
                ReturnInvoice = GetInvoiceDetail(oInvoice)
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Throw ex
        Finally
            ' Releases the reader and command on both the success and the error path, before the
            ' result is returned or the exception propagates.
            nsDatabase.Close(myDR, MyCmd)
        End Try

        ' Callers must check for Nothing, which signals a missing, cancelled or differently typed
        ' document.
        Return ReturnInvoice

    End Function

End Class
