' Loads issued invoices and delivery notes from SQL Server tables into the RALMETECInformation
' export objects, together with their item lines. Each list function builds a header query. The
' query filters either by partner and creation-date range or by an explicit ID list, runs on the
' shared Core.NETCore.Database.Connection, and turns every row into an Invoice or DeliveryNote.
' For each header, the matching Detail function then runs a second query on the same connection
' and attaches the item lines before the header joins the result list. The header reader is still
' open when that item query executes, so the shared connection must allow multiple active result
' sets.
Namespace Export.Shared
''' <summary>
''' Holds only Shared functions and no fields. Every call reads through the connection supplied by
''' Core.NETCore.Database and releases its own reader and command through Database.Close.
''' </summary>
Public Class Functions


    ''' <summary>
    ''' Returns the invoices of one partner whose DateCreated lies between DateFrom and DateTo, both
    ''' bounds inclusive, with the newest InvoiceID first and each invoice already carrying its item
    ''' lines. A partner with no matching invoices gives an empty list, not Nothing.
    ''' </summary>
    Public Shared Function GetInvoiceList(ByVal IDPartner As Integer, ByVal DateFrom As Date, ByVal DateTo As Date) As InterfaceDefinition.RALMETECInformation.InvoiceList
        ' Assigning to the function name makes this list the return value, so everything added in
        ' the read loop below is what the caller receives.
        GetInvoiceList = New InterfaceDefinition.RALMETECInformation.InvoiceList

        ' Keeps only documents with ID_TypDokladu = 2 that belong to the partner's contact and
        ' whose Je_Storno is 0 or null. Distributor columns come from the first GLOBAL_SidloFirmy
        ' row, joined to every invoice with ON 1=1. Both currencies are Val_2 from code list 19 of
        ' a_Ciselnik, matched on ID_Mena and ID_Mena_Cizi. ValueWithVAT_ToPay subtracts the joined
        ' payment from the total: 1210 with 500 paid gives 710. Closed is 1 when the foreign total
        ' and the paid foreign amount differ by under 0.009: 100.00 against 99.995 is closed,
        ' against 99.99 it is not. ISNULL gives '' for text, -1 for IDs and 0 for amounts.
        Dim strSQL As String = "select DOKLADY.ID as InvoiceID , DOKLADY.ID_DruhDokladu as DocTypeID , ISNULL(DOKLADY.ID_FormaUhrady,-1) as ID_FormaUhrady ," & _
                                "    ISNULL(Cislo_Dokladu,'') as Number, ISNULL(SIDLO.ADR_Nazev ,'') as DistributorName, " & _
                                "    ISNULL(SIDLO.ADR_Ulice ,'') as DistributorAddress1, ISNULL(SIDLO.ADR_Mesto , '') as DistributorAddress2," & _
                                "    ISNULL( SIDLO.ADR_PSC , '') as DistributorAddress3, ISNULL( SIDLO.ADR_Stat , '') as DistributorAddress4, " & _
                                "    ISNULL(SIDLO.ICO,'') as DistributorRegNo1, ISNULL(SIDLO.DIC ,'') as DistributorVATNo, ISNULL(SIDLO.ICDPH ,'') as DistributorRegNo2, " & _
                                "    ISNULL(DOKLADY.DOD_Banka_Nazev ,'') as DistributorBankName , ISNULL(DOKLADY.DOD_Banka_Ucet ,'') as DistributorBankAccount, " & _
                                "     ISNULL(SYSTEM_Kontakty.ICO ,'') as CustomerRegNo1 , ISNULL(SYSTEM_Kontakty.DIC_2 ,'') as CustomerRegNo2," & _
                                "    ISNULL(SYSTEM_Kontakty.DIC ,'') as CustomerVATNo, ISNULL(DOKLADY.Adresa_ODB_Nazev ,'') as CustomerName," & _
                                "     ISNULL(DOKLADY.ID_Kontakt,-1) as CustomerID_Internal," & _
                                "    ISNULL(DOKLADY.Adresa_ODB_Ulice,'') as CustomerAddress1, ISNULL(DOKLADY.Adresa_ODB_Mesto,'')  as CustomerAddress2, " & _
                                "    ISNULL(DOKLADY.Adresa_ODB_PSC,'')  as CustomerAddress3, ISNULL(DOKLADY.Adresa_ODB_Stat,'') as CustomerAddress4, " & _
                                "    " & _
                                "    ISNULL(DOKLADY.Adresa_PRJ_Nazev ,'') as DeliveryName, " & _
                                "    ISNULL(DOKLADY.ID_Prijemce, -1) as DeliveryID_Internal, " & _
                                "    ISNULL(DOKLADY.Adresa_PRJ_Ulice,'') as DeliveryAddress1, ISNULL(DOKLADY.Adresa_PRJ_Mesto,'')  as DeliveryAddress2, " & _
                                "     ISNULL(DOKLADY.Adresa_PRJ_PSC,'')  as DeliveryAddress3, ISNULL(DOKLADY.Adresa_PRJ_Stat,'') as DeliveryAddress4, " & _
                                "    DOKLADY.Datum as DateCreated, DOKLADY.Datum_Splatnost as DatePayment , DOKLADY.Datum_ZdanPlneni as DateUZP ," & _
                                "     Mena1.Val_2 as  CurrencyDefault , Mena2.val_2 as CurrencyOfPayment, ISNULL(DOKLADY_CIS_Druhy.Nazev,'') as  InvoiceType, " & _
                                "     ISNULL(DOKLADY_CIS_FormyUhrady.FormaUhrady,'') as PaymentType, ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType, " & _
                                "     ISNULL(DOKLADY.Castka_Zaklad ,0) as Value , " & _
                                "     ISNULL(DOKLADY.Castka ,0) as ValueWithVAT , ISNULL(std_Uhrady.Castka ,0) as ValueWithVAT_Payed, " & _
                                "    ISNULL(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS ValueWithVAT_ToPay, " & _
                                "    ISNULL(DOKLADY.VariabilniSymbol ,'') as VariabilniSymbol , ISNULL(DOKLADY.KonstantniSymbol  ,'') as KonstantniSymbol  ," & _
                                " " & _
                                "    CASE WHEN  ABS(ISNULL(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0)) < 0.009 THEN 1 ELSE 0 END" & _
                                "     as  Closed, " & _
                                "      ISNULL(DOKLADY.ID_Sklad,-1) as IDSklad, " & _
                                "     ISNULL(DOKLADY.ID_Stredisko,-1) as IDStredisko, " & _
                                "     ISNULL(SKLADY.Name,'') as NazevSklad, ISNULL(STREDISKA.Nazev,'') as NazevStredisko   " & _
                                "FROM DOKLADY" & _
                                "    LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY.ID_Kontakt " & _
                                " LEFT JOIN (SELECT * FROM a_Ciselnik WHERE CiselnikID=19) Mena1 ON Mena1.ID = DOKLADY.ID_Mena " & _
                                " LEFT JOIN (SELECT * FROM a_Ciselnik WHERE CiselnikID=19)Mena2  ON Mena2.ID = DOKLADY.ID_Mena_Cizi" & _
                                " LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu " & _
                                " LEFT JOIN DOKLADY_CIS_FormyUhrady ON DOKLADY_CIS_FormyUhrady.ID = DOKLADY.ID_FormaUhrady" & _
                                " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY.ID_Doprava" & _
                                " LEFT JOIN std_Uhrady ON std_Uhrady.ID_Doklad = DOKLADY.ID" & _
                                " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1" & _
                                " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY.ID_Sklad" & _
                                " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY.ID_Stredisko" & _
                                " WHERE      DOKLADY.ID_TypDokladu = 2 AND DOKLADY.ID_Kontakt=" & IDPartner & " AND isnull(DOKLADY.Je_Storno,0)=0 "


        ' Wrapping the query in the derived table DTBLDATUM lets the WHERE clause use the alias
        ' DateCreated. cSQLDat turns each Date into text that is spliced into the SQL. A document
        ' with a null Datum compares as unknown and is left out.
        strSQL = "SELECT * from (" & strSQL & ") DTBLDATUM  WHERE DateCreated>=" & Core.NETCore.Database.cSQLDat(DateFrom) & " AND DateCreated<=" & Core.NETCore.Database.cSQLDat(DateTo) & " "

        ' A further wrapper adds ORDER BY InvoiceID Desc, which fixes the order of the returned
        ' list: IDs 15, 9 and 7 are added in exactly that order.
        Dim SQLCmd As New SqlClient.SqlCommand("SELECT * FROM (" & strSQL & ") Result ORDER BY InvoiceID Desc ", Core.NETCore.Database.Connection)
        ' This reader stays open on the shared connection for the whole loop, while
        ' GetInvoiceDetail opens its own reader on the same connection for each row.
        Dim imageReader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader
        ' The check only guards the loop; with no rows the list stays empty and the reader is
        ' still closed below.
        If imageReader.HasRows Then
            ' Each Read advances to one invoice row; columns are then fetched by alias name, not
            ' by ordinal.
            While imageReader.Read
                ' Values map to constructor parameters by position, so this argument order must
                ' match the Invoice constructor exactly. Amounts pass through cSysnum first.
                ' DateCreated, DatePayment, DateUZP and both currency columns are not
                ' ISNULL-wrapped and may arrive as DBNull. Closed becomes Boolean by appending ""
                ' (DBNull turns into empty text, which Val reads as 0) and comparing with 1. The
                ' literal "" arguments fill constructor slots that this query does not supply.
                Dim Invoice As New InterfaceDefinition.RALMETECInformation.Invoice(imageReader("InvoiceID"), imageReader("DocTypeID"), imageReader("Number"), imageReader("DistributorName"), _
                                                imageReader("DistributorAddress1"), imageReader("DistributorAddress2"), _
                                                imageReader("DistributorAddress3"), imageReader("DistributorAddress4"), _
                                                imageReader("DistributorRegNo1"), imageReader("DistributorRegNo2"), _
                                                imageReader("DistributorVATNo"), imageReader("DistributorBankName"), _
                                                imageReader("DistributorBankAccount"), imageReader("CustomerRegNo1"), _
                                                imageReader("CustomerRegNo2"), imageReader("CustomerVATNo"), _
                                                imageReader("CustomerName"), imageReader("CustomerID_Internal"), imageReader("CustomerAddress1"), _
                                                imageReader("CustomerAddress2"), imageReader("CustomerAddress3"), _
                                                imageReader("CustomerAddress4"), imageReader("DeliveryName"), _
                                                imageReader("DeliveryID_Internal"), imageReader("DeliveryAddress1"), _
                                                imageReader("DeliveryAddress2"), imageReader("DeliveryAddress3"), _
                                                imageReader("DeliveryAddress4"), imageReader("DateCreated"), _
                                                imageReader("DatePayment"), imageReader("DateUZP"), imageReader("CurrencyDefault"), _
                                                imageReader("CurrencyOfPayment"), imageReader("InvoiceType"), _
                                                imageReader("ID_FormaUhrady"), imageReader("PaymentType"), _
                                                imageReader("TransportType"), Core.NETCore.Database.cSysnum(imageReader("Value")), _
                                                Core.NETCore.Database.cSysnum(imageReader("ValueWithVAT")), _
                                                Core.NETCore.Database.cSysnum(imageReader("ValueWithVAT_Payed")), _
                                                Core.NETCore.Database.cSysnum(imageReader("ValueWithVAT_ToPay")), _
                                                "", _
                                                CBool(IIf(Val(imageReader("Closed") & "") = 1, True, False)), "", _
                                                imageReader("VariabilniSymbol"), imageReader("KonstantniSymbol"), _
                                                imageReader("IDSklad"), imageReader("NazevSklad"), _
                                                 imageReader("IDStredisko"), imageReader("NazevStredisko"), "")

                ' GetInvoiceDetail adds the item lines to the same object and returns it, so the
                ' reassignment keeps the same reference.
                Invoice = GetInvoiceDetail(Invoice)
                ' The invoice is added only after its items are loaded, so callers never see a
                ' header without its lines.
                GetInvoiceList.Add(Invoice)
            End While
        End If
        ' Releases the header reader and command after every row and its items have been read.
        Core.NETCore.Database.Close(imageReader, SQLCmd)

    End Function

    ''' <summary>
    ''' Returns the invoices whose IDs appear in DokladIDs, using the same columns and filters as
    ''' the partner overload but with no partner or date restriction. IDs that are cancelled, not of
    ''' type 2 or absent from the table are dropped without notice, and a repeated ID yields a
    ''' single invoice because SQL IN matches each row once.
    ''' </summary>
    Public Shared Function GetInvoiceList(ByVal DokladIDs As List(Of Integer)) As InterfaceDefinition.RALMETECInformation.InvoiceList
        Try

            ' Collects the invoices built below and is returned after the query.
            Dim Result As New InterfaceDefinition.RALMETECInformation.InvoiceList

            ' Joins the integers with commas for the SQL IN list, so {15, 7} becomes "15,7". An
            ' empty list gives an empty string.
            Dim sIDs As String = String.Join(",", DokladIDs.ToArray())

            ' For an empty ID list the length is 0, the test fails, no query runs, and an empty
            ' list is returned.
            If Trim(sIDs.Length) > 0 Then
                ' Builds the same header query as the date-range overload without the partner
                ' filter. ID_FormaUhrady sits at the end of the column list rather than the start,
                ' which has no effect because the reader fetches columns by name.
                Dim strSQL As String = "select DOKLADY.ID as InvoiceID , DOKLADY.ID_DruhDokladu as DocTypeID ," & _
                                    "    ISNULL(Cislo_Dokladu,'') as Number, ISNULL(SIDLO.ADR_Nazev ,'') as DistributorName, " & _
                                    "    ISNULL(SIDLO.ADR_Ulice ,'') as DistributorAddress1, ISNULL(SIDLO.ADR_Mesto , '') as DistributorAddress2," & _
                                    "    ISNULL( SIDLO.ADR_PSC , '') as DistributorAddress3, ISNULL( SIDLO.ADR_Stat , '') as DistributorAddress4, " & _
                                    "    ISNULL(SIDLO.ICO,'') as DistributorRegNo1, ISNULL(SIDLO.DIC ,'') as DistributorVATNo, ISNULL(SIDLO.ICDPH ,'') as DistributorRegNo2, " & _
                                    "    ISNULL(DOKLADY.DOD_Banka_Nazev ,'') as DistributorBankName , ISNULL(DOKLADY.DOD_Banka_Ucet ,'') as DistributorBankAccount, " & _
                                    "     ISNULL(SYSTEM_Kontakty.ICO ,'') as CustomerRegNo1 , ISNULL(SYSTEM_Kontakty.DIC_2 ,'') as CustomerRegNo2," & _
                                    "    ISNULL(SYSTEM_Kontakty.DIC ,'') as CustomerVATNo, ISNULL(DOKLADY.Adresa_ODB_Nazev ,'') as CustomerName," & _
                                    "     ISNULL(DOKLADY.ID_Kontakt ,-1) as CustomerID_Internal," & _
                                    "    ISNULL(DOKLADY.Adresa_ODB_Ulice,'') as CustomerAddress1, ISNULL(DOKLADY.Adresa_ODB_Mesto,'')  as CustomerAddress2, " & _
                                    "    ISNULL(DOKLADY.Adresa_ODB_PSC,'')  as CustomerAddress3, ISNULL(DOKLADY.Adresa_ODB_Stat,'') as CustomerAddress4, " & _
                                    "    " & _
                                    "    ISNULL(DOKLADY.Adresa_PRJ_Nazev ,'') as DeliveryName, " & _
                                    "    ISNULL(DOKLADY.ID_Prijemce ,-1) as DeliveryID_Internal, " & _
                                    "    ISNULL(DOKLADY.Adresa_PRJ_Ulice,'') as DeliveryAddress1, ISNULL(DOKLADY.Adresa_PRJ_Mesto,'')  as DeliveryAddress2, " & _
                                    "     ISNULL(DOKLADY.Adresa_PRJ_PSC,'')  as DeliveryAddress3, ISNULL(DOKLADY.Adresa_PRJ_Stat,'') as DeliveryAddress4, " & _
                                    "    DOKLADY.Datum as DateCreated, DOKLADY.Datum_Splatnost as DatePayment , DOKLADY.Datum_ZdanPlneni as DateUZP ," & _
                                    "     Mena1.Val_2 as  CurrencyDefault , Mena2.val_2 as CurrencyOfPayment, ISNULL(DOKLADY_CIS_Druhy.Nazev,'') as  InvoiceType, " & _
                                    "     ISNULL(DOKLADY_CIS_FormyUhrady.FormaUhrady,'') as PaymentType, ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType, " & _
                                    "     ISNULL(DOKLADY.Castka_Zaklad ,0) as Value , " & _
                                    "     ISNULL(DOKLADY.Castka ,0) as ValueWithVAT , ISNULL(std_Uhrady.Castka ,0) as ValueWithVAT_Payed, " & _
                                    "    ISNULL(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS ValueWithVAT_ToPay, " & _
                                    "    ISNULL(DOKLADY.VariabilniSymbol ,'') as VariabilniSymbol , ISNULL(DOKLADY.KonstantniSymbol  ,'') as KonstantniSymbol  ," & _
                                    " " & _
                                    "    CASE WHEN  ABS(ISNULL(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0)) < 0.009 THEN 1 ELSE 0 END" & _
                                    "     as  Closed, " & _
                                    "      ISNULL(DOKLADY.ID_Sklad,-1) as IDSklad, " & _
                                    "     ISNULL(DOKLADY.ID_Stredisko,-1) as IDStredisko, " & _
                                    "     ISNULL(SKLADY.Name,'') as NazevSklad, ISNULL(STREDISKA.Nazev,'') as NazevStredisko, " & _
                                    "     ISNULL(DOKLADY.ID_FormaUhrady,'') as ID_FormaUhrady   " & _
                                    "FROM DOKLADY" & _
                                    "    LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY.ID_Kontakt " & _
                                    " LEFT JOIN (SELECT * FROM a_Ciselnik WHERE CiselnikID=19) Mena1 ON Mena1.ID = DOKLADY.ID_Mena " & _
                                    " LEFT JOIN (SELECT * FROM a_Ciselnik WHERE CiselnikID=19)Mena2  ON Mena2.ID = DOKLADY.ID_Mena_Cizi" & _
                                    " LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu " & _
                                    " LEFT JOIN DOKLADY_CIS_FormyUhrady ON DOKLADY_CIS_FormyUhrady.ID = DOKLADY.ID_FormaUhrady" & _
                                    " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY.ID_Doprava" & _
                                    " LEFT JOIN std_Uhrady ON std_Uhrady.ID_Doklad = DOKLADY.ID" & _
                                    " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1" & _
                                    " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY.ID_Sklad" & _
                                    " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY.ID_Stredisko" & _
                                    " WHERE DOKLADY.ID_TypDokladu = 2 AND isnull(DOKLADY.Je_Storno,0)=0 "

                ' The derived table DTBL lets the WHERE clause test the alias InvoiceID, producing
                ' for example "WHERE InvoiceID IN ( 15,7)".
                strSQL = "SELECT * from (" & strSQL & ") DTBL  WHERE InvoiceID IN ( " & sIDs & ")"


                ' Results come back by descending InvoiceID whatever order the caller used, so {7,
                ' 15} returns 15 first.
                Dim SQLCmd As New SqlClient.SqlCommand("SELECT * FROM (" & strSQL & ") Result ORDER BY InvoiceID Desc ", Core.NETCore.Database.Connection)
                ' Opens the header reader on the shared connection; it stays open while
                ' GetInvoiceDetail queries each invoice's lines.
                Dim imageReader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader
                If imageReader.HasRows Then
                    While imageReader.Read
                        ' Builds the Invoice exactly as the date-range overload does, so both
                        ' calls must change together whenever the Invoice constructor changes.
                        Dim Invoice As New InterfaceDefinition.RALMETECInformation.Invoice(imageReader("InvoiceID"), imageReader("DocTypeID"), imageReader("Number"), imageReader("DistributorName"), _
                                                        imageReader("DistributorAddress1"), imageReader("DistributorAddress2"), _
                                                        imageReader("DistributorAddress3"), imageReader("DistributorAddress4"), _
                                                        imageReader("DistributorRegNo1"), imageReader("DistributorRegNo2"), _
                                                        imageReader("DistributorVATNo"), imageReader("DistributorBankName"), _
                                                        imageReader("DistributorBankAccount"), imageReader("CustomerRegNo1"), _
                                                        imageReader("CustomerRegNo2"), imageReader("CustomerVATNo"), _
                                                        imageReader("CustomerName"), imageReader("CustomerID_Internal"), imageReader("CustomerAddress1"), _
                                                        imageReader("CustomerAddress2"), imageReader("CustomerAddress3"), _
                                                        imageReader("CustomerAddress4"), imageReader("DeliveryName"), _
                                                        imageReader("DeliveryID_Internal"), imageReader("DeliveryAddress1"), _
                                                        imageReader("DeliveryAddress2"), imageReader("DeliveryAddress3"), _
                                                        imageReader("DeliveryAddress4"), imageReader("DateCreated"), _
                                                        imageReader("DatePayment"), imageReader("DateUZP"), imageReader("CurrencyDefault"), _
                                                        imageReader("CurrencyOfPayment"), imageReader("InvoiceType"), _
                                                        imageReader("ID_FormaUhrady"), imageReader("PaymentType"), _
                                                        imageReader("TransportType"), Core.NETCore.Database.cSysnum(imageReader("Value")), _
                                                        Core.NETCore.Database.cSysnum(imageReader("ValueWithVAT")), _
                                                        Core.NETCore.Database.cSysnum(imageReader("ValueWithVAT_Payed")), _
                                                        Core.NETCore.Database.cSysnum(imageReader("ValueWithVAT_ToPay")), _
                                                        "", _
                                                        CBool(IIf(Val(imageReader("Closed") & "") = 1, True, False)), "", _
                                                        imageReader("VariabilniSymbol"), imageReader("KonstantniSymbol"), _
                                                        imageReader("IDSklad"), imageReader("NazevSklad"), _
                                                         imageReader("IDStredisko"), imageReader("NazevStredisko"), "")

                        ' Item lines are loaded one invoice at a time, so N invoices cost N extra
                        ' queries on the shared connection.
                        Invoice = GetInvoiceDetail(Invoice)
                        Result.Add(Invoice)
                    End While
                End If
                ' Releases the reader and command once all rows and their items are read.
                Core.NETCore.Database.Close(imageReader, SQLCmd)
            End If

            ' When no ID matched, this returns the empty list created above.
            Return Result
        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' Loads every item line of one invoice, selected by DOKLADY_Polozky.ID_Doklad =
    ''' Invoice.InvoiceID. It adds the lines to Invoice.Items and returns the same Invoice object.
    ''' The method only adds; it never clears Items first.
    ''' </summary>
    Public Shared Function GetInvoiceDetail(ByVal Invoice As InterfaceDefinition.RALMETECInformation.Invoice) As InterfaceDefinition.RALMETECInformation.Invoice
        ' Group fields come from the product's parent row in SKLAD_Produkty, reached through
        ' id_Parent. Without a parent, GroupID is -1 and GroupKey and Mark are ''.
        ' UnitPriceAfterDiscountWithVAT scales the unit price by 1 + DPHSazba/100.
        ' TotalPriceAfterDiscountWithVAT adds the line VAT to the discounted total: 200 + 42 =
        ' 242. Text joins three name parts with spaces, and LTRIM removes only leading blanks. So
        ' '', '', 'Filter' gives 'Filter', while 'Brake', '', '' keeps two trailing spaces.
        ' Stock-document number and ID come from the DOKLADY_Prijemky row in ID_Prijemka, else ''
        ' and -1. NOLOCK reads without shared locks, so uncommitted rows can appear.
        Dim strSQL As String = "select DOKLADY_Polozky.ID as ItemID, DOKLADY_Polozky.ID_Typ as ItemTypeID, " & _
                                " ISNULL(Skupiny.ID,-1) as GroupID, ISNULL(Skupiny.Kod_Zbozi,'') as GroupKey, " & _
                                " ISNULL(Produkty.ID,-1)  as ProductID,  ISNULL(Produkty.Kod_Zbozi,'') as ProductKey," & _
                                "ISNULL(Skupiny.TecDoc_BrandName,'') as Mark," & _
                                " ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej,0) as Quantity," & _
                                " ISNULL(DOKLADY_Polozky.Sleva_Procenta,0) as DiscountPercent, " & _
                                " ISNULL(DOKLADY_Polozky.Cena_MJ_PoSleve ,0) as UnitPriceAfterDiscount," & _
                                " ISNULL(DOKLADY_Polozky.Cena_MJ_PoSleve ,0) * ( 1 + (ISNULL(DOKLADY_Polozky.DPHSazba,0)/100 )) as UnitPriceAfterDiscountWithVAT," & _
                                " ISNULL(DOKLADY_Polozky.Cena_Celkem_PoSleve,0) as TotalPriceAfterDiscount, " & _
                                " ISNULL(DOKLADY_Polozky.Cena_Celkem_PoSleve,0) + ISNULL(DOKLADY_Polozky.Cena_Celkem_DPH,0) as TotalPriceAfterDiscountWithVAT,  " & _
                                " ISNULL(DOKLADY_Polozky.Cena_Celkem,0)  as TotalPriceMC," & _
                                " ISNULL(MJednotka.Val_3,'') as Unit," & _
                                " LTRIM(ISNULL(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'') + ' ' + ISNULL(DOKLADY_Polozky.Nazev_2, ''))" & _
                                "    AS [Text], ISNULL(TypPolozky.Nazev ,'') as ItemType," & _
                                "  ISNULL(Vydejky.Cislo,'') as StockDocumentNumber , ISNULL(Vydejky.ID,-1) as StockDocumentID ," & _
                                "     ISNULL(DOKLADY_Polozky.DPHSazba,0) as VAT, " & _
                                "     ISNULL(OBJEDNAVKY.Cislo_Objednavky,'') as OrderNumber_Internal , ISNULL(OBJEDNAVKY.Cislo_Objednavky_Odberatele,'') as OrderNumber_Customer " & _
                                " FROM DOKLADY_Polozky with (nolock) " & _
                                " LEFT JOIN SKLAD_Produkty Produkty with (nolock) ON Produkty.ID = DOKLADY_Polozky .ID_Produkt " & _
                                " LEFT JOIN SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID = Produkty.id_Parent" & _
                                " LEFT JOIN a_Ciselnik MJednotka  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = MJednotka.ID " & _
                                " LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
                                " LEFT JOIN DOKLADY_Polozky_Typy TypPolozky with (nolock) ON DOKLADY_Polozky.ID_Typ = TypPolozky.ID " & _
                                " LEFT JOIN DOKLADY_Prijemky Vydejky with (nolock)ON Vydejky.ID  = DOKLADY_Polozky.ID_Prijemka " & _
                                " LEFT JOIN OBJEDNAVKY with (nolock) ON OBJEDNAVKY.ID = DOKLADY_Polozky.ID_Objednavka    " & _
                                " WHERE DOKLADY_Polozky.ID_Doklad=" & Invoice.InvoiceID

        ' Sorts lines by ItemTypeID and treats a null type as 999, so untyped lines follow every
        ' line whose type ID is below 999.
        strSQL = "SELECT * FROM (" & strSQL & ") DTBLORDER ORDER BY   isnull(ItemTypeID,999) Asc "

        ' Runs on the shared connection, usually while the caller's header reader is still open.
        Dim SQLCmd As New SqlClient.SqlCommand(strSQL, Core.NETCore.Database.Connection)
        Dim Reader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader
        ' No HasRows check is needed here; Read returns False at once when the invoice has no
        ' lines, and Items is left unchanged.
        While Reader.Read
            ' Arguments are positional, and the final "" fills a slot this query does not provide.
            ' Quantity and VAT are passed as read, while the six price values go through cSysnum.
            Dim InvoiceItem As New InterfaceDefinition.RALMETECInformation.InvoiceItem(Reader("ItemID"), _
                                                            Reader("ItemTypeID"), _
                                                            Reader("GroupID"), _
                                                            Reader("ProductID"), _
                                                            Reader("GroupKey"), _
                                                            Reader("ProductKey"), _
                                                            Reader("Mark"), _
                                                            Reader("Quantity"), _
                                                            Core.NETCore.Database.cSysnum(Reader("DiscountPercent")), _
                                                            Core.NETCore.Database.cSysnum(Reader("UnitPriceAfterDiscount")), _
                                                            Core.NETCore.Database.cSysnum(Reader("UnitPriceAfterDiscountWithVAT")), _
                                                            Core.NETCore.Database.cSysnum(Reader("TotalPriceAfterDiscount")), _
                                                            Core.NETCore.Database.cSysnum(Reader("TotalPriceAfterDiscountWithVAT")), _
                                                            Core.NETCore.Database.cSysnum(Reader("TotalPriceMC")), _
                                                            Reader("Unit"), _
                                                            Reader("Text"), _
                                                            Reader("ItemType"), _
                                                            Reader("StockDocumentNumber"), _
                                                            Reader("StockDocumentID"), _
                                                            Reader("VAT"), Reader("OrderNumber_Internal"), Reader("OrderNumber_Customer"), "")

            ' Items is keyed by the DOKLADY_Polozky.ID of each line, and that ID is also passed in
            ' as ItemID.
            Invoice.Items.Add(InvoiceItem.ItemID, InvoiceItem)
        End While
        ' Releases the item reader and command before the Invoice is handed back.
        Core.NETCore.Database.Close(Reader, SQLCmd)

        Return Invoice
    End Function

    ''' <summary>
    ''' Returns delivery notes from DOKLADY_Prijemky with ID_Typ = 2 whose ID_Objednatel is the
    ''' given partner and whose DateCreated lies within DateFrom to DateTo inclusive. The newest
    ''' DeliveryNoteID comes first, and each note carries its item lines.
    ''' </summary>
    Public Shared Function GetDeliveryNoteList(ByVal IDPartner As Integer, ByVal DateFrom As Date, ByVal DateTo As Date) As InterfaceDefinition.RALMETECInformation.DeliveryNoteList
        ' Assigning to the function name makes this list the return value, so an empty result is
        ' an empty list rather than Nothing.
        GetDeliveryNoteList = New InterfaceDefinition.RALMETECInformation.DeliveryNoteList

        ' Value and ValueWithVAT are not read from the note itself. They are summed from the
        ' DOKLADY_Polozky rows grouped by ID_Prijemka in SOUCET. For example, lines of 100 and 50
        ' with VAT of 21 and 10.5 give Value 150 and ValueWithVAT 181.5. A note with no lines gets
        ' 0 for both. Distributor data again comes from the first GLOBAL_SidloFirmy row for every
        ' note. Customer registration and VAT numbers come from the SYSTEM_KONTAKTY row of
        ' ID_Objednatel.
        Dim strSQL As String = "select DOKLADY_Prijemky.ID as DeliveryNoteID ," & _
                                "    ISNULL(DOKLADY_Prijemky.Cislo,'') as Number" & _
                                "    ,  ISNULL(SIDLO.ADR_Nazev ,'') as DistributorName, " & _
                                "    ISNULL(SIDLO.ADR_Ulice ,'') as DistributorAddress1, ISNULL(SIDLO.ADR_Mesto , '') as DistributorAddress2," & _
                                "    ISNULL(SIDLO.ADR_PSC , '') as DistributorAddress3, ISNULL( SIDLO.ADR_Stat , '') as DistributorAddress4, " & _
                                "    ISNULL(SIDLO.ICO,'') as DistributorRegNo1, ISNULL(SIDLO.DIC ,'') as DistributorVATNo, ISNULL(SIDLO.ICDPH ,'') as DistributorRegNo2, " & _
                                "     ISNULL(SYSTEM_Kontakty.ICO ,'') as CustomerRegNo1 , ISNULL(SYSTEM_Kontakty.DIC_2 ,'') as CustomerRegNo2," & _
                                "    ISNULL(SYSTEM_Kontakty.DIC ,'') as CustomerVATNo, " & _
                                "     ISNULL(DOKLADY_Prijemky.Adresa_ODB_Nazev ,'') as CustomerName, " & _
                                "     ISNULL(DOKLADY_Prijemky.ID_Objednatel,-1) as CustomerID_Internal, " & _
                                "    ISNULL(DOKLADY_Prijemky.Adresa_ODB_Ulice,'') as CustomerAddress1, ISNULL(DOKLADY_Prijemky.Adresa_ODB_Mesto,'')  as CustomerAddress2, " & _
                                "    ISNULL(DOKLADY_Prijemky.Adresa_ODB_PSC,'')  as CustomerAddress3, ISNULL(DOKLADY_Prijemky.Adresa_ODB_Stat,'') as CustomerAddress4, " & _
                                "    " & _
                                "    ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Nazev ,'') as DeliveryName, " & _
                                "    ISNULL(DOKLADY_Prijemky.ID_Prijemce, -1) as DeliveryID_Internal, " & _
                                "    ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Ulice,'') as DeliveryAddress1, ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Mesto,'')  as DeliveryAddress2, " & _
                                "     ISNULL(DOKLADY_Prijemky.Adresa_PRJ_PSC,'')  as DeliveryAddress3, ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Stat,'') as DeliveryAddress4, " & _
                                "    DOKLADY_Prijemky.Datum as DateCreated, " & _
                                "     ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType, " & _
                                "     ISNULL(SOUCET.Castka,0 ) as Value , ISNULL(SOUCET.CastkasDPH  ,0) as ValueWithVAT, " & _
                                "      ISNULL(DOKLADY_Prijemky.ID_Sklad,-1) as IDSklad, " & _
                                "     ISNULL(DOKLADY_Prijemky.ID_Stredisko,-1) as IDStredisko, " & _
                                "     ISNULL(SKLADY.Name,'') as NazevSklad, ISNULL(STREDISKA.Nazev,'') as NazevStredisko   " & _
                                "FROM DOKLADY_Prijemky " & _
                                "    LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY_Prijemky.ID_Objednatel " & _
                                " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY_Prijemky.ID_Doprava" & _
                                " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1" & _
                                " LEFT JOIN (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve) as Castka ,Sum(Cena_Celkem_PoSleve) + Sum(Cena_Celkem_DPH) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka" & _
                                " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY_Prijemky.ID_Sklad" & _
                                " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY_Prijemky.ID_Stredisko" & _
                                " WHERE DOKLADY_Prijemky.ID_Typ = 2 And DOKLADY_Prijemky.ID_objednatel = " & IDPartner & " "


        ' Uses the same date wrapper as the invoice query; Datum is not defaulted here, so notes
        ' with a null Datum never pass the range test.
        strSQL = "SELECT * from (" & strSQL & ") DTBLDATUM  WHERE DateCreated>=" & Core.NETCore.Database.cSQLDat(DateFrom) & " AND DateCreated<=" & Core.NETCore.Database.cSQLDat(DateTo) & " "

        ' Orders by descending DeliveryNoteID, which becomes the order of the returned list.
        Dim SQLCmd As New SqlClient.SqlCommand("SELECT * FROM (" & strSQL & ") Result ORDER BY DeliveryNoteID Desc ", Core.NETCore.Database.Connection)
        ' This reader stays open while GetDeliveryNoteDetail runs its own query on the same
        ' connection.
        Dim imageReader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader
        If imageReader.HasRows Then
            While imageReader.Read
                ' The default currency is the same Currency.Zkratka value for every note. The
                ' foreign currency comes from Vydejka.IDMenaCizi, called once per row with the
                ' note ID. This call passes no payment, bank or due-date values, unlike the
                ' Invoice call. Amounts go through cSysnum as in the invoice functions.
                Dim DeliveryNote As New InterfaceDefinition.RALMETECInformation.DeliveryNote(imageReader("DeliveryNoteID"), imageReader("Number"), imageReader("DistributorName"), _
                                                imageReader("DistributorAddress1"), imageReader("DistributorAddress2"), _
                                                imageReader("DistributorAddress3"), imageReader("DistributorAddress4"), _
                                                imageReader("DistributorRegNo1"), imageReader("DistributorRegNo2"), _
                                                imageReader("DistributorVATNo"), _
                                                imageReader("CustomerRegNo1"), _
                                                imageReader("CustomerRegNo2"), imageReader("CustomerVATNo"), _
                                                imageReader("CustomerName"), imageReader("CustomerID_Internal"), imageReader("CustomerAddress1"), _
                                                imageReader("CustomerAddress2"), imageReader("CustomerAddress3"), _
                                                imageReader("CustomerAddress4"), imageReader("DeliveryName"), _
                                                imageReader("DeliveryID_Internal"), imageReader("DeliveryAddress1"), _
                                                imageReader("DeliveryAddress2"), imageReader("DeliveryAddress3"), _
                                                imageReader("DeliveryAddress4"), imageReader("DateCreated"), _
                                                Core.NETCore.WorldRegions.Currency.Currency.Zkratka, Core.NETCore.Warehouse.Vydejka.IDMenaCizi(imageReader("DeliveryNoteID")), _
                                                imageReader("TransportType"), Core.NETCore.Database.cSysnum(imageReader("Value")), _
                                                Core.NETCore.Database.cSysnum(imageReader("ValueWithVAT")), _
                                                imageReader("IDSklad"), imageReader("NazevSklad"), _
                                                 imageReader("IDStredisko"), imageReader("NazevStredisko"))
                ' GetDeliveryNoteDetail attaches the lines linked through ID_Prijemka and returns
                ' the same object.
                DeliveryNote = GetDeliveryNoteDetail(DeliveryNote)
                GetDeliveryNoteList.Add(DeliveryNote)
            End While
        End If
        ' Releases the header reader and command after the last note has been filled.
        Core.NETCore.Database.Close(imageReader, SQLCmd)

    End Function

    ''' <summary>
    ''' Returns the delivery notes of type 2 whose IDs are in DokladIDs, newest first, each with its
    ''' item lines. IDs of other types or missing notes are dropped.
    ''' </summary>
    Public Shared Function GetDeliveryNoteList(ByVal DokladIDs As List(Of Integer)) As InterfaceDefinition.RALMETECInformation.DeliveryNoteList
        ' The return value is assigned first, so when the ID list is empty the function still
        ' yields an empty list.
        GetDeliveryNoteList = New InterfaceDefinition.RALMETECInformation.DeliveryNoteList

        ' Builds the comma list as in the invoice overload, so {3, 8, 8} becomes "3,8,8"; the
        ' repeated 8 still matches only one note.
        Dim sIDs As String = String.Join(",", DokladIDs.ToArray())

        ' An empty ID list gives length 0, so the query is skipped.
        If Trim(sIDs.Length) > 0 Then
            ' Uses the same columns and joins as the partner query without a partner filter.
            ' DateCreated falls back to the server's current time through getdate() when Datum is
            ' null.
            Dim strSQL As String = "select DOKLADY_Prijemky.ID as DeliveryNoteID ," & _
                                    "    ISNULL(DOKLADY_Prijemky.Cislo,'') as Number" & _
                                    "    ,  ISNULL(SIDLO.ADR_Nazev ,'') as DistributorName, " & _
                                    "    ISNULL(SIDLO.ADR_Ulice ,'') as DistributorAddress1, ISNULL(SIDLO.ADR_Mesto , '') as DistributorAddress2," & _
                                    "    ISNULL(SIDLO.ADR_PSC , '') as DistributorAddress3, ISNULL( SIDLO.ADR_Stat , '') as DistributorAddress4, " & _
                                    "    ISNULL(SIDLO.ICO,'') as DistributorRegNo1, ISNULL(SIDLO.DIC ,'') as DistributorVATNo, ISNULL(SIDLO.ICDPH ,'') as DistributorRegNo2, " & _
                                    "     ISNULL(SYSTEM_Kontakty.ICO ,'') as CustomerRegNo1 , ISNULL(SYSTEM_Kontakty.DIC_2 ,'') as CustomerRegNo2," & _
                                    "    ISNULL(SYSTEM_Kontakty.DIC ,'') as CustomerVATNo, " & _
                                    "     ISNULL(DOKLADY_Prijemky.Adresa_ODB_Nazev ,'') as CustomerName, " & _
                                    "     ISNULL(DOKLADY_Prijemky.ID_Objednatel,-1) as CustomerID_Internal, " & _
                                    "    ISNULL(DOKLADY_Prijemky.Adresa_ODB_Ulice,'') as CustomerAddress1, ISNULL(DOKLADY_Prijemky.Adresa_ODB_Mesto,'')  as CustomerAddress2, " & _
                                    "    ISNULL(DOKLADY_Prijemky.Adresa_ODB_PSC,'')  as CustomerAddress3, ISNULL(DOKLADY_Prijemky.Adresa_ODB_Stat,'') as CustomerAddress4, " & _
                                    "    " & _
                                    "    ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Nazev ,'') as DeliveryName, " & _
                                    "    ISNULL(DOKLADY_Prijemky.ID_Prijemce, -1) as DeliveryID_Internal, " & _
                                    "    ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Ulice,'') as DeliveryAddress1, ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Mesto,'')  as DeliveryAddress2, " & _
                                    "     ISNULL(DOKLADY_Prijemky.Adresa_PRJ_PSC,'')  as DeliveryAddress3, ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Stat,'') as DeliveryAddress4, " & _
                                    "    ISNULL(DOKLADY_Prijemky.Datum ,getdate()) as DateCreated , " & _
                                    "     ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType, " & _
                                    "     ISNULL(SOUCET .Castka,0 ) as Value , ISNULL(SOUCET.CastkasDPH  ,0) as ValueWithVAT, " & _
                                    "      ISNULL(DOKLADY_Prijemky.ID_Sklad,-1) as IDSklad, " & _
                                    "     ISNULL(DOKLADY_Prijemky.ID_Stredisko,-1) as IDStredisko, " & _
                                    "     ISNULL(SKLADY.Name,'') as NazevSklad, ISNULL(STREDISKA.Nazev,'') as NazevStredisko   " & _
                                    "FROM DOKLADY_Prijemky " & _
                                    "    LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY_Prijemky.ID_Objednatel " & _
                                    " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY_Prijemky.ID_Doprava" & _
                                    " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1" & _
                                    " LEFT JOIN (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve) as Castka ,Sum(Cena_Celkem_PoSleve) + Sum(Cena_Celkem_DPH) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka" & _
                                    " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY_Prijemky.ID_Sklad" & _
                                    " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY_Prijemky.ID_Stredisko" & _
                                    " WHERE DOKLADY_Prijemky.ID_Typ = 2 "

            ' The derived table DTBL lets the WHERE clause test the alias DeliveryNoteID against
            ' the joined ID list.
            strSQL = "SELECT * from (" & strSQL & ") DTBL  WHERE DeliveryNoteID IN ( " & sIDs & ")"

            ' Rows come back by descending DeliveryNoteID regardless of the order of DokladIDs.
            Dim SQLCmd As New SqlClient.SqlCommand("SELECT * FROM (" & strSQL & ") Result ORDER BY DeliveryNoteID Desc ", Core.NETCore.Database.Connection)
            Dim imageReader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader
            If imageReader.HasRows Then
                While imageReader.Read
                    ' Uses the same positional constructor call as the date-range overload, so
                    ' both must change together.
                    Dim DeliveryNote As New InterfaceDefinition.RALMETECInformation.DeliveryNote(imageReader("DeliveryNoteID"), imageReader("Number"), imageReader("DistributorName"), _
                                                    imageReader("DistributorAddress1"), imageReader("DistributorAddress2"), _
                                                    imageReader("DistributorAddress3"), imageReader("DistributorAddress4"), _
                                                    imageReader("DistributorRegNo1"), imageReader("DistributorRegNo2"), _
                                                    imageReader("DistributorVATNo"), _
                                                    imageReader("CustomerRegNo1"), _
                                                    imageReader("CustomerRegNo2"), imageReader("CustomerVATNo"), _
                                                    imageReader("CustomerName"), imageReader("CustomerID_Internal"), imageReader("CustomerAddress1"), _
                                                    imageReader("CustomerAddress2"), imageReader("CustomerAddress3"), _
                                                    imageReader("CustomerAddress4"), imageReader("DeliveryName"), _
                                                    imageReader("DeliveryID_Internal"), imageReader("DeliveryAddress1"), _
                                                    imageReader("DeliveryAddress2"), imageReader("DeliveryAddress3"), _
                                                    imageReader("DeliveryAddress4"), imageReader("DateCreated"), _
                                                    Core.NETCore.WorldRegions.Currency.Currency.Zkratka, Core.NETCore.Warehouse.Vydejka.IDMenaCizi(imageReader("DeliveryNoteID")), _
                                                    imageReader("TransportType"), Core.NETCore.Database.cSysnum(imageReader("Value")), _
                                                    Core.NETCore.Database.cSysnum(imageReader("ValueWithVAT")), _
                                                    imageReader("IDSklad"), imageReader("NazevSklad"), _
                                                     imageReader("IDStredisko"), imageReader("NazevStredisko"))
                    ' Each note's lines are loaded by a separate query before the note is added.
                    DeliveryNote = GetDeliveryNoteDetail(DeliveryNote)
                    GetDeliveryNoteList.Add(DeliveryNote)
                End While
            End If
            ' Releases the reader and command, only on the path where a query actually ran.
            Core.NETCore.Database.Close(imageReader, SQLCmd)
        End If

    End Function

    ''' <summary>
    ''' Loads the DOKLADY_Polozky rows whose ID_Prijemka equals DeliveryNote.DeliveryNoteID. This is
    ''' the same table GetInvoiceDetail reads by ID_Doklad, so one line can appear in both an
    ''' invoice and a delivery note. Each line is added through DeliveryNote.Add, and the same
    ''' object is returned.
    ''' </summary>
    Public Shared Function GetDeliveryNoteDetail(ByVal DeliveryNote As InterfaceDefinition.RALMETECInformation.DeliveryNote) As InterfaceDefinition.RALMETECInformation.DeliveryNote
        ' The price, VAT and Text expressions are identical to those in GetInvoiceDetail. Keep
        ' them in step if line values must agree between invoices and notes. Stock-document
        ' columns are not selected here.
        Dim strSQL As String = " select DOKLADY_Polozky.ID as ItemID, DOKLADY_Polozky.ID_Typ as ItemTypeID, " & _
                                " ISNULL(Skupiny.ID,-1) as GroupID, ISNULL(Skupiny.Kod_Zbozi,'') as GroupKey, " & _
                                " ISNULL(Produkty.ID,-1)  as ProductID,  ISNULL(Produkty.Kod_Zbozi,'') as ProductKey, ISNULL(Skupiny.TecDoc_BrandName,'') as Mark, ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej,0) as Quantity, " & _
                                " ISNULL(DOKLADY_Polozky.Sleva_Procenta,0) as DiscountPercent,  ISNULL(DOKLADY_Polozky.Cena_MJ_PoSleve ,0) as UnitPriceAfterDiscount, " & _
                                " ISNULL(DOKLADY_Polozky.Cena_MJ_PoSleve ,0) * ( 1 + (ISNULL(DOKLADY_Polozky.DPHSazba,0)/100 )) as UnitPriceAfterDiscountWithVAT," & _
                                " ISNULL(DOKLADY_Polozky.Cena_Celkem_PoSleve,0) as TotalPriceAfterDiscount, " & _
                                " ISNULL(DOKLADY_Polozky.Cena_Celkem_PoSleve,0) + ISNULL(DOKLADY_Polozky.Cena_Celkem_DPH,0) as TotalPriceAfterDiscountWithVAT, " & _
                                " ISNULL(DOKLADY_Polozky.Cena_Celkem,0)  as TotalPriceMC," & _
                                " ISNULL(MJednotka.Val_3,'') as Unit," & _
                                " LTRIM(ISNULL(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'') + ' ' + ISNULL(DOKLADY_Polozky.Nazev_2, ''))" & _
                                "    AS [Text], ISNULL(TypPolozky.Nazev ,'') as ItemType, ISNULL(DOKLADY_Polozky.DPHSazba,0) as VAT," & _
                                "  ISNULL(OBJEDNAVKY.Cislo_Objednavky,'') as OrderNumber_Internal , ISNULL(OBJEDNAVKY.Cislo_Objednavky_Odberatele,'') as OrderNumber_Customer " & _
                                " FROM DOKLADY_Polozky with (nolock) " & _
                                " LEFT JOIN SKLAD_Produkty Produkty with (nolock) ON Produkty.ID = DOKLADY_Polozky .ID_Produkt " & _
                                " LEFT JOIN SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID = Produkty.id_Parent" & _
                                " LEFT JOIN a_Ciselnik MJednotka  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = MJednotka.ID " & _
                                " LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
                                " LEFT JOIN DOKLADY_Polozky_Typy TypPolozky with (nolock) ON DOKLADY_Polozky.ID_Typ = TypPolozky.ID " & _
                                " LEFT JOIN DOKLADY_Prijemky Vydejky with (nolock)ON Vydejky.ID  = DOKLADY_Polozky.ID_Prijemka " & _
                                " LEFT JOIN OBJEDNAVKY with (nolock) ON OBJEDNAVKY.ID = DOKLADY_Polozky.ID_Objednavka    " & _
                                " WHERE DOKLADY_Polozky.ID_Prijemka = " & DeliveryNote.DeliveryNoteID & " "
        ' Uses the same ordering as the invoice lines: by ItemTypeID, with a null type sorted as
        ' 999.
        strSQL = "SELECT * FROM (" & strSQL & ") DTBLORDER ORDER BY   isnull(ItemTypeID,999) Asc "

        Dim SQLCmd As New SqlClient.SqlCommand(strSQL, Core.NETCore.Database.Connection)
        Dim Reader As SqlClient.SqlDataReader = SQLCmd.ExecuteReader
        While Reader.Read
            ' The arguments are positional. Compared with the InvoiceItem call, this one passes no
            ' stock-document values and no trailing "".
            Dim DeliveryNoteItem As New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(Reader("ItemID"), _
                                                            Reader("ItemTypeID"), _
                                                            Reader("GroupID"), _
                                                            Reader("ProductID"), _
                                                            Reader("GroupKey"), _
                                                            Reader("ProductKey"), _
                                                            Reader("Mark"), _
                                                            Reader("Quantity"), _
                                                            Core.NETCore.Database.cSysnum(Reader("DiscountPercent")), _
                                                            Core.NETCore.Database.cSysnum(Reader("UnitPriceAfterDiscount")), _
                                                            Core.NETCore.Database.cSysnum(Reader("UnitPriceAfterDiscountWithVAT")), _
                                                            Core.NETCore.Database.cSysnum(Reader("TotalPriceAfterDiscount")), _
                                                            Core.NETCore.Database.cSysnum(Reader("TotalPriceAfterDiscountWithVAT")), _
                                                            Core.NETCore.Database.cSysnum(Reader("TotalPriceMC")), _
                                                            Reader("Unit"), _
                                                            Reader("Text"), _
                                                            Reader("ItemType"), _
                                                            Reader("VAT"), _
                                                            Reader("OrderNumber_Internal"), Reader("OrderNumber_Customer"))

            ' Lines are added through the note's own Add method instead of a collection keyed by
            ' ItemID.
            DeliveryNote.Add(DeliveryNoteItem)
        End While
        ' Releases the item reader and command before returning.
        Core.NETCore.Database.Close(Reader, SQLCmd)

        ' Returns the object that was passed in, now holding its lines.
        Return DeliveryNote
    End Function

End Class
End Namespace
