' Loads the price actions that are currently valid, with their special items, conditions and bonus
' items, and works out what a given partner may still claim from them. GetActiveSpecItems builds
' the Action, ActionSpecItem and condition tree from the database and attaches bonus items through
' GetSpecItemBonusItems. GetAvailableSpecItems joins that tree with the partner's usage rows from
' GetActiveSpecItemsUsed and checks basket and order quantities through VerifySpecialItems. It
' then drops special items already drawn. SetActionSpecStatus writes the partner's accept, reject
' or drawn state back. GetSelectedSpecItems2BasketContent turns accepted items into bonus basket
' lines, and CloseActionItems closes action rows for goods with no stock.
Imports System.Text
Imports Core.Shared.NETCore.Produkty.Produkt
Imports Core.Shared.NETCore.Produkty.Skupina
Imports Core.Shared.NETCore.Produkty.Struktura
Imports Core.Shared.NETCore.Sklad.SkladoveKarty
Imports InterfaceDefinition
Imports InterfaceDefinition.Marketing
Imports InterfaceDefinition.Marketing.CenoveAkce
Imports InterfaceDefinition.Marketing.Enums

Namespace NETCore.Marketing

    ''' <summary>
    ''' Stateless: every member is Shared, and each method opens its own command on
    ''' Database.Connection and releases it through Database.Close.
    ''' </summary>
    Public Class CenoveAkce

