' Loads catalogue products for the given groups, with stock at the main stock, each configured
' branch stock and the distributors, and returns them in priority order. One SQL query is built
' from fixed text, a parameter for each group and a join for each branch stock in
' StockViewSetting.Items. Its ds and dsb columns are parsed by String2DS and String2DSB.
' Distributor quantities mapped to own stocks are then moved into those stocks. Each row gets a
' composite text key, and the SortedList order of those keys becomes the order of the returned
' result.
Imports System.Data.SqlClient
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition
Namespace NETCore.Produkty

    Public Class Produkty

        ''' <summary>
        ''' Načte katalog seznam zboží s DS a to včetně stavů na skladech (hlavním, ostatních prodejních mimo DS a určitelnými mimo DS i DS)
        ''' </summary>
        ''' <param name="GroupIDs"></param>
        ''' <param name="StockSetting"></param>
        ''' <param name="IDPartner"></param>
        ''' <param name="IDProvozovna"></param>
        ''' <param name="ProviderIDSklad"></param>
        ''' <returns></returns>
        Public Shared Function GetCatalogItemDetails_Priorized(ByVal GroupIDs As Collection, ByVal StockSetting As InterfaceDefinition.StockViewSetting, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal ProviderIDSklad As Integer) As CatalogItemDetailResult_Priorized
            ' Created only after the SQL text is complete and closed through Database.Close in the
            ' Finally block together with the reader.
            Dim iobjCommand As SqlClient.SqlCommand

            ' These flags are fixed to True here, so the distribution, purchase price and priority
            ' segments of the sort key are always built.
            Dim DebugPriceBucket As Boolean = True
            Dim DebugPriceBucket_Price As Boolean = True
            Dim DebugPriceBucket_Priorita As Boolean = True

            ' No groups means no WHERE condition can be built, so an empty result is returned
            ' before any SQL is built.
            If GroupIDs.Count = 0 Then
                Return New CatalogItemDetailResult_Priorized
            End If

            Dim strCommand As String = ""
            Dim GroupIDs_Where As String = ""
            Dim SqlParameters As New List(Of SqlClient.SqlParameter)
            Dim GroupIndex As Integer = 0

            ' Each group ID becomes its own numbered parameter, so no group value is placed in the
            ' SQL text.
            For Each IDGroup As Integer In GroupIDs
                GroupIDs_Where &= " ID_Parent=@IDGroup" & GroupIndex & " OR "
                SqlParameters.Add(New SqlClient.SqlParameter("@IDGroup" & GroupIndex, SqlDbType.Int) With {.Value = IDGroup})
                GroupIndex += 1
            Next

            ' Removes the trailing " OR " (4 characters). With two groups the result is "
            ' ID_Parent=@IDGroup0 OR  ID_Parent=@IDGroup1".
            GroupIDs_Where = Left(GroupIDs_Where, GroupIDs_Where.Length - 4)

            strCommand += ""
            strCommand += "select * from "
            strCommand += "("
            strCommand += "SELECT  Produkty.ID, produkty.archivace, "
            strCommand += "         Produkty.ID_Dodavatel, "
            strCommand += "         Produkty.ID_Parent as ID_Skupina, "
            strCommand += "         isnull(Produkty.Kod_Zbozi,'') as Kod_Produktu, "
            strCommand += "         isnull(Produkty.Cena_Nakupni,0.00) as NC, "
            ' The parent group's Priorita_Indiv decides the source: when it is 1 the product's own
            ' priority is used, otherwise the supplier's priority; a missing value becomes 0.
            strCommand += "            isnull(CASE WHEN isnull(Skupiny.Priorita_Indiv,0) = 1 THEN Produkty.Priorita ELSE SYSTEM_Kontakty.JeDodavatel_Priorita END, 0) as Priorita , "
            'MJ_FIFO HP
            strCommand += "            isnull(karty.MJ_FIFO,0.0) as MJ_FIFO_Hlavni, "
            ' @HlavniSkladID is added to the command only after the text is built, together with
            ' @IDPartner and @IDProvozovna.
            strCommand += "   isnull((SELECT NameEshop FROM PROVOZOVNY_CIS_Sklady with (nolock) WHERE ID=@HlavniSkladID),'') as NazevSkladu_Hlavni,"
            'MJ_FIFO pop
            For Each PobockovySklad As StockItem In StockSetting.Items
                ' Column aliases use the branch stock ID (MJ_FIFO_<ID>), and the reading loop
                ' looks them up by the same name.
                strCommand += " isnull(Sklad_" & PobockovySklad.ID & ".MJ_FIFO,0.0) as MJ_FIFO_" & PobockovySklad.ID & ", "
            Next

            'stav distribucního skladu
            If StockSetting.ViewDistributionStock Then
                ' This column exists only when ViewDistributionStock is set, so the reader may
                ' access it only under the same condition.
                strCommand += "   isnull(SkladDodavatele.MJ_Skladem,0.0) as MJ_Skladem_Dodavatel, "
            End If

            'zkratka dodavatele
            strCommand += "            SYSTEM_Kontakty.JeDodavatel_SkrytKdyzNeni_Eshop as SkrytPokudNeniSkladem , "
            ' When Eshop_IndivDod is 0 or NULL the supplier's e-shop abbreviation is used,
            ' otherwise the product's own text.
            strCommand += "            CASE WHEN isnull(Produkty.Eshop_IndivDod,0)= 0 THEN SYSTEM_Kontakty.JeDodavatel_ZkratkaEshop ELSE Produkty.Eshop_IndivDodText END as ZkratkaDodavatele, "
            strCommand += "            isnull(Basket.MJ,0.0) as BasketMJ, "
            ' FOR XML PATH('') joins one "partner;quantity|" piece per distributor for this
            ' product, e.g. "15;20|27;3|"; String2DS parses this format.
            strCommand += vbTab & vbTab & vbTab & "(select cast(id_partner as varchar) + ';' + cast(isnull(sum(mj_skladem),0) as varchar) + '|' from system_kontakty_dodavatele_stavskladu with(nolock) where id_produkt = Produkty.ID group by id_partner, id_produkt for xml path('')) ds "
            ' Same idea per distributor branch, keyed "partner_branch"; a missing branch becomes
            ' -1, e.g. "15_-1;4|". This subquery matches id_skupina rather than id_produkt.
            strCommand += vbTab & vbTab & vbTab & ", (select cast(id_partner as varchar) + '_' + cast(isnull(idpobocka,-1) as varchar) + ';' + cast(isnull(sum(mj_skladem),0) as varchar) + '|' from system_kontakty_dodavatele_stavskladu with(nolock) where id_skupina = Produkty.ID group by id_partner, idpobocka, id_skupina for xml path('')) dsb "
            'produkty
            strCommand += "FROM       (SELECT ID, ID_Parent, ID_Dodavatel,Priorita_Indiv,Priorita,Eshop_IndivDod,Eshop_IndivDodText, Kod_Zbozi, Cena_Nakupni, archivace  FROM SKLAD_Produkty with (nolock) WHERE " & GroupIDs_Where & " ) Produkty "
            ' Main stock availability is FIFO quantity minus reservations on the card of
            ' @HlavniSkladID.
            strCommand += "            Left Join (SELECT SKLAD_Karty.ID, SKLAD_Karty.ID_Produkt, isnull(SKLAD_Karty.MJ_FIFO,0.0) - isnull(SKLAD_Karty.MJ_Rezervace,0.0) as MJ_FIFO FROM SKLAD_Karty with (nolock) WHERE sklad_karty.ID_Sklad=@HlavniSkladID) Karty ON Karty.ID_Produkt=Produkty.ID "
            'stav pobockovych
            Dim SkladIndex As Integer = 0
            For Each PobockovySklad As StockItem In StockSetting.Items
                ' Each branch stock gets its own derived table aliased Sklad_<ID>, summing FIFO
                ' minus reservations over level-2 products for parameter @IDSklad<n>.
                strCommand += "       LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID as ID_Produkt FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN (SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=@IDSklad" & SkladIndex & ") SkladKarty  ON SkladKarty.ID_Produkt=Produkty.ID  GROUP BY Produkty.ID) Sklad_" & PobockovySklad.ID & " ON Sklad_" & PobockovySklad.ID & ".ID_Produkt=Produkty.ID"
                SqlParameters.Add(New SqlClient.SqlParameter("@IDSklad" & SkladIndex, SqlDbType.Int) With {.Value = PobockovySklad.ID})
                SkladIndex += 1
            Next

            'stav distribucního skladu
            If StockSetting.ViewDistributionStock Then
                ' The distribution total sums all distributor stock rows per product, regardless
                ' of partner.
                strCommand += "            Left Join "
                strCommand += "            (SELECT SUM(MJ_Skladem) as MJ_Skladem ,ID_Produkt FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Produkt) SkladDodavatele ON SkladDodavatele.ID_Produkt=Produkty.ID "
            End If

            'zkratky dodavatele
            strCommand += "            Left Join "
            strCommand += "            SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel"

            strCommand += "            Left Join "
            ' Self-join to read the parent group's Priorita_Indiv used by the Priorita column.
            strCommand += "   (SELECT ID, Priorita_Indiv FROM SKLAD_Produkty with (nolock)) Skupiny"
            strCommand += "   ON Skupiny.ID=Produkty.ID_Parent"


            'basket terminalove obj
            strCommand += "            LEFT JOIN   (SELECT isnull(Sum(MJ_Objednano),0.0) as MJ , ID_Produkt FROM (SELECT * FROM SHOP_Basket with (nolock) WHERE ID_Distributor=-1 AND ID_Objednavka=-1 AND ID_Zakaznik=@IDPartner AND ID_Zakaznik_Provozovna=@IDProvozovna) Basket GROUP BY ID_Produkt) Basket "
            strCommand += "            ON Basket.ID_Produkt=Produkty.ID "

            ' The outer select sorts rows by priority descending, but the final order comes from
            ' the result keys.
            strCommand += ") dtbl order by priorita desc "
            strCommand += "  "
            iobjCommand = New SqlClient.SqlCommand(strCommand, Database.Connection)
            iobjCommand.Parameters.AddRange(SqlParameters.ToArray())
            iobjCommand.Parameters.Add("@HlavniSkladID", SqlDbType.Int).Value = StockSetting.HlavniSkladID
            iobjCommand.Parameters.Add("@IDPartner", SqlDbType.Int).Value = IDPartner
            iobjCommand.Parameters.Add("@IDProvozovna", SqlDbType.Int).Value = IDProvozovna
            Dim ReturnData As SqlClient.SqlDataReader = iobjCommand.ExecuteReader
            Dim Result As New SortedList(Of String, CatalogItemDetail)

            Try
            Do While ReturnData.Read

                Dim result_key As String = ""
                Dim ZboziProdejniDispozice, ZboziProdejniDispoziceProvider As Decimal
                ZboziProdejniDispozice = 0
                ZboziProdejniDispoziceProvider = 0

                ' Appending an empty string turns DBNull into "", which Val reads as 0, so a NULL
                ' archive flag means not archived.
                Dim iArchivovat As Boolean = Val(ReturnData!Archivace & String.Empty) = 1
                Dim iID_Dodavatel As Integer = Val(ReturnData!ID_Dodavatel & "")
                Dim MJSklademDodavatela As Double = 0.0
                If StockSetting.ViewDistributionStock Then
                    ' isnull in the SQL guarantees a number here, so the direct cast cannot meet
                    ' DBNull.
                    MJSklademDodavatela = CType(ReturnData("MJ_Skladem_Dodavatel"), Double)
                End If


                'zboziProdejniDispozice  - menami na stav prislusneho skladu (distributor/pobocka) ktery je aktu. provider
                If ProviderIDSklad = StockSetting.HlavniSkladID Then
                    ZboziProdejniDispozice = CType(ReturnData("MJ_FIFO_Hlavni"), Decimal)

                Else
                    Dim PobockovySkladExists As Boolean = False
                    For Each PobockovySklad As StockItem In StockSetting.Items
                        If ProviderIDSklad = PobockovySklad.ID Then
                            ZboziProdejniDispozice = CType(ReturnData("MJ_FIFO_" & PobockovySklad.ID), Decimal)
                            PobockovySkladExists = True
                            Exit For
                        End If
                    Next
                    If PobockovySkladExists = False Then
                        ZboziProdejniDispozice = CType(ReturnData("MJ_FIFO_Hlavni"), Decimal)
                    End If
                End If


                ' Captured before ZboziProdejniDispozice is recomputed below, so the "_2"/"_3" key
                ' choice reflects the stock read from the query, before distributor quantities are
                ' added.
                Dim ZeroDispozice As Boolean = ZboziProdejniDispozice = 0
                Dim DSDispozice As Boolean = False

                ' Archived products are skipped only when distribution stock plus provider stock
                ' is zero or less; archived items still in stock are kept.
                If iArchivovat And (MJSklademDodavatela + ZboziProdejniDispozice) <= 0.0 Then
                Else
                    ' SkrytPokudNeniSkladem becomes True only when its value reads as exactly 1;
                    ' BasketMJ goes through Database.cSysnum.
                    Dim CatalogItemDetailInfo As New CatalogItemDetail(ReturnData!ID_Skupina, ReturnData!ID, ReturnData!Kod_Produktu & String.Empty, ReturnData!ZkratkaDodavatele & String.Empty, IIf(Val(ReturnData!SkrytPokudNeniSkladem & "") = 1, True, False), Database.cSysnum(ReturnData!BasketMJ & ""))
                    CatalogItemDetailInfo.StavySkladu.Sklad_Hlavni_ID = StockSetting.HlavniSkladID
                    CatalogItemDetailInfo.StavySkladu.Sklad_Hlavni_Dispozice = Database.cSysnum(ReturnData!MJ_FIFO_Hlavni & "")
                    CatalogItemDetailInfo.StavySkladu.Sklad_Hlavni_Nazev = Trim(ReturnData!NazevSkladu_Hlavni & "")
                    ' Cleared first so Sklady holds exactly the configured branch stocks, each
                    ' added once under its own ID.
                    CatalogItemDetailInfo.StavySkladu.Sklady.Clear()

                    For Each PobockovySklad As StockItem In StockSetting.Items
                        CatalogItemDetailInfo.StavySkladu.Sklady.Add(PobockovySklad.ID, CType(ReturnData("MJ_FIFO_" & PobockovySklad.ID), Double))
                    Next


                    'STAVY SKLADU DODAVATELA
                    CatalogItemDetailInfo.StavySkladu.SkladyDS.Clear()
                    Dim ds As String = ReturnData!ds & String.Empty
                    CatalogItemDetailInfo.StavySkladu.SkladyDS = String2DS(ds)
                    Dim dsb As String = ReturnData!dsb & String.Empty
                    CatalogItemDetailInfo.StavySkladu.SkladyDSB = String2DSB(dsb)
                    If StockSetting.ViewDistributionStock Then
                        CatalogItemDetailInfo.StavySkladu.Sklad_Dodavatel_Dispozice = CType(ReturnData("MJ_Skladem_Dodavatel"), Double)
                    End If


                    ' Moves stock of distributors mapped in Distributor2Stock into the mapped
                    ' stock: adds to Sklady, subtracts from the distribution total and zeroes the
                    ' distributor entry. For example, 3 units of partner 27 mapped to stock 5
                    ' raise Sklady(5) by 3 and lower Sklad_Dodavatel_Dispozice by 3.
                    If CatalogItemDetailInfo.StavySkladu.SkladyDS.Count > 0 Then
                        ' Keys are copied first because assigning SkladyDS values during
                        ' enumeration of its Keys would invalidate the enumerator.
                        Dim listIDPartnerDistributor As New List(Of Integer)
                        For Each idPartnerDistributor As Integer In CatalogItemDetailInfo.StavySkladu.SkladyDS.Keys
                            listIDPartnerDistributor.Add(idPartnerDistributor)
                        Next
                        For Each idPartnerDistributor As Integer In listIDPartnerDistributor
                            If StockSetting.Distributor2Stock.ContainsKey(idPartnerDistributor) Then
                                Dim idSklad As Integer = StockSetting.Distributor2Stock(idPartnerDistributor)

                                Dim stav_dodavatel As Decimal = CatalogItemDetailInfo.StavySkladu.SkladyDS(idPartnerDistributor)

                                CatalogItemDetailInfo.StavySkladu.Sklady(idSklad) = CatalogItemDetailInfo.StavySkladu.Sklady(idSklad) + stav_dodavatel
                                CatalogItemDetailInfo.StavySkladu.Sklad_Dodavatel_Dispozice = CatalogItemDetailInfo.StavySkladu.Sklad_Dodavatel_Dispozice - stav_dodavatel

                                CatalogItemDetailInfo.StavySkladu.SkladyDS(idPartnerDistributor) = 0
                                DSDispozice = True
                            End If
                        Next
                    End If

                    'STAVY SKLADU DODAVATELA MIMO ESHOP DO VLASTNICH POBOCEK DISTRIBUTORA
                    If CatalogItemDetailInfo.StavySkladu.SkladyDSB.Count > 0 Then
                        Dim listIDPartnerDistributorBranch As New List(Of String)
                        For Each idPartnerDistributorBranch As String In CatalogItemDetailInfo.StavySkladu.SkladyDSB.Keys
                            listIDPartnerDistributorBranch.Add(idPartnerDistributorBranch)
                        Next
                        For Each idPartnerDistributorBranch As String In listIDPartnerDistributorBranch
                            If StockSetting.DistributorBranch2Stock.ContainsKey(idPartnerDistributorBranch) Then
                                Dim idSklad As Integer = StockSetting.DistributorBranch2Stock(idPartnerDistributorBranch)

                                Dim stav_dodavatel As Decimal = CatalogItemDetailInfo.StavySkladu.SkladyDSB(idPartnerDistributorBranch)

                                CatalogItemDetailInfo.StavySkladu.Sklady(idSklad) = CatalogItemDetailInfo.StavySkladu.Sklady(idSklad) + stav_dodavatel
                                CatalogItemDetailInfo.StavySkladu.Sklad_Dodavatel_Dispozice = CatalogItemDetailInfo.StavySkladu.Sklad_Dodavatel_Dispozice - stav_dodavatel

                                CatalogItemDetailInfo.StavySkladu.SkladyDSB(idPartnerDistributorBranch) = 0
                                DSDispozice = True
                            End If
                        Next
                    End If


                    'doplneni provider stavu
                    Try
                        ' Provider stock is reread after the transfers so it includes moved
                        ' distributor quantities; if the lookup throws, 0 is used.
                        ZboziProdejniDispozice = CatalogItemDetailInfo.StavySkladu.Sklady(ProviderIDSklad)
                    Catch
                        ZboziProdejniDispozice = 0
                    End Try

                    'stav ostatnich skladu vc. distributoru 
                    Try
                        ' Any exception from this call leaves the value at 0.
                        ZboziProdejniDispoziceProvider = CatalogItemDetailInfo.StavySkladu.StavOstatnichSkladuMimoDS(ProviderIDSklad, StockSetting)
                    Catch
                        ZboziProdejniDispoziceProvider = 0
                    End Try

                    'TVORBA KLICE VE tvaru: 'ZD_DS_ProdejniDispozice_FiltrPrevodCeny_NazevUpr'
                    'TVORBA PRICE BUCKETU
                    'ZD
                    result_key &= IIf(ZboziProdejniDispozice > 0, "1".PadLeft(6, "0"), "9".PadLeft(6, "0"))

                    'DS_ProdejniDispozice
                    If DSDispozice = False Then
                        result_key &= "_1"
                    Else
                        If Not ZeroDispozice Then
                            result_key &= "_2"
                        Else
                            result_key &= "_3"
                        End If
                    End If

                    'PREVOD
                    If DebugPriceBucket Then
                        result_key &= "_" & IIf(MJSklademDodavatela > 0, "1".PadLeft(6, "0"), "9".PadLeft(6, "0"))
                    Else
                        result_key &= "_" & "9".PadLeft(6, "0")
                    End If

                    ' The price segment is present only when NC is positive. 12.5 formats as
                    ' "12.50" and pads to "00012.50".
                    If (DebugPriceBucket_Price And ReturnData!NC > 0) Then
                        result_key &= "_" & Format(ReturnData!NC, "#0.00").ToString.PadLeft(8, "0")
                    End If

                    'PRIORITA
                    If DebugPriceBucket_Priorita Then
                        ' Subtracting from 10000 makes higher priorities sort first: priority 30
                        ' gives "009970" and priority 50 gives "009950".
                        result_key &= "_" & (10000 - (ReturnData!Priorita)).ToString.PadLeft(6, "0") 'odecti od 10000 aby poradi bylo od nejvetsi priority -> nejmensi
                    End If
                    ' The padded product ID ends the key, so keys stay unique per product and
                    ' equal prefixes sort by ID.
                    result_key &= "_" & ReturnData!ID.ToString.PadLeft(10, "0")
                    ' A key that is already present is ignored, so a repeated product row is kept
                    ' only once.
                    If Not Result.ContainsKey(result_key) Then
                        Result.Add(result_key, CatalogItemDetailInfo)
                    End If
                End If
            Loop
            Finally
                ' Runs even if reading or parsing throws, so the reader and command are closed on
                ' every path.
                Database.Close(ReturnData, iobjCommand)
            End Try

            Dim objResult As New CatalogItemDetailResult_Priorized
            ' SortedList enumerates values in ascending key order, which gives the priority order
            ' of the result.
            For Each ProductDetail As CatalogItemDetail In Result.Values
                objResult.Add(ProductDetail)
            Next

            Return objResult
        End Function

        ''' <summary>
        ''' Parsuje stringovy output stavu skladu na sorted list
        ''' </summary>
        ''' <param name="ds"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Shared Function String2DS(ByVal ds As String) As SortedList(Of Integer, Double)
            ' Parses "partner;quantity|..." into a partner-to-quantity list. Rows without exactly
            ' two cells are skipped. "15;20|27;3|" gives {15:20, 27:3}, and an empty string gives
            ' an empty list.
            Dim result As New SortedList(Of Integer, Double)
            Try
                ' RemoveEmptyEntries drops the empty piece after the trailing "|".
                Dim arrRows As String() = ds.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)

                If Not arrRows Is Nothing AndAlso arrRows.Length > 0 Then

                    For Each sRow As String In arrRows
                        Dim arrCells As String() = sRow.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
                        If Not arrCells Is Nothing AndAlso arrCells.Length = 2 Then
                            ' Val reads leading digits with "." as the decimal separator and
                            ' yields 0 for non-numeric text.
                            Dim idPartnerDistributor As Integer = Val(arrCells(0))
                            Dim amount As Double = Val(arrCells(1))
                            ' Add throws on a duplicate partner; the catch then discards
                            ' everything parsed so far.
                            result.Add(idPartnerDistributor, amount)
                        End If
                    Next

                End If
            Catch ex As Exception
                ' On any parsing error the whole result is replaced with an empty list rather than
                ' a partial one.
                result = New SortedList(Of Integer, Double)
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Parsuje stringovy output stavu skladu na sorted list
        ''' </summary>
        ''' <param name="dsb">string ve tvaru IDPARTNER_IDPOBOCKA:MJ_SKLADEM</param>
        ''' <returns>Classa se zvlast na empty BRANCH (-1) a plnou vetev (>-1)</returns>
        ''' <remarks></remarks>
        Private Shared Function String2DSB(ByVal dsb As String) As SortedList(Of String, Double)
            ' Parses "partner_branch;quantity|..." rows and keeps the "partner_branch" text as the
            ' key, e.g. "15_-1;4|" gives {"15_-1":4}. These keys match DistributorBranch2Stock.
            Dim result As New SortedList(Of String, Double)
            Try
                Dim arrRows As String() = dsb.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)

                If Not arrRows Is Nothing AndAlso arrRows.Length > 0 Then

                    For Each sRow As String In arrRows
                        Dim arrCells As String() = sRow.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
                        Dim key As String
                        Dim amount As Double
                        If Not arrCells Is Nothing AndAlso arrCells.Length = 2 Then
                            ' The key is not split or validated; it must match the text form
                            ' produced by the dsb subquery.
                            key = arrCells(0)
                            amount = Val(arrCells(1))
                            result.Add(key, amount)
                        End If
                    Next

                End If
            Catch ex As Exception
                ' As in String2DS, a duplicate key or other error yields an empty list.
                result = New SortedList(Of String, Double)
            End Try
            Return result
        End Function

    End Class
End Namespace

Namespace NETCore.Produkty
''' <summary>
''' Holds a single module-level field, visible across the assembly because it is declared Friend.
''' </summary>
Public Module IxlezaInterfaceClass_Skupina

#Region "Interni objekt"

    ''' <summary>
    ''' Typed as Object and initialised to Nothing; code reading it must handle Nothing before use.
    ''' </summary>
    Friend iInterfaceClass_Skupina As Object = Nothing

#End Region


End Module
End Namespace
