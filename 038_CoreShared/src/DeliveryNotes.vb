''' <summary>
''' Builds DeliveryNote objects and their item lines from the DOKLADY_Prijemky and DOKLADY_Polozky
''' tables over Database.Connection. Both GetDeliveryNoteList overloads take one partner and a date
''' range, build a header query, and wrap it twice so its computed columns can be filtered and
''' sorted. Each row then becomes a DeliveryNote; the longer overload can also leave out confirmed
''' notes and derives an invoice status from item counts. Every header, whether from a list or from
''' GetDeliveryNoteByID, is passed to GetDeliveryNoteDetail, which appends the item lines to that
''' same object and returns it. Each method logs errors through ErrorHandler.HandleErr, rethrows
''' them, and closes its reader and command in a Finally block.
''' </summary>
Public Class DeliveryNotes
    ''' <summary>
    ''' Returns the notes of type 2 for one partner whose date lies between DateFrom and DateTo,
    ''' highest DeliveryNoteID first, each already filled with its items. When IDPartner differs
    ''' from IDProvozovna, only notes whose ID_Prijemce equals IDProvozovna are kept. When
    ''' ignorujNulove is True, notes whose summed value with VAT is 0 are dropped. The result is an
    ''' empty list, not Nothing, when no row matches.
    ''' </summary>
    Public Shared Function GetDeliveryNoteList(IDPartner As Integer, IDProvozovna As Integer, DateFrom As DateTime, DateTo As Date, ignorujNulove As Boolean) As InterfaceDefinition.RALMETECInformation.DeliveryNoteList

        ' Created before the Try so the method can return an empty list when the reader has no
        ' rows.
        Dim _ItemList As New InterfaceDefinition.RALMETECInformation.DeliveryNoteList
        Dim Cmd As SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader

        Try
            Dim strSQL As String
            ' Header query: the distributor columns come from the first row of GLOBAL_SidloFirmy,
            ' joined ON 1=1 so every note carries the same values, with '' when that table is
            ' empty. The customer registration numbers come from SYSTEM_KONTAKTY matched on
            ' ID_Dodavatel. Value and ValueWithVAT are the per-note sums from SOUCET, which is
            ' grouped by ID_Prijemka. A note with no item rows has no SOUCET match, so both sums
            ' become 0 through ISNULL. Missing IDs become -1 and missing texts ''.
            strSQL = "select " &
                        " DOKLADY_Prijemky.ID as DeliveryNoteID , " &
                        " ISNULL(DOKLADY_Prijemky.Cislo,'') as Number,  " &
                        " ISNULL(SIDLO.ADR_Nazev ,'') as DistributorName, " &
                        " ISNULL(SIDLO.ADR_Ulice ,'') as DistributorAddress1, " &
                        " ISNULL(SIDLO.ADR_Mesto , '') as DistributorAddress2, " &
                        " ISNULL(SIDLO.ADR_PSC , '') as DistributorAddress3, " &
                        " ISNULL(SIDLO.ADR_Stat , '') as DistributorAddress4, " &
                        " ISNULL(SIDLO.ICO,'') as DistributorRegNo1, " &
                        " ISNULL(SIDLO.DIC ,'') as DistributorVATNo, " &
                        " ISNULL(SIDLO.ICDPH ,'') as DistributorRegNo2, " &
                        " ISNULL(SYSTEM_Kontakty.ICO ,'') as CustomerRegNo1 , " &
                        " ISNULL(SYSTEM_Kontakty.DIC_2 ,'') as CustomerRegNo2, " &
                        " ISNULL(SYSTEM_Kontakty.DIC ,'') as CustomerVATNo, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Nazev ,'') as CustomerName, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Dodavatel,-1) as CustomerID_Internal, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Ulice,'') as CustomerAddress1, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Mesto,'')  as CustomerAddress2, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_PSC,'')  as CustomerAddress3, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Stat,'') as CustomerAddress4, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Nazev ,'') as DeliveryName, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Prijemce, -1) as DeliveryID_Internal, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Ulice,'') as DeliveryAddress1, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Mesto,'')  as DeliveryAddress2, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_PSC,'')  as DeliveryAddress3, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Stat,'') as DeliveryAddress4, " &
                        " ISNULL(DOKLADY_Prijemky.IDCustomerConfirmation, 0) as IDCustomerConfirmation, " &
                        " DOKLADY_Prijemky.Datum as DateCreated, " &
                        " ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType, " &
                        " ISNULL(SOUCET.Castka, 0) as Value , " &
                        " ISNULL(SOUCET.CastkasDPH, 0) as ValueWithVAT, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Sklad,-1) as IDSklad, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Stredisko,-1) as IDStredisko, " &
                        " ISNULL(SKLADY.Name,'') as NazevSklad, ISNULL(STREDISKA.Nazev,'') as NazevStredisko, ISNULL(DOKLADY_Prijemky.Poznamka,'') as Poznamka, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Mena, -1) as ID_Mena, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Mena_Cizi, -1) as ID_Mena_Cizi " &
                   " FROM DOKLADY_Prijemky " &
                   " LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY_Prijemky.ID_Dodavatel" &
                   " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY_Prijemky.ID_Doprava " &
                   " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1 " &
                   " LEFT JOIN (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve_Cizi) as Castka ,Sum(Cena_Celkem_PoSleve_Cizi) + Sum(Cena_Celkem_DPH_Cizi) as CastkasDPH, " &
                   " ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET" &
                   " ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka" &
                   " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY_Prijemky.ID_Sklad" &
                   " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY_Prijemky.ID_Stredisko" &
                   " WHERE DOKLADY_Prijemky.ID_Typ = 2 And DOKLADY_Prijemky.ID_Dodavatel = " & IDPartner &
                   IIf(IDPartner <> IDProvozovna, " AND DOKLADY_Prijemky.ID_Prijemce=" & IDProvozovna, "")


            ' Wrapping the header query makes the DateCreated alias usable in WHERE. DateFrom and
            ' DateTo are both rendered by Database.cSQLDat, with True for the lower bound and
            ' False for the upper, and both bounds are inclusive.
            strSQL = "SELECT * from (" & strSQL & ") DTBLDATUM  " &
                    "WHERE DateCreated>=" & Database.cSQLDat(DateFrom, True) & " AND DateCreated<=" & Database.cSQLDat(DateTo, False) & " "
            ' This appends to the outer WHERE, where the ValueWithVAT alias exists. Because a note
            ' without items also sums to 0, this filter drops empty notes as well as notes whose
            ' items total 0.
            If ignorujNulove Then
                strSQL &= " and ValueWithVAT <> 0 "
            End If
            ' A third wrapper only applies the ordering, so the filters above can be extended
            ' without moving ORDER BY.
            Cmd = New SqlClient.SqlCommand("SELECT * FROM (" & strSQL & ") Result ORDER BY DeliveryNoteID Desc ", Database.Connection)

            Reader = Cmd.ExecuteReader

            ' With no rows the loop is skipped and the empty list from the start is returned.
            If Reader.HasRows Then

                While Reader.Read
                    Dim _item As InterfaceDefinition.RALMETECInformation.DeliveryNote
                    ' ID_Mena is already -1 when null, so Val yields -1 or the stored number.
                    ' Concatenating String.Empty turns the field into text for Val.
                    Dim CurrencyIDInternal As Integer = Val(Reader("ID_Mena") & String.Empty)
                    Dim CurrencyBasisCode As String = String.Empty

                    ' Any ID of zero or below falls back to the main currency's code. For example,
                    ' ID_Mena = -1 gives MainCurrency.Zkratka, and ID_Mena = 3 gives
                    ' Currency(3).Zkratka.
                    If CurrencyIDInternal <= 0 Then
                        CurrencyBasisCode = WorldRegions.Currency.MainCurrency.Zkratka
                    Else
                        CurrencyBasisCode = WorldRegions.Currency.Currency(CurrencyIDInternal).Zkratka
                    End If

                    ' The foreign currency follows the same rule: if there is no ID_Mena_Cizi, its
                    ' code also falls back to the main currency.
                    Dim CurrencyIDInternalForeign As Integer = Val(Reader("ID_Mena_Cizi") & String.Empty)
                    Dim CurrencyForeignCode As String = String.Empty
                    If CurrencyIDInternalForeign <= 0 Then
                        CurrencyForeignCode = WorldRegions.Currency.MainCurrency.Zkratka
                    Else
                        CurrencyForeignCode = WorldRegions.Currency.Currency(CurrencyIDInternalForeign).Zkratka
                    End If



                    ' The argument order must match the DeliveryNote constructor position by
                    ' position. The two monetary sums pass through Database.cSysnum, while the
                    ' other columns are passed as read.
                    _item = New InterfaceDefinition.RALMETECInformation.DeliveryNote(Reader("DeliveryNoteID"), _
                                                                                Reader("Number"), _
                                                                                Reader("DistributorName"), _
                                                                                Reader("DistributorAddress1"), _
                                                                                Reader("DistributorAddress2"), _
                                                                                Reader("DistributorAddress3"), _
                                                                                Reader("DistributorAddress4"), _
                                                                                Reader("DistributorRegNo1"), _
                                                                                Reader("DistributorRegNo2"), _
                                                                                Reader("DistributorVATNo"), _
                                                                                Reader("CustomerRegNo1"), _
                                                                                Reader("CustomerRegNo2"), _
                                                                                Reader("CustomerVATNo"), _
                                                                                Reader("CustomerName"), _
                                                                                Reader("CustomerID_Internal"), _
                                                                                Reader("CustomerAddress1"), _
                                                                                Reader("CustomerAddress2"), _
                                                                                Reader("CustomerAddress3"), _
                                                                                Reader("CustomerAddress4"), _
                                                                                Reader("DeliveryName"), _
                                                                                Reader("DeliveryID_Internal"), _
                                                                                Reader("DeliveryAddress1"), _
                                                                                Reader("DeliveryAddress2"), _
                                                                                Reader("DeliveryAddress3"), _
                                                                                Reader("DeliveryAddress4"), _
                                                                                Reader("DateCreated"), _
                                                                                CurrencyBasisCode, _
                                                                                CurrencyForeignCode, _
                                                                                Reader("TransportType"), _
                                                                                Database.cSysnum(Reader("Value")), _
                                                                                Database.cSysnum(Reader("ValueWithVAT")), _
                                                                                Reader("IDSklad"), Reader("NazevSklad"), Reader("IDStredisko"), Reader("NazevStredisko"), Reader("Poznamka"))

                    ' IDCustomerConfirmation is 0 when null in the query, so Val passes 0 for
                    ' notes without a confirmation.
                    _item.SetConfirmationState(Val(Reader("IDCustomerConfirmation").ToString))

                    ' GetDeliveryNoteDetail runs its own reader while this one is still open. If
                    ' Database.Connection is one shared SqlConnection, SQL Server must allow
                    ' multiple active result sets on it. The same object comes back with its items
                    ' appended.
                    _item = GetDeliveryNoteDetail(_item)
                    _ItemList.Add(_item)

                End While


            End If

        Catch ex As Exception
            ' The error is logged with the current method's metadata and then rethrown, so callers
            ' never receive a partly filled list.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Throw ex
        Finally
            ' Runs on success and on failure alike. If the query failed before ExecuteReader
            ' returned, Reader is still Nothing when it is passed here.
            Database.Close(Reader, Cmd)
        End Try

        Return _ItemList
    End Function

    ''' <summary>
    ''' Same contract as the overload above, with two additions. notConfirmedOnly = True keeps only
    ''' notes whose IDCustomerConfirmation is null or below 1. Each note also gets an invoice status
    ''' derived from its item counts.
    ''' </summary>
    Public Shared Function GetDeliveryNoteList(IDPartner As Integer, IDProvozovna As Integer, DateFrom As DateTime, DateTo As Date, ignorujNulove As Boolean, notConfirmedOnly As Boolean) As InterfaceDefinition.RALMETECInformation.DeliveryNoteList

        Dim _ItemList As New InterfaceDefinition.RALMETECInformation.DeliveryNoteList
        Dim Cmd As SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader

        Try
            Dim strSQL As String
            ' The header query matches the shorter overload's. It adds two correlated counts per
            ' note: Sum_Items counts all DOKLADY_Polozky rows of the note, and Sum_Items_Invoices
            ' counts only those with ID_Doklad > 0. Sum_Items_Invoices can therefore never exceed
            ' Sum_Items. The confirmation filter is appended inside the innermost WHERE, next to
            ' the IDProvozovna filter.
            strSQL = "select " &
                        " DOKLADY_Prijemky.ID as DeliveryNoteID , " &
                        " ISNULL(DOKLADY_Prijemky.Cislo,'') as Number,  " &
                        " ISNULL(SIDLO.ADR_Nazev,'') as DistributorName, " &
                        " ISNULL(SIDLO.ADR_Ulice,'') as DistributorAddress1, " &
                        " ISNULL(SIDLO.ADR_Mesto,'') as DistributorAddress2, " &
                        " ISNULL(SIDLO.ADR_PSC,'') as DistributorAddress3, " &
                        " ISNULL(SIDLO.ADR_Stat,'') as DistributorAddress4, " &
                        " ISNULL(SIDLO.ICO,'') as DistributorRegNo1, " &
                        " ISNULL(SIDLO.DIC,'') as DistributorVATNo, " &
                        " ISNULL(SIDLO.ICDPH,'') as DistributorRegNo2, " &
                        " ISNULL(SYSTEM_Kontakty.ICO,'') as CustomerRegNo1 , " &
                        " ISNULL(SYSTEM_Kontakty.DIC_2,'') as CustomerRegNo2, " &
                        " ISNULL(SYSTEM_Kontakty.DIC,'') as CustomerVATNo, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Nazev ,'') as CustomerName, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Dodavatel,-1) as CustomerID_Internal, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Ulice,'') as CustomerAddress1, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Mesto,'')  as CustomerAddress2, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_PSC,'')  as CustomerAddress3, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Stat,'') as CustomerAddress4, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Nazev ,'') as DeliveryName, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Prijemce, -1) as DeliveryID_Internal, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Ulice,'') as DeliveryAddress1, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Mesto,'')  as DeliveryAddress2, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_PSC,'')  as DeliveryAddress3, " &
                        " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Stat,'') as DeliveryAddress4, " &
                        " ISNULL(DOKLADY_Prijemky.IDCustomerConfirmation, 0) as IDCustomerConfirmation, " &
                        " DOKLADY_Prijemky.Datum as DateCreated, " &
                        " ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType, " &
                        " ISNULL(SOUCET.Castka, 0) as Value, " &
                        " ISNULL(SOUCET.CastkasDPH, 0) as ValueWithVAT, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Sklad,-1) as IDSklad, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Stredisko,-1) as IDStredisko, " &
                        " ISNULL(SKLADY.Name,'') as NazevSklad, ISNULL(STREDISKA.Nazev,'') as NazevStredisko, ISNULL(DOKLADY_Prijemky.Poznamka,'') as Poznamka, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Mena, -1) as ID_Mena, " &
                        " ISNULL(DOKLADY_Prijemky.ID_Mena_Cizi, -1) as ID_Mena_Cizi, " &
                        " (SELECT count(ID) FROM Doklady_Polozky WHERE DOKLADY_Polozky.ID_Prijemka=Doklady_prijemky.ID) as Sum_Items, " &
                        " (SELECT count(ID) FROM Doklady_Polozky WHERE DOKLADY_Polozky.ID_Prijemka=Doklady_prijemky.ID AND Doklady_Polozky.ID_Doklad>0) as Sum_Items_Invoices " &
                   " FROM DOKLADY_Prijemky " &
                   " LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY_Prijemky.ID_Dodavatel" &
                   " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY_Prijemky.ID_Doprava " &
                   " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1 " &
                   " LEFT JOIN (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve_Cizi) as Castka ,Sum(Cena_Celkem_PoSleve_Cizi) + Sum(Cena_Celkem_DPH_Cizi) as CastkasDPH, " &
                   " ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET" &
                   " ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka" &
                   " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY_Prijemky.ID_Sklad" &
                   " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY_Prijemky.ID_Stredisko" &
                   " WHERE DOKLADY_Prijemky.ID_Typ = 2 And DOKLADY_Prijemky.ID_Dodavatel = " & IDPartner &
                   IIf(IDPartner <> IDProvozovna, " AND DOKLADY_Prijemky.ID_Prijemce=" & IDProvozovna, "") &
                       IIf(notConfirmedOnly = True, " AND isnull(DOKLADY_Prijemky.IDCustomerConfirmation, 0) < 1 ", "")


            ' As in the other overload, the wrapper exposes the DateCreated and ValueWithVAT
            ' aliases to the date filter and the optional zero-value filter.
            strSQL = "SELECT * from (" & strSQL & ") DTBLDATUM  " &
                    "WHERE DateCreated>=" & Database.cSQLDat(DateFrom, True) & " AND DateCreated<=" & Database.cSQLDat(DateTo, False) & " "
            If ignorujNulove Then
                strSQL &= " and ValueWithVAT <> 0 "
            End If
            ' Rows come back ordered by DeliveryNoteID descending.
            Cmd = New SqlClient.SqlCommand("SELECT * FROM (" & strSQL & ") Result ORDER BY DeliveryNoteID Desc ", Database.Connection)
            Reader = Cmd.ExecuteReader

            If Reader.HasRows Then

                While Reader.Read
                    Dim _item As InterfaceDefinition.RALMETECInformation.DeliveryNote
                    ' The currency lookup below repeats the shorter overload: an ID of zero or
                    ' below uses the main currency's code.
                    Dim CurrencyIDInternal As Integer = Val(Reader("ID_Mena") & String.Empty)
                    Dim CurrencyBasisCode As String = String.Empty

                    If CurrencyIDInternal <= 0 Then
                        CurrencyBasisCode = WorldRegions.Currency.MainCurrency.Zkratka
                    Else
                        CurrencyBasisCode = WorldRegions.Currency.Currency(CurrencyIDInternal).Zkratka
                    End If

                    Dim CurrencyIDInternalForeign As Integer = Val(Reader("ID_Mena_Cizi") & String.Empty)
                    Dim CurrencyForeignCode As String = String.Empty
                    If CurrencyIDInternalForeign <= 0 Then
                        CurrencyForeignCode = WorldRegions.Currency.MainCurrency.Zkratka
                    Else
                        CurrencyForeignCode = WorldRegions.Currency.Currency(CurrencyIDInternalForeign).Zkratka
                    End If

                    ' The constructor receives the same columns in the same order as in the
                    ' shorter overload.
                    _item = New InterfaceDefinition.RALMETECInformation.DeliveryNote(Reader("DeliveryNoteID"), _
                                                                                Reader("Number"), _
                                                                                Reader("DistributorName"), _
                                                                                Reader("DistributorAddress1"), _
                                                                                Reader("DistributorAddress2"), _
                                                                                Reader("DistributorAddress3"), _
                                                                                Reader("DistributorAddress4"), _
                                                                                Reader("DistributorRegNo1"), _
                                                                                Reader("DistributorRegNo2"), _
                                                                                Reader("DistributorVATNo"), _
                                                                                Reader("CustomerRegNo1"), _
                                                                                Reader("CustomerRegNo2"), _
                                                                                Reader("CustomerVATNo"), _
                                                                                Reader("CustomerName"), _
                                                                                Reader("CustomerID_Internal"), _
                                                                                Reader("CustomerAddress1"), _
                                                                                Reader("CustomerAddress2"), _
                                                                                Reader("CustomerAddress3"), _
                                                                                Reader("CustomerAddress4"), _
                                                                                Reader("DeliveryName"), _
                                                                                Reader("DeliveryID_Internal"), _
                                                                                Reader("DeliveryAddress1"), _
                                                                                Reader("DeliveryAddress2"), _
                                                                                Reader("DeliveryAddress3"), _
                                                                                Reader("DeliveryAddress4"), _
                                                                                Reader("DateCreated"), _
                                                                                CurrencyBasisCode, _
                                                                                CurrencyForeignCode, _
                                                                                Reader("TransportType"), _
                                                                                Database.cSysnum(Reader("Value")), _
                                                                                Database.cSysnum(Reader("ValueWithVAT")), _
                                                                                Reader("IDSklad"), Reader("NazevSklad"), Reader("IDStredisko"), Reader("NazevStredisko"), Reader("Poznamka"))

                    _item.SetConfirmationState(Val(Reader("IDCustomerConfirmation").ToString))


                    ' COUNT never returns null, so these are plain counts; Val converts their text
                    ' to numbers.
                    Dim sumItemsTotal As Integer = Val(Reader("Sum_Items") & String.Empty)
                    Dim sumItemsWithInvoice As Integer = Val(Reader("Sum_Items_Invoices") & String.Empty)

                    ' Status codes: -1 means the note has no items, 1 none invoiced, 2 some
                    ' invoiced, 3 all invoiced. The value 0 stays only if the invoiced count
                    ' exceeds the total, which the two subqueries do not produce.
                    Dim invoiceStatus As Integer = 0
                    If sumItemsTotal > 0 Then
                        ' Select Case compares the total against the invoiced count. For example,
                        ' 5 and 5 hit the first Case and give 3; 5 and 2 give 2; 5 and 0 give 1.
                        Select Case sumItemsTotal
                            Case sumItemsWithInvoice
                                invoiceStatus = 3
                            ' This is reached only when some items lack an invoice; the inner If
                            ' separates partly invoiced notes from wholly uninvoiced ones.
                            Case Is > sumItemsWithInvoice
                                If sumItemsWithInvoice > 0 Then
                                    invoiceStatus = 2
                                Else
                                    invoiceStatus = 1
                                End If
                        End Select
                    Else
                        ' Total 0 means the note has no item rows at all.
                        invoiceStatus = -1
                    End If

                    ' The status is set before GetDeliveryNoteDetail appends the items, so it
                    ' reflects the counts from this query, not the item list.
                    _item.SetInvoiceStatus(invoiceStatus)
                    ' The same object is filled with its items and returned; see the shorter
                    ' overload about the second reader on the connection.
                    _item = GetDeliveryNoteDetail(_item)

                    _ItemList.Add(_item)

                End While
            End If

        Catch ex As Exception
            ' The error is logged and rethrown, so a failure on any row discards the whole list.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Throw ex
        Finally
            ' Closes the outer reader and command whether the loop finished or failed.
            Database.Close(Reader, Cmd)
        End Try

        Return _ItemList
    End Function

    ''' <summary>
    ''' Reads every DOKLADY_Polozky row whose ID_Prijemka equals DeliveryNote.DeliveryNoteID. It
    ''' adds each row as a DeliveryNoteItem to the passed object and returns that same object.
    ''' Calling it twice on one note adds the items twice. A note with no items comes back
    ''' unchanged.
    ''' </summary>
    Public Shared Function GetDeliveryNoteDetail(DeliveryNote As InterfaceDefinition.RALMETECInformation.DeliveryNote) As InterfaceDefinition.RALMETECInformation.DeliveryNote

        Dim Cmd As SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader

        Try
            Dim strSQL As String

            ' Item query: Skupiny is the parent row of the product in SKLAD_Produkty, so GroupID,
            ' GroupKey, Mark and part of Text come from the parent. UnitPriceAfterDiscountWithVAT
            ' scales the unit price by 1 + DPHSazba/100. TotalPriceAfterDiscountWithVAT adds the
            ' VAT amount to the discounted total, for example 200 + 42 = 242. Text joins three
            ' name parts with single spaces, and LTRIM removes only leading blanks: '' + ' ' + ''
            ' + ' ' + 'Bolt' becomes 'Bolt'. InvoiceNo is the linked DOKLADY number, or '' when
            ' there is none.
            strSQL = " select " &
                        " DOKLADY_Polozky.ID as ItemID, " &
                        " DOKLADY_Polozky.ID_Typ as ItemTypeID, " &
                        " ISNULL(Skupiny.ID,-1) as GroupID, " &
                        " ISNULL(Skupiny.Kod_Zbozi,'') as GroupKey, " &
                        " ISNULL(Produkty.ID,-1)  as ProductID, " &
                        " ISNULL(Produkty.Kod_Zbozi,'') as ProductKey, " &
                        " ISNULL(Skupiny.TecDoc_BrandName,'') as Mark, " &
                        " ISNULL(DOKLADY_Polozky.Mnozstvi_Vydej,0) as Quantity, " &
                        " ISNULL(DOKLADY_Polozky.Sleva_Procenta,0) as DiscountPercent, " &
                        " ISNULL(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi ,0) as UnitPriceAfterDiscount, " &
                        " ISNULL(DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi ,0) * ( 1 + (ISNULL(DOKLADY_Polozky.DPHSazba,0)/100 )) as UnitPriceAfterDiscountWithVAT," &
                        " ISNULL(DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi,0) as TotalPriceAfterDiscount, " &
                        " ISNULL(DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi,0) + ISNULL(DOKLADY_Polozky.Cena_Celkem_DPH_Cizi,0) as TotalPriceAfterDiscountWithVAT, " &
                        " ISNULL(DOKLADY_Polozky.Cena_Celkem_Cizi,0)  as TotalPriceMC, " &
                        " ISNULL(MJednotka.Val_3,'') as Unit, " &
                        " LTRIM(ISNULL(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'') + ' ' + ISNULL(DOKLADY_Polozky.Nazev_2, '')) AS [Text], " &
                        " ISNULL(TypPolozky.Nazev ,'') as ItemType, " &
                        " ISNULL(DOKLADY_Polozky.DPHSazba,0) as VAT, " &
                        " ISNULL(OBJEDNAVKY.Cislo_Objednavky,'') as OrderNumber_Internal , " &
                        " ISNULL(OBJEDNAVKY.Cislo_Objednavky_Odberatele,'') as OrderNumber_Customer, " &
                        " ISNULL((SELECT Cislo_Dokladu FROM DOKLADY WHERE DOKLADY_Polozky.ID_Doklad=DOKLADY.ID), '') as InvoiceNo " &
                    " FROM DOKLADY_Polozky with (nolock) " &
                    " LEFT JOIN SKLAD_Produkty Produkty with (nolock) ON Produkty.ID = DOKLADY_Polozky .ID_Produkt " &
                    " LEFT JOIN SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID = Produkty.id_Parent" &
                    " LEFT JOIN a_Ciselnik MJednotka  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = MJednotka.ID " &
                    " LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID" &
                    " LEFT JOIN DOKLADY_Polozky_Typy TypPolozky with (nolock) ON DOKLADY_Polozky.ID_Typ = TypPolozky.ID" &
                    " LEFT JOIN DOKLADY_Prijemky Vydejky with (nolock)ON Vydejky.ID  = DOKLADY_Polozky.ID_Prijemka " &
                    " LEFT JOIN OBJEDNAVKY with (nolock) ON OBJEDNAVKY.ID = DOKLADY_Polozky.ID_Objednavka" &
                    " WHERE DOKLADY_Polozky.ID_Prijemka = " & DeliveryNote.DeliveryNoteID & " "


            ' Items are sorted by ID_Typ ascending. A null type is ordered as 999, so such items
            ' come after all types below 999.
            strSQL = "SELECT * FROM (" & strSQL & ") DTBLORDER ORDER BY   isnull(ItemTypeID,999) Asc "

            ' Uses the same Database.Connection as the callers, which may still hold their open
            ' header reader.
            Cmd = New SqlClient.SqlCommand(strSQL, Database.Connection)
            Reader = Cmd.ExecuteReader

            ' There is no HasRows check here; Read returns False at once when the note has no
            ' items.
            While Reader.Read

                ' The argument order must match the DeliveryNoteItem constructor. The discount and
                ' the five price columns pass through Database.cSysnum, while Quantity and VAT are
                ' passed as read.
                Dim _item As New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(Reader("ItemID"),
                                                                                     Reader("ItemTypeID"),
                                                                                     Reader("GroupID"),
                                                                                     Reader("ProductID"),
                                                                                     Reader("GroupKey"),
                                                                                     Reader("ProductKey"),
                                                                                     Reader("Mark"),
                                                                                     Reader("Quantity"),
                                                                                     Database.cSysnum(Reader("DiscountPercent")),
                                                                                     Database.cSysnum(Reader("UnitPriceAfterDiscount")),
                                                                                     Database.cSysnum(Reader("UnitPriceAfterDiscountWithVAT")),
                                                                                     Database.cSysnum(Reader("TotalPriceAfterDiscount")),
                                                                                     Database.cSysnum(Reader("TotalPriceAfterDiscountWithVAT")),
                                                                                     Database.cSysnum(Reader("TotalPriceMC")),
                                                                                     Reader("Unit"),
                                                                                     Reader("Text"),
                                                                                     Reader("ItemType"),
                                                                                     Reader("VAT"),
                                                                                     Reader("OrderNumber_Internal"),
                                                                                     Reader("OrderNumber_Customer"))


                ' InvoiceNo is '' in SQL when there is no linked document; Trim also strips any
                ' padding around a real number.
                _item.SetInvoiceNo(Trim(Reader("InvoiceNo") & String.Empty))

                ' Items are added to the caller's object, so the caller's reference sees them even
                ' if the return value is ignored.
                DeliveryNote.Add(_item)
            End While

        Catch ex As Exception
            ' The error is logged and rethrown, so the list methods and GetDeliveryNoteByID fail
            ' as a whole instead of returning a note with a partial item list.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Throw ex
        Finally
            Database.Close(Reader, Cmd)
        End Try

        ' Returns the same instance that was passed in.
        Return DeliveryNote

    End Function

    ''' <summary>
    ''' Loads a single note by its ID, with its items, or returns Nothing when the ID is below 1 or
    ''' no row matches. Unlike the list methods, it does not filter on ID_Typ. It takes the customer
    ''' from ID_Objednatel, not ID_Dodavatel, sets neither confirmation state nor invoice status,
    ''' and always uses the main currency code for both currency arguments.
    ''' </summary>
    Public Shared Function GetDeliveryNoteByID(DeliveryNoteID As String) As InterfaceDefinition.RALMETECInformation.DeliveryNote
        Dim Cmd As SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader

        ' The string is compared numerically, so values such as "0" return Nothing without
        ' touching the database.
        If DeliveryNoteID < 1 Then Return Nothing

        ' Remains Nothing when Reader.Read finds no matching row.
        Dim DeliveryNote As InterfaceDefinition.RALMETECInformation.DeliveryNote = Nothing

        Try
            Dim strSQL As String
            ' The columns and aliases match the list query, so the same constructor order applies.
            ' SOUCET here computes both the plain sums and the _Cizi sums, but only Castka_Cizi
            ' and CastkasDPH_Cizi are selected, which are the same sums the list methods show. The
            ' note is chosen by the @DeliveryNoteID parameter, not by concatenation.
            strSQL = "select " &
                       " DOKLADY_Prijemky.ID as DeliveryNoteID , " &
                       " ISNULL(DOKLADY_Prijemky.Cislo,'') as Number,  " &
                       " ISNULL(SIDLO.ADR_Nazev ,'') as DistributorName, " &
                       " ISNULL(SIDLO.ADR_Ulice ,'') as DistributorAddress1, " &
                       " ISNULL(SIDLO.ADR_Mesto , '') as DistributorAddress2, " &
                       " ISNULL(SIDLO.ADR_PSC , '') as DistributorAddress3, " &
                       " ISNULL( SIDLO.ADR_Stat , '') as DistributorAddress4, " &
                       " ISNULL(SIDLO.ICO,'') as DistributorRegNo1," &
                       " ISNULL(SIDLO.DIC ,'') as DistributorVATNo," &
                       " ISNULL(SIDLO.ICDPH ,'') as DistributorRegNo2," &
                       " ISNULL(SYSTEM_Kontakty.ICO ,'') as CustomerRegNo1 , " &
                       " ISNULL(SYSTEM_Kontakty.DIC_2 ,'') as CustomerRegNo2," &
                       " ISNULL(SYSTEM_Kontakty.DIC ,'') as CustomerVATNo, " &
                       " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Nazev ,'') as CustomerName," &
                       " ISNULL(DOKLADY_Prijemky.ID_Objednatel,-1) as CustomerID_Internal," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Ulice,'') as CustomerAddress1," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Mesto,'')  as CustomerAddress2," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_ODB_PSC,'')  as CustomerAddress3," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_ODB_Stat,'') as CustomerAddress4," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Nazev ,'') as DeliveryName," &
                       " ISNULL(DOKLADY_Prijemky.ID_Prijemce, -1) as DeliveryID_Internal," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Ulice,'') as DeliveryAddress1," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Mesto,'')  as DeliveryAddress2," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_PSC,'')  as DeliveryAddress3," &
                       " ISNULL(DOKLADY_Prijemky.Adresa_PRJ_Stat,'') as DeliveryAddress4," &
                       " DOKLADY_Prijemky.Datum as DateCreated," &
                       " ISNULL(DOPRAVA_CIS_SeznamDoprav.NazevDopravy ,'') as TransportType," &
                       " ISNULL(SOUCET.Castka_Cizi,0 ) as Value ," &
                       " ISNULL(SOUCET.CastkasDPH_Cizi ,0) as ValueWithVAT," &
                       " ISNULL(DOKLADY_Prijemky.ID_Sklad,-1) as IDSklad," &
                       " ISNULL(DOKLADY_Prijemky.ID_Stredisko,-1) as IDStredisko, " &
                       " ISNULL(SKLADY.Name,'') as NazevSklad, " &
                       " ISNULL(STREDISKA.Nazev,'') as NazevStredisko, " &
                       " ISNULL(DOKLADY_Prijemky.Poznamka,'') as Poznamka" &
               " FROM DOKLADY_Prijemky" &
               " LEFT JOIN SYSTEM_KONTAKTY ON SYSTEM_KONTAKTY.ID=DOKLADY_Prijemky.ID_Objednatel " &
               " LEFT JOIN DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SeznamDoprav.ID = DOKLADY_Prijemky.ID_Doprava" &
               " LEFT JOIN (SELECT TOP 1 * FROM  GLOBAL_SidloFirmy ) SIDLO ON 1=1" &
               " LEFT JOIN (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve) as Castka ,Sum(Cena_Celkem_PoSleve_Cizi) as Castka_Cizi, " &
               " Sum(Cena_Celkem_PoSleve) + Sum(Cena_Celkem_DPH) as CastkasDPH, Sum(Cena_Celkem_PoSleve_Cizi) + Sum(Cena_Celkem_DPH_Cizi) as CastkasDPH_Cizi," &
               " ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET" &
               " ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka" &
               " LEFT JOIN PROVOZOVNY_CIS_Sklady SKLADY ON SKLADY.ID=DOKLADY_Prijemky.ID_Sklad" &
               " LEFT JOIN PROVOZOVNY_CIS_Strediska STREDISKA ON STREDISKA.ID=DOKLADY_Prijemky.ID_Stredisko" &
               " WHERE DOKLADY_Prijemky.ID = @DeliveryNoteID "


            Cmd = New SqlClient.SqlCommand(strSQL, Database.Connection)
            ' AddWithValue takes its SQL type from the .NET value, so the ID is sent as a string
            ' parameter and compared with DOKLADY_Prijemky.ID on the server.
            Cmd.Parameters.AddWithValue("@DeliveryNoteID", DeliveryNoteID)
            Reader = Cmd.ExecuteReader


            ' Only the first row is read; the WHERE on the primary ID yields at most one.
            If Reader.Read Then
                ' Both currency codes are fixed to MainCurrency.Zkratka, because this query
                ' selects neither ID_Mena nor ID_Mena_Cizi.
                DeliveryNote = New InterfaceDefinition.RALMETECInformation.DeliveryNote(Reader("DeliveryNoteID"),
                                                                                  Reader("Number"),
                                                                                  Reader("DistributorName"),
                                                                                  Reader("DistributorAddress1"),
                                                                                  Reader("DistributorAddress2"),
                                                                                  Reader("DistributorAddress3"),
                                                                                  Reader("DistributorAddress4"),
                                                                                  Reader("DistributorRegNo1"),
                                                                                  Reader("DistributorRegNo2"),
                                                                                  Reader("DistributorVATNo"),
                                                                                  Reader("CustomerRegNo1"),
                                                                                  Reader("CustomerRegNo2"),
                                                                                  Reader("CustomerVATNo"),
                                                                                  Reader("CustomerName"),
                                                                                  Reader("CustomerID_Internal"),
                                                                                  Reader("CustomerAddress1"),
                                                                                  Reader("CustomerAddress2"),
                                                                                  Reader("CustomerAddress3"),
                                                                                  Reader("CustomerAddress4"),
                                                                                  Reader("DeliveryName"),
                                                                                  Reader("DeliveryID_Internal"),
                                                                                  Reader("DeliveryAddress1"),
                                                                                  Reader("DeliveryAddress2"),
                                                                                  Reader("DeliveryAddress3"),
                                                                                  Reader("DeliveryAddress4"),
                                                                                  Reader("DateCreated"),
                                                                                  WorldRegions.Currency.MainCurrency.Zkratka,
                                                                                  WorldRegions.Currency.MainCurrency.Zkratka,
                                                                                  Reader("TransportType"),
                                                                                  Database.cSysnum(Reader("Value")),
                                                                                  Database.cSysnum(Reader("ValueWithVAT")),
                                                                                  Reader("IDSklad"),
                                                                                  Reader("NazevSklad"),
                                                                                  Reader("IDStredisko"),
                                                                                  Reader("NazevStredisko"),
                                                                                  Reader("Poznamka"))

                ' The items are loaded while this reader is still open on the connection, as in
                ' the list methods.
                DeliveryNote = GetDeliveryNoteDetail(DeliveryNote)
            End If

        Catch ex As Exception
            ' The error is logged and rethrown, so callers get an exception, not Nothing, when the
            ' query fails.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Throw ex
        Finally
            Database.Close(Reader, Cmd)
        End Try

        ' Nothing when the ID had no row; otherwise the note with its items appended.
        Return DeliveryNote

    End Function

End Class