#Region "Actions"
        ''' <summary>
        ''' Returns actions valid right now, keyed by action ID, keeping only rows the partner is
        ''' allowed. Each joined row adds at most one action, one special item and one condition to
        ''' the tree. On an exception the list built so far is returned, not an empty one.
        ''' </summary>
        Public Shared Function GetActiveSpecItems(IDPartner As Integer) As SortedList(Of Integer, Action)
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Database.Connection
            Dim lst As New SortedList(Of Integer, Action)
            Dim rd As SqlClient.SqlDataReader = Nothing
            Try
                ' Joins action, special item, condition and this partner's state row. The WHERE
                ' keeps only actions whose date range contains GETDATE() and rows that have a
                ' condition, so special items without any condition never appear. Povoleno is 1
                ' when the partner state is Yes, or when it is NotDefined and the action does not
                ' require partner confirmation. It is 0 otherwise. A partner with no state row
                ' gets -1 from isnull, which falls to ELSE 0 unless an enum value equals -1.
                cmd.CommandText = _
                    "Select		" & _
                    "			SKLAD_Produkty_Akce.ID, 			" & _
                    "			SKLAD_Produkty_Akce.Datum_Od , 			" & _
                    "			SKLAD_Produkty_Akce.Datum_Do , 			" & _
                    "			SKLAD_Produkty_Akce.Nazev , 			" & _
                    "			SKLAD_Produkty_Akce_SPEC.ID as SpecItemID, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC.Nazev as SpecItemName, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC.Popis as SpecItemDescr, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC.IDEvaluation  as SpecItemEval, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC.PartnerMustConfirm  as SpecItemConfirm, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC.HideCondition as SpecItemHideCondition, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC_Podminky.ID as SpecItemConditionID, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC_Podminky.ID_Typ as SpecItemConditionIDTyp, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC_Podminky.IDSkupina as  SpecItemConditionIDGroup, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC_Podminky.IDPSkupina as  SpecItemConditionIDPGroup, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC_Podminky.IDPPodskupina as  SpecItemConditionIDPSubgroup, 			" & _
                    "			SKLAD_Produkty_Akce_SPEC_Podminky.Mnozstvi as  SpecItemConditionQty, " & _
                    "           CASE WHEN SKLAD_Produkty_Akce.Potvrdit_Odberatele=1 AND isnull(StavAkceOdberatel.Stav,-1) = " & PartnerActionEvaluation.NotDefined & " THEN 0 " & _
                    "                WHEN SKLAD_Produkty_Akce.Potvrdit_Odberatele=0 AND isnull(StavAkceOdberatel.Stav,-1) = " & PartnerActionEvaluation.NotDefined & " THEN 1 " & _
                    "                WHEN isnull(StavAkceOdberatel.Stav,-1) = " & PartnerActionEvaluation.Yes & " THEN 1 " & _
                    "                WHEN isnull(StavAkceOdberatel.Stav,-1) = " & PartnerActionEvaluation.No & " THEN 0  " & _
                    "				ELSE 0 " & _
                    "           END as Povoleno" & _
                    " FROM		SKLAD_Produkty_Akce with (nolock) " & _
                    "			LEFT JOIN " & _
                    "			SKLAD_Produkty_Akce_SPEC with (nolock) ON  SKLAD_Produkty_Akce_SPEC.IDAkce=SKLAD_Produkty_Akce.ID  " & _
                    "			LEFT JOIN " & _
                    "			SKLAD_Produkty_Akce_SPEC_Podminky with (nolock)  ON  SKLAD_Produkty_Akce_SPEC_Podminky.ID_Spec = SKLAD_Produkty_Akce_SPEC.ID " & _
                    "           LEFT JOIN  " & _
                    "           (SELECT ID, ID_Akce, Stav FROM SKLAD_Produkty_Akce_Odberatele with (nolock) WHERE  ID_Kontakt=@IDPartner) StavAkceOdberatel ON SKLAD_Produkty_Akce.ID = StavAkceOdberatel.ID_Akce" & _
                    " where		SKLAD_Produkty_Akce.Datum_Od<=GETDATE() and SKLAD_Produkty_Akce.Datum_Do>=GETDATE() and SKLAD_Produkty_Akce_SPEC_Podminky.ID is not null " & _
                    "				"
                ' The partner ID is used only inside the derived table, so other partners' state
                ' rows never join.
                cmd.Parameters.AddWithValue("@IDPartner", IDPartner)

                Dim ID As Integer
                Dim IDSkupinaPSkupina, IDSkupinaPPodskupina, IDSkupinaSkupina As Integer
                Dim Mnozstvi As Double
                Dim Kod As String, Znacka As String, Nazev As String
                ' The reader returns one row per condition, so one action and one special item
                ' repeat across many rows.
                rd = cmd.ExecuteReader

                While rd.Read
                    ' Val yields the numeric Povoleno, and any nonzero value counts as True, so
                    ' rows with 0 are skipped entirely.
                    If Val("" & rd.Item("Povoleno")) Then

                        ' An action is created only the first time its ID appears; later rows for
                        ' the same action reuse it.
                        If Not lst.ContainsKey(CInt(rd.Item("ID"))) Then
                            lst.Add(CInt(rd.Item("ID")), New Action(CInt(rd.Item("ID")), CDate(rd.Item("Datum_Od")), CDate(rd.Item("Datum_Do")), Trim("" & rd.Item("Nazev")), CBool(rd.Item("SpecItemHideCondition"))))
                        End If
                        ' The With block works on the stored Action instance, so special items
                        ' added below end up inside the returned list.
                        With lst(CInt(rd.Item("ID")))


                            ' Special items are deduplicated by their own ID within the action, in
                            ' the same way actions are deduplicated by action ID.
                            If Not .SpecItems.ContainsKey(CInt(rd.Item("SpecItemID"))) Then
                                .SpecItems.Add(CInt(rd.Item("SpecItemID")),
                                               New ActionSpecItem(CInt(rd.Item("SpecItemID")), CInt(rd.Item("ID")),
                                                                  Trim("" & rd.Item("SpecItemName")),
                                                                  Trim("" & rd.Item("SpecItemDescr")),
                                                                  CType(Val("" & rd.Item("SpecItemEval")),
                                                                        SpecItemEvaluationTypes),
                                                                  IIf(Val("" & rd.Item("SpecItemConfirm")) = 1, True,
                                                                      False),
                                                                  Val(rd.Item("SpecItemHideCondition") > 0)))
                            End If

                            ' Conditions hang under the special item fetched here, so a condition
                            ' row attaches to the right item even when rows arrive interleaved.
                            With .SpecItems(CInt(rd.Item("SpecItemID")))

                                ' Condition IDs are unique per special item; a repeated ID keeps
                                ' the first row's data.
                                If Not .Conditions.ContainsKey(CInt(rd.Item("SpecItemConditionID"))) Then


                                    ID = Val("" & rd.Item("SpecItemConditionID"))

                                    IDSkupinaPSkupina = Val("" & rd.Item("SpecItemConditionIDPGroup"))
                                    IDSkupinaPPodskupina = Val("" & rd.Item("SpecItemConditionIDPSubgroup"))
                                    IDSkupinaSkupina = Val("" & rd.Item("SpecItemConditionIDGroup"))
                                    ' The quantity threshold goes through Database.cSysnum rather
                                    ' than Val, matching how other numeric text is parsed in this
                                    ' class.
                                    Mnozstvi = Database.cSysnum("" & rd.Item("SpecItemConditionQty"))


                                    ' The condition type selects the constructor. Type 0 names a
                                    ' single group with code, brand and name. Any other type names
                                    ' a product group plus subgroup pair, checked by
                                    ' VerifySpecialItems against SKLAD_Produkty membership.
                                    Select Case CInt(Val("" & rd.Item("SpecItemConditionIDTyp")))

                                        ' Type 0: code, brand and display name are looked up from
                                        ' the group ID through the Skupina helpers.
                                        Case 0

                                            Kod = KodSkupiny(IDSkupinaSkupina)
                                            Znacka = Core.Shared.NETCore.Produkty.Skupina.Znacka(IDSkupinaSkupina)
                                            Nazev = Core.Shared.NETCore.Produkty.Skupina.Nazev(IDSkupinaSkupina, False, True)

                                            .Conditions.Add(CInt(rd.Item("SpecItemConditionID")),
                                                            New ActionSpecItemCondition(ID, IDSkupinaSkupina, Mnozstvi, Kod, Znacka, Nazev))

                                        ' Any non-zero type: only the names of the group and
                                        ' subgroup are resolved, and the subgroup lookup gets ""
                                        ' as its second argument.
                                        Case Else
                                            Dim nazPSkupina As String, nazPPodSkupina As String
                                            nazPSkupina = NazevSkupiny(IDSkupinaPSkupina)
                                            nazPPodSkupina = Core.Shared.NETCore.Produkty.Struktura.NazevPodskupiny(IDSkupinaPPodskupina, "")

                                            .Conditions.Add(CInt(rd.Item("SpecItemConditionID")),
                                                            New ActionSpecItemCondition(ID, IDSkupinaPSkupina, IDSkupinaPPodskupina, Mnozstvi, nazPSkupina, nazPPodSkupina))

                                    End Select


                                End If
                                ' Bonus items are loaded from the database for the current special
                                ' item each time a row for it is read. The assignment replaces the
                                ' whole collection rather than merging into it.
                                .BonusItems = GetSpecItemBonusItems(.ID)
                            End With


                        End With

                    End If
                End While
                rd.Close()
                ' The reader is closed here on success, and Database.Close in Finally handles both
                ' the success and failure paths.
                Return lst
            Catch ex As Exception
                ' Errors are reported through ErrorHandler and swallowed. Callers cannot tell a
                ' failed load from a partial one.
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                Return lst
            Finally
                Database.Close(rd, cmd)
            End Try

        End Function

        ''' <summary>
        ''' Reads the bonus lines of one special item, keyed by bonus row ID. The code, brand and
        ''' name of each line's group are resolved through the same Skupina helpers used for type 0
        ''' conditions.
        ''' </summary>
        Private Shared Function GetSpecItemBonusItems(IDSpecItem As Integer) As SortedList(Of Integer, ActionSpecItemBonusItem)

            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Database.Connection
            Dim lst As New SortedList(Of Integer, ActionSpecItemBonusItem)
            Dim rd As SqlClient.SqlDataReader = Nothing
            Try
                ' Every column is selected because the constructor below reads Mnozstvi, Cena and
                ' ID_Typ by name alongside IDSkupina.
                cmd.CommandText = _
                    "select		* " & _
                    " FROM		SKLAD_Produkty_Akce_SPEC_Polozky with (nolock) " & _
                    " where		ID_Spec=@IDSpecItem " & _
                    "				"
                cmd.Parameters.AddWithValue("@IDSpecItem", IDSpecItem)


                Dim IDSkupina As Integer
                Dim Kod As String, Znacka As String, Nazev As String
                rd = cmd.ExecuteReader

                While rd.Read
                    ' A repeated row ID is ignored, so the first occurrence wins.
                    If Not lst.ContainsKey(CInt(rd.Item("ID"))) Then

                        ' CInt is used here, so a NULL IDSkupina throws and ends the loop through
                        ' the Catch. The Catch returns the rows collected so far.
                        IDSkupina = CInt(rd.Item("IDSkupina"))

                        Kod = KodSkupiny(IDSkupina)
                        Znacka = Core.Shared.NETCore.Produkty.Skupina.Znacka(IDSkupina)
                        Nazev = Core.Shared.NETCore.Produkty.Skupina.Nazev(IDSkupina, False, True)


                        ' Quantity, price and type are passed as raw reader values, so any
                        ' conversion happens inside ActionSpecItemBonusItem.
                        lst.Add(CInt(rd.Item("ID")),
                                New ActionSpecItemBonusItem(CInt(rd.Item("ID")), CInt(rd.Item("IDSkupina")), rd.Item("Mnozstvi"), rd.Item("Cena"), rd.Item("ID_Typ"), Kod, Znacka, Nazev))

                    End If
                End While
                rd.Close()
                Return lst
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                Return lst
            Finally
                Database.Close(rd, cmd)
            End Try

        End Function

        ''' <summary>
        ''' Fixed exchange rate stored for an action and currency pair.
        ''' </summary>
        Public Shared ReadOnly Property PevnyKurz(IDAkce As Integer, IDMena As Integer) As Double
            Get
                Dim cmd As New SqlClient.SqlCommand("SELECT Kurz FROM SKLAD_Produkty_Pevnekurzy_Akce where IDAkce=@IDAkce AND IDMena=@IDMena", Database.Connection)
                cmd.Parameters.AddWithValue("@IDAkce", IDAkce)
                cmd.Parameters.AddWithValue("@IDMena", IDMena)
                Dim Kurz As Double = Database.cSysnum("" & cmd.ExecuteScalar)
                Database.Close(cmd)
                ' A parsed rate of 0 is replaced by 1.0, so multiplying by the result leaves
                ' amounts unchanged instead of zeroing them.
                If Kurz = 0.0 Then
                    Return 1.0
                Else : Return Kurz
                End If
            End Get
        End Property

        ''' <summary>
        ''' Stock restriction of an action, read from OnlyOnStockID.
        ''' </summary>
        Public Shared ReadOnly Property IDSklad(IDAkce As Integer) As Integer
            Get
                Dim cmd As New SqlClient.SqlCommand("SELECT OnlyOnStockID FROM SKLAD_Produkty_Akce where ID=@IDAkce ", Database.Connection)
                cmd.Parameters.AddWithValue("@IDAkce", IDAkce)
                Dim ID As Integer = Val("" & cmd.ExecuteScalar)
                Database.Close(cmd)
                ' A parsed 0 becomes -1, the value CloseActionItems documents as meaning all
                ' stocks.
                If ID = 0 Then

                    Return -1
                Else : Return ID
                End If
            End Get
        End Property

#End Region


        ''' <summary>
        ''' Metoda nase zda existuje polozka cenove akce pro konktretni produkt a pokud je MJ se skladem = 0 - uzavre cenovou polozku (nelze ji objednat)
        ''' </summary>
        ''' <param name="IDProdukt">Produkt na ktery existuje polozka cenove akce predane v argumentu</param>
        ''' <param name="IDSklad">Produkt pro sklad ve kterem se ma prover MJ (pokud je -1, pak je produkt skladem ve vsech skladech)</param>
        Public Shared Sub CloseActionItems(IDProdukt As Integer, IDSklad As Integer)

            Dim cmd As New SqlClient.SqlCommand()
            cmd.Connection = Database.Connection

            Try

                ' The product is resolved to its group first, and the group ID is what the UPDATE
                ' below matches against.
                Dim IDSkupina As Integer = Core.Shared.NETCore.Produkty.Produkt.IDSkupina(IDProdukt)


                ' Products without a positive group ID are left alone and no SQL runs.
                If IDSkupina > 0 Then


                    Dim IDSkladovaKarta As Integer = Karta.GetID(IDProdukt, IDSklad, False)
                    ' For IDSklad below 1, such as -1, the third argument is True. That asks
                    ' MJSkladem for the quantity across all stocks instead of the single stock.
                    Dim MJSklad As Double = Skupina.MJSkladem(IDSkupina, IDSklad, IIf(IDSklad < 1, True, False), False)


                    ' Only an exact zero closes items. Any positive or negative stock quantity
                    ' leaves them open.
                    If MJSklad = 0 Then

                        ' Marks matching action items as closed. ClosedDate is set only when the
                        ' row was not already closed, so re-running keeps the first close time.
                        ' The WHERE conditions on SKLAD_Produkty_Akce make the LEFT JOIN behave as
                        ' an inner join, so only actions flagged OnlyOnStock for exactly this
                        ' stock ID are touched.
                        cmd.CommandText =
                            "UPDATE		" & vbCrLf &
                            "			SKLAD_Produkty_Akce_Polozky SET		" & vbCrLf &
                            "					Closed=1, " & vbCrLf &
                            "					ClosedDate = CASE WHEN isnull(Closed,0)=0 THEN GetDate() ELSE ClosedDate END" & vbCrLf &
                            "			FROM	" & vbCrLf &
                            "			SKLAD_Produkty_Akce_Polozky " & vbCrLf &
                            "					LEFT JOIN " & vbCrLf &
                            "					SKLAD_Produkty_Akce ON SKLAD_Produkty_Akce_Polozky.ID_Akce=SKLAD_Produkty_Akce.ID" &
                            vbCrLf &
                            "			WHERE		" & vbCrLf &
                            "			SKLAD_Produkty_Akce_Polozky.ID_Produkt=@IDSkupina AND " & vbCrLf &
                            "					SKLAD_Produkty_Akce.OnlyOnStock=1 AND " & vbCrLf &
                            "					SKLAD_Produkty_Akce.OnlyOnStockID=@IDSklad"
                        ' The group ID is compared with the ID_Produkt column of
                        ' SKLAD_Produkty_Akce_Polozky.
                        cmd.Parameters.AddWithValue("@IDSkupina", IDSkupina)
                        cmd.Parameters.AddWithValue("@IDSklad", IDSklad)

                        cmd.ExecuteNonQuery()

                    End If
                End If

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            Finally
                Database.Close(cmd)
            End Try


        End Sub


        ''' <summary>
        ''' Returns every usage record of the partner for all actions, with no date or action
        ''' filter. GetAvailableSpecItems applies the per-evaluation filtering. On an exception the
        ''' rows read so far are still returned.
        ''' </summary>
        Public Shared Function GetActiveSpecItemsUsed(IDPartner As Integer) As List(Of ActionSpecUsed)

            Dim cmd As SqlClient.SqlCommand = Nothing
            Dim lst As New List(Of ActionSpecUsed)
            Dim rd As SqlClient.SqlDataReader = Nothing

            Try


                ' Each row records one draw or reservation of a special item. DocasnyZaznam marks
                ' a temporary record, whose Prijato or Odmitnuto flags carry the partner's
                ' decision.
                Dim sSQL As String = "SELECT ID, ID_Partner, ID_Akce, ID_Spec, ID_Order, Vlozeno, Prijato, Odmitnuto, DocasnyZaznam FROM SKLAD_Produkty_Akce_SPEC_Cerpani WHERE ID_Partner=@IDPartner"

                cmd = New SqlClient.SqlCommand(sSQL, Database.Connection)
                cmd.Parameters.AddWithValue("@IDPartner", IDPartner)
                rd = cmd.ExecuteReader
                Dim ID As Integer
                Dim IDAkce As Integer, IDSpec As Integer, IDOrder As Integer
                Dim Vlozeno As Date, Prijato As Boolean, Odmitnuto As Boolean, isDocasnyZaznam As Boolean

                While rd.Read

                    ' Each column is read as text and parsed with Val. Flags below become True for
                    ' any value above 0.
                    ID = Val("" & rd.Item("ID") & String.Empty)


                    IDAkce = Val("" & rd.Item("ID_Akce") & String.Empty)
                    IDSpec = Val("" & rd.Item("ID_Spec") & String.Empty)
                    Vlozeno = CDate(rd.Item("Vlozeno"))
                    IDOrder = Val("" & rd.Item("ID_Order") & String.Empty)
                    ' Flag columns are compared with > 0, so 1 reads as True and 0 reads as False.
                    Prijato = Val("" & rd.Item("Prijato") & String.Empty) > 0
                    Odmitnuto = Val("" & rd.Item("Odmitnuto") & String.Empty) > 0
                    isDocasnyZaznam = Val("" & rd.Item("DocasnyZaznam") & String.Empty) > 0

                    lst.Add(New ActionSpecUsed(ID, Vlozeno, IDPartner, IDAkce, IDSpec, IDOrder, Prijato, Odmitnuto, isDocasnyZaznam))

                End While

            Catch ex As Exception
                ' The error is logged and execution continues to the Return below.
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            Finally
                Database.Close(rd, cmd)

            End Try

            ' The return sits after the Try, so the list is returned on both success and failure.
            Return lst

        End Function


        ''' <summary>
        ''' Produces the actions and special items the partner can still use, with PartnerStatus
        ''' filled in. The method first rates every item against the usage records and the basket
        ''' and order conditions, then copies out only items not yet drawn. On an exception an empty
        ''' list is returned.
        ''' </summary>
        Public Shared Function GetAvailableSpecItems(IDPartner As Integer, IDSklad As Integer) As SortedList(Of Integer, Action)

            Try


                ' Both loads are independent database reads. Their results are combined only in
                ' memory below.
                Dim lstSource As SortedList(Of Integer, Action) = GetActiveSpecItems(IDPartner)
                Dim lstUsed As List(Of ActionSpecUsed) = GetActiveSpecItemsUsed(IDPartner)


                ' First pass: sets PartnerStatus on the source objects in place. The status
                ' depends on the special item's evaluation type.
                For Each akce As Action In lstSource.Values

                    For Each specItem As ActionSpecItem In akce.SpecItems.Values

                        ' Items whose Eval matches none of the three cases keep the PartnerStatus
                        ' they were created with.
                        Select Case specItem.Eval
                            'Kumulativne
                            Case SpecItemEvaluationTypes.ActionRange
                                ' Reset first, so an item without any matching usage record ends
                                ' as Nenastaveno.
                                specItem.PartnerStatus = SpecItemReservationStatus.Nenastaveno
                                ' All matching records are applied in list order, so a later
                                ' record overwrites the status set by an earlier one. A
                                ' non-temporary record sets JizCerpano; a temporary record sets
                                ' Akceptovano or Odmitnuto from its flags.
                                For Each cerpani As ActionSpecUsed In lstUsed
                                    If cerpani.IDAkceSpec = specItem.ID And cerpani.IDPartner = IDPartner Then
                                        ' A temporary record with neither flag set leaves the
                                        ' status as it was.
                                        If cerpani.DocasnyZaznam Then
                                            If cerpani.Prijato Then
                                                specItem.PartnerStatus = SpecItemReservationStatus.Akceptovano
                                            ElseIf cerpani.Odmitnuto Then
                                                specItem.PartnerStatus = SpecItemReservationStatus.Odmitnuto
                                            End If
                                        Else : specItem.PartnerStatus = SpecItemReservationStatus.JizCerpano
                                        End If
                                    End If
                                Next
                                'Kontrola podminek
                                If specItem.PartnerStatus <> SpecItemReservationStatus.JizCerpano Then
                                    ' Drawn items skip the check. For other items, failing
                                    ' conditions override even an accepted status with Nesplneno.
                                    If Not VerifySpecialItems(IDPartner, IDSklad, akce, specItem) Then
                                        specItem.PartnerStatus = SpecItemReservationStatus.Nesplneno
                                    End If
                                End If
                                'Denne
                            Case SpecItemEvaluationTypes.OneDay
                                ' Same rules as the range case, but only records inserted today
                                ' count. A draw on an earlier day therefore does not block today's
                                ' use.
                                specItem.PartnerStatus = SpecItemReservationStatus.Nenastaveno
                                For Each cerpani As ActionSpecUsed In lstUsed
                                    ' Vlozeno.Date is compared with today's date, so the time of
                                    ' day is ignored.
                                    If cerpani.IDAkceSpec = specItem.ID And cerpani.IDPartner = IDPartner And cerpani.Vlozeno.Date = Date.Now.Date Then
                                        If cerpani.DocasnyZaznam Then
                                            If cerpani.Prijato Then
                                                specItem.PartnerStatus = SpecItemReservationStatus.Akceptovano
                                            ElseIf cerpani.Odmitnuto Then
                                                specItem.PartnerStatus = SpecItemReservationStatus.Odmitnuto
                                            End If
                                        Else : specItem.PartnerStatus = SpecItemReservationStatus.JizCerpano
                                        End If
                                    End If
                                Next
                                'Kontrola podminek
                                If specItem.PartnerStatus <> SpecItemReservationStatus.JizCerpano Then
                                    If Not VerifySpecialItems(IDPartner, IDSklad, akce, specItem) Then
                                        specItem.PartnerStatus = SpecItemReservationStatus.Nesplneno
                                    End If
                                End If

                                'Pri objednani
                            Case SpecItemEvaluationTypes.OneOrder
                                ' Per-order evaluation: only records still tied to no order, with
                                ' IDOrder -1, are considered.
                                specItem.PartnerStatus = SpecItemReservationStatus.Nenastaveno
                                For Each cerpani As ActionSpecUsed In lstUsed

                                    ' Records that carry a real order ID belong to placed orders
                                    ' and are ignored, so this status always reflects the current
                                    ' basket.
                                    If cerpani.IDAkceSpec = specItem.ID And cerpani.IDPartner = IDPartner And cerpani.IDOrder = -1 Then
                                        ' Unlike the other cases there is no Else, so a
                                        ' non-temporary record never sets JizCerpano here. The
                                        ' condition check below therefore always runs for these
                                        ' items.
                                        If cerpani.DocasnyZaznam Then
                                            If cerpani.Prijato Then
                                                specItem.PartnerStatus = SpecItemReservationStatus.Akceptovano
                                            ElseIf cerpani.Odmitnuto Then
                                                specItem.PartnerStatus = SpecItemReservationStatus.Odmitnuto
                                            End If
                                        End If
                                    End If
                                Next
                                'Kontrola podminek
                                If specItem.PartnerStatus <> SpecItemReservationStatus.JizCerpano Then
                                    ' This check consults only the open basket, as implemented in
                                    ' VerifySpecialItems for OneOrder.
                                    If Not VerifySpecialItems(IDPartner, IDSklad, akce, specItem) Then
                                        specItem.PartnerStatus = SpecItemReservationStatus.Nesplneno
                                    End If
                                End If


                        End Select

                    Next
                Next

                ' Second pass: builds fresh Action and ActionSpecItem objects holding only items
                ' whose status is not JizCerpano. An action keeps its place only if at least one
                ' item survives.
                Dim lstResult As New SortedList(Of Integer, Action)
                For Each akce As Action In lstSource.Values

                    ' The hide-condition flag is copied from the source action so the new action
                    ' behaves the same.
                    Dim akcNew As New Action(akce.ID, akce.ValidFrom, akce.ValidTo, akce.Name, akce.GetSpecItemHideCondition)
                    Dim addAct As Boolean = False

                    For Each specItem As ActionSpecItem In akce.SpecItems.Values

                        ' Nesplneno, Akceptovano, Odmitnuto and Nenastaveno items are all kept;
                        ' only already drawn items are dropped.
                        If specItem.PartnerStatus <> SpecItemReservationStatus.JizCerpano Then

                            addAct = True
                            Dim specNew As New ActionSpecItem(specItem.ID, specItem.IDAkce, specItem.Name, specItem.Description, specItem.Eval, specItem.PartnerMustConfirm, specItem.HideConditions)
                            specNew.PartnerStatus = specItem.PartnerStatus
                            ' BonusItems and Conditions are assigned, not cloned. Each condition's
                            ' Splneno flag set during verification is therefore visible to callers
                            ' through the new item.
                            specNew.BonusItems = specItem.BonusItems
                            specNew.Conditions = specItem.Conditions
                            akcNew.SpecItems.Add(specNew.ID, specNew)

                        End If
                    Next

                    ' For example, an action with two items, one JizCerpano and one Nenastaveno,
                    ' is returned with only the second item. An action whose items are all
                    ' JizCerpano is left out.
                    If addAct Then
                        lstResult.Add(akcNew.ID, akcNew)
                    End If

                Next


                Return lstResult

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                ' A fresh empty list is returned on failure, so callers never receive a half-rated
                ' source list.
                Return New SortedList(Of Integer, Action)
            End Try


        End Function

        ''' <summary>
        ''' Counts special items the partner must still confirm. An item is counted when it requires
        ''' confirmation, its status is Nenastaveno and it is not marked Nesplneno. For example, of
        ''' a must-confirm Nenastaveno item, an Akceptovano item and a Nesplneno item, the result is
        ''' 1. The count is 0 when loading fails.
        ''' </summary>
        Public Shared Function GetAvailableSpecItemsNotConfirmedCount(IDPartner As Integer, IDSklad As Integer) As Integer
            Dim cnt As Integer = 0

            Try
                Dim lst As SortedList(Of Integer, Action) = GetAvailableSpecItems(IDPartner, IDSklad)
                For Each akce As Action In lst.Values
                    For Each itm As ActionSpecItem In akce.SpecItems.Values
                        ' Items with failing conditions are never counted, even if they require
                        ' confirmation.
                        If itm.PartnerStatus <> SpecItemReservationStatus.Nesplneno Then
                            If itm.PartnerMustConfirm And itm.PartnerStatus = SpecItemReservationStatus.Nenastaveno Then
                                cnt += 1
                            End If
                        End If
                    Next
                Next

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            End Try

            Return cnt

        End Function


        ''' <summary>
        ''' Inserts or updates the partner's usage record for one special item. The evaluation type
        ''' decides which existing record counts as the same one. Status maps to prijato=1 only for
        ''' Akceptovano and odmitnuto=1 only for Odmitnuto; any other status writes 0 to both.
        ''' DocasnyZazam is written to docasnyzaznam.
        ''' </summary>
        Public Shared Sub SetActionSpecStatus(IDPartner As Integer, IDAkce As Integer, IDSpec As Integer, Eval As SpecItemEvaluationTypes, IDOrder As Integer, Status As SpecItemReservationStatus, DocasnyZazam As Boolean)

            Dim cmd As SqlClient.SqlCommand = Nothing


            Try
                Dim sb As New StringBuilder
                ' The whole upsert is built as one T-SQL batch, so the existence check and the
                ' write run in a single ExecuteNonQuery round trip.
                Select Case Eval
                    Case SpecItemEvaluationTypes.OneOrder

                        ' Per order, a record is matched by partner, action, spec and order ID.
                        ' Passing -1 as IDOrder targets the record of the open basket that
                        ' GetAvailableSpecItems reads.
                        sb.AppendLine("if exists(select * from sklad_produkty_akce_spec_cerpani where id_partner=@IDPartner and id_akce=@IDAkce and id_spec=@IDSpec and id_order=@IDOrder)")
                        sb.AppendLine("begin")
                        ' Flag values are spliced in as literal 1 or 0 produced by IIf, while the
                        ' IDs go through parameters. The update also refreshes vlozeno to the
                        ' current time.
                        sb.AppendLine("	" & "update sklad_produkty_akce_spec_cerpani set id_order=@IDOrder, prijato=" & IIf(Status = SpecItemReservationStatus.Akceptovano, "1", "0") & ", odmitnuto=" & IIf(Status = SpecItemReservationStatus.Odmitnuto, "1", "0") & ", docasnyzaznam=" & IIf(DocasnyZazam, "1", "0") & ", vlozeno=GETDATE() where id_partner=@IDPartner and id_akce=@IDAkce and id_spec=@IDSpec and id_order=@IDOrder")
                        sb.AppendLine("end")
                        sb.AppendLine("else")
                        sb.AppendLine("begin")
                        sb.AppendLine("	insert into sklad_produkty_akce_spec_cerpani (id_partner, id_akce, id_spec, id_order, prijato, odmitnuto, docasnyzaznam)")
                        sb.AppendLine("	values(@IDPartner, @IDAkce, @IDSpec, @IDOrder, " & IIf(Status = SpecItemReservationStatus.Akceptovano, "1", "0") & ", " & IIf(Status = SpecItemReservationStatus.Odmitnuto, "1", "0") & ", " & IIf(DocasnyZazam, "1", "0") & ")")
                        sb.AppendLine("end")


                    Case SpecItemEvaluationTypes.OneDay

                        ' Per day, an existing record counts only if it was inserted on today's
                        ' date. CONVERT style 112 yields yyyymmdd text, and casting it to INT
                        ' makes any two moments on the same calendar day compare equal.
                        sb.AppendLine("if exists(select * from sklad_produkty_akce_spec_cerpani where id_partner=@IDPartner and id_akce=@IDAkce and id_spec=@IDSpec and CAST (CONVERT(varchar,vlozeno,112) as INT) = CAST (CONVERT(varchar,GETDATE(),112) as INT))")
                        sb.AppendLine("begin")
                        sb.AppendLine("	" & "update sklad_produkty_akce_spec_cerpani set id_order=@IDOrder, prijato=" & IIf(Status = SpecItemReservationStatus.Akceptovano, "1", "0") & ", odmitnuto=" & IIf(Status = SpecItemReservationStatus.Odmitnuto, "1", "0") & ", docasnyzaznam=" & IIf(DocasnyZazam, "1", "0") & ", vlozeno=GETDATE() where id_partner=@IDPartner and id_akce=@IDAkce and id_spec=@IDSpec and CAST (CONVERT(varchar,vlozeno,112) as INT) = CAST (CONVERT(varchar,GETDATE(),112) as INT)")
                        sb.AppendLine("end")
                        sb.AppendLine("else")
                        sb.AppendLine("begin")
                        sb.AppendLine("	insert into sklad_produkty_akce_spec_cerpani (id_partner, id_akce, id_spec, id_order, prijato, odmitnuto, docasnyzaznam)")
                        sb.AppendLine("	values(@IDPartner, @IDAkce, @IDSpec, @IDOrder, " & IIf(Status = SpecItemReservationStatus.Akceptovano, "1", "0") & ", " & IIf(Status = SpecItemReservationStatus.Odmitnuto, "1", "0") & ", " & IIf(DocasnyZazam, "1", "0") & ")")
                        sb.AppendLine("end")

                    Case SpecItemEvaluationTypes.ActionRange

                        ' Over the action range, any earlier record for this partner, action and
                        ' spec is reused, whatever its order or date.
                        sb.AppendLine("if exists(select * from sklad_produkty_akce_spec_cerpani where id_partner=@IDPartner and id_akce=@IDAkce and id_spec=@IDSpec)")
                        sb.AppendLine("begin")
                        ' In this case the update leaves id_order untouched, so the order recorded
                        ' by the first insert stays.
                        sb.AppendLine("	" & "update sklad_produkty_akce_spec_cerpani set prijato=" & IIf(Status = SpecItemReservationStatus.Akceptovano, "1", "0") & ", odmitnuto=" & IIf(Status = SpecItemReservationStatus.Odmitnuto, "1", "0") & ", docasnyzaznam=" & IIf(DocasnyZazam, "1", "0") & ", vlozeno=GETDATE() where id_partner=@IDPartner and id_akce=@IDAkce and id_spec=@IDSpec")
                        sb.AppendLine("end")
                        sb.AppendLine("else")
                        sb.AppendLine("begin")
                        sb.AppendLine("	insert into sklad_produkty_akce_spec_cerpani (id_partner, id_akce, id_spec, id_order, prijato, odmitnuto, docasnyzaznam)")
                        sb.AppendLine("	values(@IDPartner, @IDAkce, @IDSpec, @IDOrder, " & IIf(Status = SpecItemReservationStatus.Akceptovano, "1", "0") & ", " & IIf(Status = SpecItemReservationStatus.Odmitnuto, "1", "0") & ", " & IIf(DocasnyZazam, "1", "0") & ")")
                        sb.AppendLine("end")

                End Select


                ' For an Eval outside the three cases the batch stays empty, and whatever the
                ' execution raises is passed to ErrorHandler.
                cmd = New SqlClient.SqlCommand(sb.ToString, Database.Connection)
                cmd.Parameters.AddWithValue("@IDPartner", IDPartner)
                cmd.Parameters.AddWithValue("@IDAkce", IDAkce)
                cmd.Parameters.AddWithValue("@IDSpec", IDSpec)
                cmd.Parameters.AddWithValue("@IDOrder", IDOrder)
                cmd.ExecuteNonQuery()

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            Finally
                Database.Close(cmd)
            End Try


        End Sub

#Region "Helpers"

        ''' <summary>
        ''' Decides whether all conditions of a special item are met and stores each result in the
        ''' condition's Splneno flag. Every condition is evaluated, with no early exit, so the flags
        ''' are complete for display. The basket is always counted: OneOrder uses the basket alone,
        ''' OneDay adds today's orders and ActionRange adds orders placed within the action's dates.
        ''' Unknown evaluation types and unexpected errors return False.
        ''' </summary>
        Private Shared Function VerifySpecialItems(IDPartner As Integer, IDSklad As Integer, akce As Action, specItem As ActionSpecItem) As Boolean
            Try
                Select Case specItem.Eval
                    Case SpecItemEvaluationTypes.OneOrder

                        ' Starts as True and is only ever lowered, so an item without conditions
                        ' passes.
                        Dim rv As Boolean = True

                        For Each condition As ActionSpecItemCondition In specItem.Conditions.Values

                            ' Type 0 conditions count one exact group. Other types count every
                            ' product of a group, optionally narrowed to a subgroup, matching how
                            ' GetActiveSpecItems built the condition.
                            If condition.TypID = 0 Then
                                'Skupina

                                Dim cmd As SqlClient.SqlCommand = Nothing
                                Try


                                    ' Sums the quantities in the partner's open basket, the
                                    ' SHOP_BASKET rows with ID_Objednavka -1, for the condition's
                                    ' group.
                                    Dim sQuery As String = "SELECT SUM(MJ_Objednano) AS Objednano FROM SHOP_BASKET WHERE ID_Zakaznik = @IDPartner AND ID_Objednavka=-1 AND ID_Skupina=@IDSkupina"

                                    cmd = New SqlClient.SqlCommand(sQuery, Database.Connection)
                                    cmd.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd.Parameters.AddWithValue("@IDSkupina", condition.IDSkupina)
                                    Dim val1 As Double = Val("" & cmd.ExecuteScalar & String.Empty)


                                    ' The threshold is inclusive. For example, a condition of 10
                                    ' with 10 units in the basket is met, while 9.5 is not.
                                    condition.Splneno = val1 >= condition.Mnozstvi

                                    ' A query that throws is logged in the Catch below. The
                                    ' condition then neither sets rv to False nor gets a new
                                    ' Splneno value.
                                    If Not condition.Splneno Then
                                        rv = False
                                    End If

                                Catch ex As Exception
                                    ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                                Finally
                                    Database.Close(cmd)
                                End Try


                            Else

                                Dim cmd As SqlClient.SqlCommand = Nothing

                                Try
                                    Dim sb As New StringBuilder


                                    ' Counts basket lines whose ID_Skupina belongs to a product
                                    ' row of the given group. Here basket ID_Skupina is matched
                                    ' against SKLAD_Produkty.ID.
                                    sb.AppendLine("SELECT SUM(MJ_Objednano) AS Objednano FROM SHOP_BASKET WHERE ID_Zakaznik = @IDPartner And ID_Objednavka = -1")
                                    sb.Append("	AND ID_Skupina IN (SELECT ID FROM SKLAD_Produkty where ID_Skupina = @IDPSkupina")
                                    ' A subgroup of -1 means no narrowing; the subgroup filter is
                                    ' appended only for a real subgroup ID.
                                    If condition.IDPPodskupina <> -1 Then sb.Append("	AND ID_Podskupina = @IDPPodskupina")
                                    sb.AppendLine(")")

                                    cmd = New SqlClient.SqlCommand(sb.ToString, Database.Connection)
                                    cmd.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd.Parameters.AddWithValue("@IDPSkupina", condition.IDPSkupina)
                                    ' The subgroup parameter is added even when the SQL does not
                                    ' use it, which SQL Server accepts.
                                    cmd.Parameters.AddWithValue("@IDPPodskupina", condition.IDPPodskupina)

                                    Dim val1 As Double = Val("" & cmd.ExecuteScalar & String.Empty)

                                    condition.Splneno = val1 >= condition.Mnozstvi

                                    If Not condition.Splneno Then
                                        rv = False
                                    End If

                                Catch ex As Exception
                                    ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                                Finally
                                    Database.Close(cmd)
                                End Try


                            End If

                        Next

                        Return rv


                    ' Daily evaluation adds the partner's orders placed today to the basket
                    ' quantity.
                    Case SpecItemEvaluationTypes.OneDay

                        Dim rv As Boolean = True

                        For Each condition As ActionSpecItemCondition In specItem.Conditions.Values

                            If condition.TypID = 0 Then
                                'Skupina

                                Dim cmd As SqlClient.SqlCommand = Nothing, cmd2 As SqlClient.SqlCommand = Nothing
                                Try


                                    Dim sQuery As String = "SELECT SUM(MJ_Objednano) AS Objednano FROM SHOP_BASKET WHERE ID_Zakaznik = @IDPartner AND ID_Objednavka=-1 AND ID_Skupina=@IDSkupina"
                                    cmd = New SqlClient.SqlCommand(sQuery, Database.Connection)
                                    cmd.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd.Parameters.AddWithValue("@IDSkupina", condition.IDSkupina)

                                    Dim val1 As Double = Val("" & cmd.ExecuteScalar & String.Empty)


                                    ' Today's orders are found by comparing yyyymmdd integers of
                                    ' the order date and GETDATE(). Their lines are then kept when
                                    ' the product's ID_Parent equals the condition's group.
                                    Dim sb As New StringBuilder
                                    sb.AppendLine("SELECT SUM(op.Mnozstvi) AS Objednano FROM ")
                                    sb.AppendLine("	(SELECT ID FROM OBJEDNAVKY where ID_Kontakt = @IDPartner AND CAST (CONVERT(varchar,Datum,112) as INT) = CAST (CONVERT(varchar,GETDATE(),112) as INT)) o ")
                                    sb.AppendLine("	JOIN OBJEDNAVKY_Polozky op ON o.ID = op.ID_Objednavka")
                                    ' ID_Parent is unqualified here; the join relies on it
                                    ' resolving to the sp alias.
                                    sb.AppendLine("	JOIN SKLAD_Produkty sp ON op.ID_Produkt = sp.ID AND ID_Parent = @IDSkupina")


                                    cmd2 = New SqlClient.SqlCommand(sb.ToString, Database.Connection)
                                    cmd2.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd2.Parameters.AddWithValue("@IDSkupina", condition.IDSkupina)

                                    Dim val2 As Double = Val("" & cmd2.ExecuteScalar & String.Empty)

                                    ' Basket and ordered quantities are added. For example, with a
                                    ' threshold of 10, 4 units in the basket and 7 ordered today
                                    ' total 11, so the condition is met.
                                    condition.Splneno = (val1 + val2) >= condition.Mnozstvi

                                    If Not condition.Splneno Then
                                        rv = False
                                    End If


                                Catch ex As Exception
                                    ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                                Finally
                                    Database.Close(cmd)
                                    Database.Close(cmd2)
                                End Try


                            Else

                                Dim cmd As SqlClient.SqlCommand = Nothing, cmd2 As SqlClient.SqlCommand = Nothing

                                Try
                                    Dim sb As New StringBuilder


                                    sb.AppendLine("SELECT SUM(MJ_Objednano) AS Objednano FROM SHOP_BASKET WHERE ID_Zakaznik = @IDPartner And ID_Objednavka = -1")
                                    sb.Append("	AND ID_Skupina IN (SELECT ID FROM SKLAD_Produkty where ID_Skupina = @IDPSkupina")
                                    If condition.IDPPodskupina <> -1 Then sb.Append("	AND ID_Podskupina = @IDPPodskupina")
                                    sb.AppendLine(")")

                                    cmd = New SqlClient.SqlCommand(sb.ToString, Database.Connection)
                                    cmd.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd.Parameters.AddWithValue("@IDPSkupina", condition.IDPSkupina)
                                    cmd.Parameters.AddWithValue("@IDPPodskupina", condition.IDPPodskupina)

                                    Dim val1 As Double = Val("" & cmd.ExecuteScalar & String.Empty)

                                    Dim sb2 As New StringBuilder
                                    sb2.AppendLine("SELECT SUM(op.Mnozstvi) AS Objednano FROM ")
                                    sb2.AppendLine("	(SELECT ID FROM OBJEDNAVKY where ID_Kontakt = @IDPartner AND CAST (CONVERT(varchar,Datum,112) as INT) = CAST (CONVERT(varchar,GETDATE(),112) as INT)) o ")
                                    sb2.AppendLine("	JOIN OBJEDNAVKY_Polozky op ON o.ID = op.ID_Objednavka")

                                    ' Ordered lines are tied to the group through the parent
                                    ' product row sps, narrowed to the subgroup only when one is
                                    ' set.
                                    If condition.IDPPodskupina = -1 Then
                                        sb2.AppendLine("	JOIN SKLAD_Produkty sp ON op.ID_Produkt = sp.ID")
                                        sb2.AppendLine("	JOIN SKLAD_Produkty sps ON sp.ID_Parent = sps.ID AND sps.ID_Skupina=@IDPSkupina")
                                    Else
                                        sb2.AppendLine("	JOIN SKLAD_Produkty sp ON op.ID_Produkt = sp.ID")
                                        sb2.AppendLine("	JOIN SKLAD_Produkty sps ON sp.ID_Parent = sps.ID AND sps.ID_Skupina=@IDPSkupina AND sps.ID_Podskupina=@IDPPodskupina")
                                    End If

                                    cmd2 = New SqlClient.SqlCommand(sb2.ToString, Database.Connection)
                                    cmd2.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd2.Parameters.AddWithValue("@IDPSkupina", condition.IDPSkupina)
                                    cmd2.Parameters.AddWithValue("@IDPPodskupina", condition.IDPPodskupina)

                                    Dim val2 As Double = Val("" & cmd2.ExecuteScalar & String.Empty)

                                    condition.Splneno = (val1 + val2) >= condition.Mnozstvi

                                    If Not condition.Splneno Then
                                        rv = False
                                    End If

                                Catch ex As Exception
                                    ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                                Finally
                                    Database.Close(cmd)
                                    Database.Close(cmd2)
                                End Try


                            End If

                        Next

                        Return rv

                    ' Range evaluation counts basket quantity plus orders dated anywhere within
                    ' the action's validity period.
                    Case SpecItemEvaluationTypes.ActionRange

                        Dim rv As Boolean = True

                        For Each condition As ActionSpecItemCondition In specItem.Conditions.Values

                            If condition.TypID = 0 Then
                                'Skupina

                                Dim cmd As SqlClient.SqlCommand = Nothing, cmd2 As SqlClient.SqlCommand = Nothing
                                Try


                                    Dim sQuery As String = "SELECT SUM(MJ_Objednano) AS Objednano FROM SHOP_BASKET WHERE ID_Zakaznik = @IDPartner AND ID_Objednavka=-1 AND ID_Skupina=@IDSkupina"
                                    cmd = New SqlClient.SqlCommand(sQuery, Database.Connection)
                                    cmd.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd.Parameters.AddWithValue("@IDSkupina", condition.IDSkupina)

                                    Dim val1 As Double = Val("" & cmd.ExecuteScalar & String.Empty)


                                    Dim sb As New StringBuilder
                                    sb.AppendLine("SELECT SUM(op.Mnozstvi) AS Objednano FROM ")
                                    ' Order dates are compared as yyyymmdd integers against
                                    ' inclusive bounds, so orders on both the first and the last
                                    ' day of the action count.
                                    sb.AppendLine("	(SELECT ID FROM OBJEDNAVKY where ID_Kontakt = @IDPartner AND CAST (CONVERT(varchar,Datum,112) as INT) >= @DatumOd AND CAST (CONVERT(varchar,Datum,112) as INT) <= @DatumDo) o ")
                                    sb.AppendLine("	JOIN OBJEDNAVKY_Polozky op ON o.ID = op.ID_Objednavka")
                                    sb.AppendLine("	JOIN SKLAD_Produkty sp ON op.ID_Produkt = sp.ID AND ID_Parent = @IDSkupina")


                                    cmd2 = New SqlClient.SqlCommand(sb.ToString, Database.Connection)
                                    cmd2.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    ' ValidFrom and ValidTo are formatted as yyyyMMdd and
                                    ' converted to Integer to match the CONVERT style 112 values
                                    ' in the query.
                                    cmd2.Parameters.AddWithValue("@DatumOd", CInt(akce.ValidFrom.ToString("yyyyMMdd")))
                                    cmd2.Parameters.AddWithValue("@DatumDo", CInt(akce.ValidTo.ToString("yyyyMMdd")))
                                    cmd2.Parameters.AddWithValue("@IDSkupina", condition.IDSkupina)

                                    Dim val2 As Double = Val("" & cmd2.ExecuteScalar & String.Empty)

                                    condition.Splneno = (val1 + val2) >= condition.Mnozstvi

                                    If Not condition.Splneno Then
                                        rv = False
                                    End If


                                Catch ex As Exception
                                    ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                                Finally
                                    Database.Close(cmd)
                                    Database.Close(cmd2)
                                End Try


                            Else

                                Dim cmd As SqlClient.SqlCommand = Nothing, cmd2 As SqlClient.SqlCommand = Nothing

                                Try
                                    Dim sb As New StringBuilder


                                    sb.AppendLine("SELECT SUM(MJ_Objednano) AS Objednano FROM SHOP_BASKET WHERE ID_Zakaznik = @IDPartner And ID_Objednavka = -1")
                                    sb.Append("	AND ID_Skupina IN (SELECT ID FROM SKLAD_Produkty where ID_Skupina = @IDPSkupina")
                                    If condition.IDPPodskupina <> -1 Then sb.Append("	AND ID_Podskupina = @IDPPodskupina")
                                    sb.AppendLine(")")
                                    cmd = New SqlClient.SqlCommand(sb.ToString, Database.Connection)
                                    cmd.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd.Parameters.AddWithValue("@IDPSkupina", condition.IDPSkupina)
                                    cmd.Parameters.AddWithValue("@IDPPodskupina", condition.IDPPodskupina)

                                    Dim val1 As Double = Val("" & cmd.ExecuteScalar & String.Empty)

                                    Dim sb2 As New StringBuilder
                                    sb2.AppendLine("SELECT SUM(op.Mnozstvi) AS Objednano FROM ")
                                    sb2.AppendLine("	(SELECT ID FROM OBJEDNAVKY where ID_Kontakt = @IDPartner AND CAST (CONVERT(varchar,Datum,112) as INT) >= @DatumOd AND CAST (CONVERT(varchar,Datum,112) as INT) <= @DatumDo) o ")
                                    sb2.AppendLine("	JOIN OBJEDNAVKY_Polozky op ON o.ID = op.ID_Objednavka")


                                    If condition.IDPPodskupina = -1 Then
                                        sb2.AppendLine("	JOIN SKLAD_Produkty sp ON op.ID_Produkt = sp.ID")
                                        sb2.AppendLine("	JOIN SKLAD_Produkty sps ON sp.ID_Parent = sps.ID AND sps.ID_Skupina=@IDPSkupina")
                                    Else
                                        ' With a subgroup set, both the ordered product and its
                                        ' parent must carry the group and subgroup IDs.
                                        sb2.AppendLine("	JOIN SKLAD_Produkty sp ON op.ID_Produkt = sp.ID AND sp.ID_Skupina=@IDPSkupina AND sp.ID_Podskupina=@IDPPodskupina")
                                        sb2.AppendLine("	JOIN SKLAD_Produkty sps ON sp.ID_Parent = sps.ID AND sps.ID_Skupina=@IDPSkupina AND sps.ID_Podskupina=@IDPPodskupina")
                                    End If

                                    cmd2 = New SqlClient.SqlCommand(sb2.ToString, Database.Connection)
                                    cmd2.Parameters.AddWithValue("@IDPartner", IDPartner)
                                    cmd2.Parameters.AddWithValue("@DatumOd", CInt(akce.ValidFrom.ToString("yyyyMMdd")))
                                    cmd2.Parameters.AddWithValue("@DatumDo", CInt(akce.ValidTo.ToString("yyyyMMdd")))
                                    cmd2.Parameters.AddWithValue("@IDPSkupina", condition.IDPSkupina)
                                    cmd2.Parameters.AddWithValue("@IDPPodskupina", condition.IDPPodskupina)

                                    Dim val2 As Double = Val("" & cmd2.ExecuteScalar & String.Empty)

                                    condition.Splneno = (val1 + val2) >= condition.Mnozstvi

                                    If Not condition.Splneno Then
                                        rv = False
                                    End If


                                Catch ex As Exception
                                    ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                                Finally
                                    Database.Close(cmd)
                                    Database.Close(cmd2)
                                End Try


                            End If

                        Next

                        Return rv


                    ' Only the three evaluation types are supported; any other type fails
                    ' verification.
                    Case Else
                        Return False
                End Select


            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                Return False
            End Try


        End Function


        ''' <summary>
        ''' Builds basket lines for the bonus items of every special item the partner has accepted.
        ''' Lines get IDs -1, -2 and so on, zero discounts and surcharges, and prices taken from the
        ''' bonus definition. Foreign amounts are obtained by dividing by exRate. On an exception an
        ''' empty basket content is returned and any lines already built are discarded.
        ''' </summary>
        Public Shared Function GetSelectedSpecItems2BasketContent(IDPartner As Integer, IDSklad As Integer, currDef As RALMETECCurrency.CurrencyInfo, currPay As RALMETECCurrency.CurrencyInfo, exRate As Double, stockSetting As StockViewSetting) As RALMETECBasket.BasketContent

            Dim rv As New RALMETECBasket.BasketContent

            Try
                ' A counter starting at -1 and decreasing after each line, so every bonus line in
                ' the result has a distinct negative ID.
                Dim bID As Integer = -1
                Dim lst As SortedList(Of Integer, Action) = GetAvailableSpecItems(IDPartner, IDSklad)
                For Each akce As Action In lst.Values
                    For Each specItm As ActionSpecItem In akce.SpecItems.Values
                        ' Only Akceptovano items yield lines. Nesplneno overrides acceptance in
                        ' GetAvailableSpecItems, so items whose conditions are not met add
                        ' nothing.
                        If specItm.PartnerStatus = SpecItemReservationStatus.Akceptovano Then
                            For Each bonusItm As ActionSpecItemBonusItem In specItm.BonusItems.Values

                                Dim bItem As RALMETECBasket.BasketItem = New RALMETECBasket.BasketItem


                                bItem.ID = bID
                                bItem.AkcniBonus = True
                                bItem.AkcniBonusIDAkce = akce.ID
                                bItem.AkcniBonusIDSpec = specItm.ID
                                bItem.AkcniBonusEval = specItm.Eval

                                bItem.HistoryInfo = New RALMETEC.SearchHistoryItemDescriptor("")


                                ' Type 2 bonus items use the group ID and code directly as the
                                ' product and skip the catalog lookup. All other types resolve a
                                ' concrete product through the catalog below.
                                If bonusItm.Typ = 2 Then
                                    bItem.IDSkupina = bonusItm.IDSkupina
                                    bItem.IDProdukt = bonusItm.IDSkupina
                                    bItem.IDProduktOriginal = bonusItm.IDSkupina
                                    bItem.KodSkupiny = bonusItm.Kod
                                    bItem.KodProduktu = bonusItm.Kod
                                    bItem.KodOriginal =  bonusItm.Kod
                                    bItem.Znacka = bonusItm.Znacka
                                    bItem.Text = "[BONUS] " & bonusItm.Nazev
                                    bItem.Mnozstvi = bonusItm.Mnozstvi
                                    ' No stock figure is looked up for type 2 lines, so stock is
                                    ' set to 0.
                                    bItem.MnozstviSkladem = 0.0

                                    bItem.Sleva_Navic = 0.0
                                    bItem.Sleva_Navic_Cizi = 0.0
                                    bItem.Sleva_Zaklad = 0.0
                                    bItem.Sleva_Zaklad_Cizi = 0.0

                                    bItem.DPHSazba = Core.Shared.NETCore.Produkty.Skupina.DPHSazba(bonusItm.IDSkupina).Sazba

                                    bItem.Cena_MJ = bonusItm.Cena
                                    ' The foreign price is the base price divided by exRate. For
                                    ' example, 100 at a rate of 25 gives 4.
                                    bItem.Cena_MJ_Cizi = bItem.Cena_MJ / exRate

                                    bItem.Cena_MJ_PoSleve = bonusItm.Cena
                                    bItem.Cena_MJ_PoSleve_Cizi = bItem.Cena_MJ_PoSleve / exRate

                                    ' The VAT price adds the rate as a percentage. For example,
                                    ' Cena 100 with DPHSazba 21 gives 100 * 121 / 100 = 121, and
                                    ' 4.84 in foreign currency at rate 25.
                                    bItem.Cena_MJ_PoSleve_sDPH = CDbl(bonusItm.Cena * (100 + bItem.DPHSazba) / 100)
                                    bItem.Cena_MJ_PoSleve_sDPH_Cizi = bItem.Cena_MJ_PoSleve_sDPH / exRate

                                    bItem.Cena_Priplatek = 0.0
                                    bItem.Cena_Priplatek_Cizi = 0.0
                                    bItem.Cena_Priplatek_sDPH = 0.0
                                    bItem.Cena_Priplatek_sDPH_Cizi = 0.0

                                    bItem.ReturnsInfo = String.Empty

                                    bItem.IDMena = currDef.ID
                                    ' A currency ID of 0 is stored as -1, and the same mapping is
                                    ' applied to the payment currency.
                                    If bItem.IDMena = 0 Then bItem.IDMena = -1
                                    bItem.IDMenaCizi = currPay.ID
                                    If bItem.IDMenaCizi = 0 Then bItem.IDMenaCizi = -1
                                Else

                                    ' A Collection holding just this group is passed to the
                                    ' catalog query, restricted to this partner and stock.
                                    Dim lstSkupiny As New Collection
                                    lstSkupiny.Add(bonusItm.IDSkupina)
                                    Dim pr As RALMETEC.CatalogItemDetailResult_Priorized = Core.Shared.NETCore.Produkty.Produkty.GetCatalogItemDetails_Priorized(lstSkupiny, stockSetting, IDPartner, -1, IDSklad)

                                    ' Item(1) takes the first product of the prioritized result;
                                    ' its ID, code and return information fill the line.
                                    Dim pd As RALMETEC.CatalogItemDetail = pr.Item(1)

                                    bItem.IDSkupina = bonusItm.IDSkupina
                                    bItem.IDProdukt = pd.IDProdukt
                                    bItem.IDProduktOriginal = pd.IDProdukt
                                    bItem.KodSkupiny = bonusItm.Kod
                                    bItem.KodProduktu = pd.KodProduktu
                                    bItem.KodOriginal = pd.KodProduktu
                                    bItem.Znacka = bonusItm.Znacka
                                    bItem.Text = "[BONUS] " & bonusItm.Nazev
                                    bItem.Mnozstvi = bonusItm.Mnozstvi
                                    ' Stock comes from the product's stock states as computed for
                                    ' the given stockSetting.
                                    bItem.MnozstviSkladem = pd.StavySkladu.StavSkladuMimoDS(stockSetting)

                                    bItem.Sleva_Navic = 0.0
                                    bItem.Sleva_Navic_Cizi = 0.0
                                    bItem.Sleva_Zaklad = 0.0
                                    bItem.Sleva_Zaklad_Cizi = 0.0

                                    bItem.DPHSazba = Core.Shared.NETCore.Produkty.Skupina.DPHSazba(bonusItm.IDSkupina).Sazba

                                    bItem.Cena_MJ = bonusItm.Cena
                                    bItem.Cena_MJ_Cizi = bItem.Cena_MJ / exRate

                                    bItem.Cena_MJ_PoSleve = bonusItm.Cena
                                    bItem.Cena_MJ_PoSleve_Cizi = bItem.Cena_MJ_PoSleve / exRate

                                    bItem.Cena_MJ_PoSleve_sDPH = CDbl(bonusItm.Cena * (100 + bItem.DPHSazba) / 100)
                                    bItem.Cena_MJ_PoSleve_sDPH_Cizi = bItem.Cena_MJ_PoSleve_sDPH / exRate

                                    bItem.Cena_Priplatek = 0.0
                                    bItem.Cena_Priplatek_Cizi = 0.0
                                    bItem.Cena_Priplatek_sDPH = 0.0
                                    bItem.Cena_Priplatek_sDPH_Cizi = 0.0

                                    bItem.ReturnsInfo = pd.ReturnInfo

                                    bItem.IDMena = currDef.ID
                                    If bItem.IDMena = 0 Then bItem.IDMena = -1
                                    bItem.IDMenaCizi = currPay.ID
                                    If bItem.IDMenaCizi = 0 Then bItem.IDMenaCizi = -1
                                End If

                                ' The line is added only after all fields are set, and the ID
                                ' counter then moves to the next negative value.
                                rv.Add(bItem)
                                bID -= 1

                            Next
                        End If
                    Next
                Next

                Return rv

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
                ' The partly filled rv is dropped and a new empty basket content is returned
                ' instead.
                Return New RALMETECBasket.BasketContent

            End Try

        End Function

#End Region


    End Class

End Namespace
