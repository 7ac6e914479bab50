' Builds supplier order request items from the checked rows of the form's item list, and writes
' the supplier's answer back into those rows. GetItemsToOrder reads each checked row and chooses
' which part number and manufacturer to send, based on chkVypMinicross or the supplier's brand and
' prefix settings. If SendCustomInfo is set, it also attaches a per-transport quantity summary
' from GetItemCustomerInfo. ShowResult finds each response item's row through the item's
' CustomerItemID, so row keys must match those IDs. It relabels and unchecks each matched row,
' then shows all shortfalls together in one warning.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.NETCore.Objednavky.Odberatele
Imports Core.NETCore.Dopravy
Imports InterfaceDefinition

Partial Public Class frmOdeslatObjednavky
    Inherits Ixleza.Controls.IForm

    Private Sub ShowResult(r As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse)
        ' Gathers one line per short or unavailable item from both loops, so the user sees a
        ' single message box rather than one per item.
        Dim iMessage As String = ""
        For Each item As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In r.CustomerRequest.ItemsNonImported

            ' Response items with no matching row are skipped silently. The indexer below uses the
            ' string form of the same ID as the row key.
            If (lstItems.Items.Exists(item.CustomerItemID)) Then

                With lstItems.Items(item.CustomerItemID.ToString)

                    ' Starts with the raw enum name. Only outcomes that assign a Czech label
                    ' replace it.
                    .SubItems("stav").Value = item.ItemState.ToString

                    Select Case item.ItemState

                        Case WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.Predpokladano

                            ' For ordinary orders, any predicted item counts as fine whatever
                            ' quantity the supplier committed. Quantities are compared only for
                            ' special orders.
                            If Not IsSpecialOrder Then

                                .Appearance = iAP_Ok
                                .SubItems("stav").Value = "V pořádku"
                                .SubItems("Vydodat").Value = "OK"
                                .CheckState = CheckState.Unchecked
                                .Enabled = False

                            Else

                                ' Example: with Qty 10 and committed 4, the row shows "Pouze" and
                                ' 4 to two decimals, and a line is added to the message. A
                                ' committed quantity of 0 or less falls to the next branch. A
                                ' quantity of 10 or more counts as OK.
                                If (item.SupplierCommitedQty < item.Qty) And (item.SupplierCommitedQty > 0) Then
                                    .SubItems("Vydodat").Value = "Pouze " & Format(CDbl(item.SupplierCommitedQty), "#0.00")
                                    .SubItems("Vydodat").Appearance = iAP_Warning
                                    .Appearance.ForeColor = Color.Crimson

                                    ' The row's value and its manufacturer are padded to 40
                                    ' characters and followed by a tab, so the message lines
                                    ' roughly line up.
                                    iMessage &= CStr(.Value & " " & .SubItems("vyrobce").Value).PadRight(40, " ") & " " & vbTab & " objednáno pouze " & Format(CDbl(item.SupplierCommitedQty), "#0.00") & vbNewLine
                                    .CheckState = CheckState.Unchecked
                                    .Enabled = False

                                ElseIf (CDbl(item.SupplierCommitedQty) <= 0) Then

                                    .SubItems("Vydodat").Value = "Zboží není k dispozici"

                                    .SubItems("Vydodat").Appearance = iAP_Warning
                                    .Appearance.ForeColor = Color.Crimson
                                    iMessage &= CStr(.Value & " " & .SubItems("vyrobce").Value).PadRight(40, " ") & " " & vbTab & " Zboží není k dispozici" & vbNewLine
                                    .CheckState = CheckState.Unchecked
                                    ' Unavailable items are the only predicted outcome that leaves
                                    ' the row enabled, although unchecked. Every other predicted
                                    ' outcome disables the row.
                                    .Enabled = True

                                Else
                                    .SubItems("Vydodat").Value = "OK"
                                    .CheckState = CheckState.Unchecked
                                    .Enabled = False

                                End If

                            End If

                        Case WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.PolozkaNenalezena

                            .Appearance = iAP_Help
                            .SubItems("stav").Value = "Položka nenalezena"

                        Case WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.ProblemSdodavatelem

                            .Appearance = iAP_Warning
                            .SubItems("stav").Value = "Problém s dodavatelem"

                        Case Else

                            .Appearance = iAP_Warning
                            .SubItems("stav").Value = "Chyba u dodavatele"

                    End Select

                End With

            End If
        Next

        ' Imported items go through the same checks. The difference is that special-order
        ' shortfalls here also set the row's warning appearance and the status "POZOR", instead of
        ' keeping the enum name.
        For Each item As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In r.CustomerRequest.ItemsImported

            If (lstItems.Items.Exists(item.CustomerItemID)) Then

                With lstItems.Items(item.CustomerItemID.ToString)

                    .SubItems("stav").Value = item.ItemState.ToString

                    Select Case item.ItemState

                        Case WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.Predpokladano

                            If Not IsSpecialOrder Then

                                .Appearance = iAP_Ok
                                .SubItems("stav").Value = "V pořádku"
                                .SubItems("Vydodat").Value = "OK"
                                .CheckState = CheckState.Unchecked
                                .Enabled = False

                            Else
                                If (item.SupplierCommitedQty < item.Qty) And (item.SupplierCommitedQty > 0) Then

                                    .Appearance = iAP_Warning

                                    .SubItems("stav").Value = "POZOR"
                                    .SubItems("Vydodat").Value = "Pouze " & Format(CDbl(item.SupplierCommitedQty), "#0.00")
                                    .SubItems("Vydodat").Appearance = iAP_Warning
                                    .Appearance.ForeColor = Color.Crimson
                                    iMessage &= CStr(.Value & " " & .SubItems("vyrobce").Value).PadRight(40, " ") & " " & vbTab & " objednáno pouze " & Format(CDbl(item.SupplierCommitedQty), "#0.00") & vbNewLine
                                    .CheckState = CheckState.Unchecked
                                    .Enabled = False

                                ElseIf (CDbl(item.SupplierCommitedQty) <= 0) Then

                                    .Appearance = iAP_Warning

                                    .SubItems("stav").Value = "POZOR"

                                    .SubItems("Vydodat").Value = "Zboží není k dispozici"

                                    .SubItems("Vydodat").Appearance = iAP_Warning
                                    .Appearance.ForeColor = Color.Crimson
                                    iMessage &= CStr(.Value & " " & .SubItems("vyrobce").Value).PadRight(40, " ") & " " & vbTab & " Zboží není k dispozici" & vbNewLine
                                    .CheckState = CheckState.Unchecked
                                    .Enabled = True


                                Else

                                    .Appearance = iAP_Ok
                                    .SubItems("stav").Value = "V pořádku"
                                    .SubItems("Vydodat").Value = "OK"

                                    .SubItems("Vydodat").Value = "OK"

                                    .CheckState = CheckState.Unchecked
                                    .Enabled = False
                                End If
                            End If

                        Case WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.PolozkaNenalezena

                            .Appearance = iAP_Help
                            .SubItems("stav").Value = "Položka nenalezena"

                        Case WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.ProblemSdodavatelem

                            .Appearance = iAP_Warning
                            .SubItems("stav").Value = "Problém s dodavatelem"

                        Case Else

                            .Appearance = iAP_Warning
                            .SubItems("stav").Value = "Chyba u dodavatele"

                    End Select

                End With

            End If

        Next

        ' Shown only after both loops finish, and only when at least one special-order item was
        ' short or unavailable.
        If iMessage.Length > 0 Then

            Ixleza.Controls.UI.MsgboxTranslated("POZOR! " & vbNewLine & iMessage & " (tento výsledek pratí pro zvolený typ objednávky)", MsgBoxStyle.Exclamation, Nothing, "")

        End If

    End Sub

    ''' <summary>
    ''' Returns one request item per checked row, in the order the checked rows are listed. Any
    ''' exception reaches the caller instead of returning a partial list.
    ''' </summary>
    Private Function GetItemsToOrder() As List(Of WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem)

        Dim iReturnValue As New List(Of WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem)

        Try


            For ii As Integer = 0 To lstItems.CheckedItems.Count - 1

                With lstItems.CheckedItems(ii)

                    Dim SIID As String = ""
                    Dim SIVyrobce As String = ""

                    Dim ObjBrand As Boolean
                    Dim ObjPref As Boolean

                    ' With chkVypMinicross checked, the row's displayed part number and
                    ' manufacturer are sent unchanged. The supplier's resolution settings are then
                    ' ignored.
                    If chkVypMinicross.Checked Then

                        SIID = .Value

                        SIVyrobce = .SubItems("vyrobce").Value

                    Else

                        ' Both supplier flags are read for every checked row.
                        ObjBrand = Dodavatel.UseBrandResolution(iIDSupplier)
                        ObjPref = Dodavatel.UsePrefixResolution(iIDSupplier)

                        ' The four branches cover every combination of the two flags. The prefix,
                        ' when used, goes in front of the order number, for example "AB" and "123"
                        ' give "AB123". A manufacturer is sent only when brand resolution is on.
                        If (ObjBrand = True And ObjPref = False) Then
                            '//Resolvujeme podle výrobce
                            '<- ObjBrand:=True, ObjPref:=False
                            SIID = Trim(.SubItems("objcislo").Value & "")
                            SIVyrobce = Trim(.SubItems("objvyrobce").Value & "")

                        ElseIf (ObjBrand = False And ObjPref = True) Then
                            '//Resolvujeme podle Prefixu
                            '<- ObjBrand:=False, ObjPref:=True
                            SIID = Trim(.SubItems("objprefix").Value & "") & Trim(.SubItems("objcislo").Value & "")
                            SIVyrobce = ""

                        ElseIf (ObjBrand = False And ObjPref = False) Then
                            '//Resolvujeme bez prefixu a bez výrobce
                            '<- ObjBrand:=False, ObjPref:=False
                            SIID = Trim(.SubItems("objcislo").Value & "")
                            SIVyrobce = ""

                        ElseIf (ObjBrand = True And ObjPref = True) Then
                            '//Resolvujeme s prefixem a vyrobcem
                            '<- ObjBrand:=True, ObjPref:=True
                            SIID = Trim(.SubItems("objprefix").Value & "") & Trim(.SubItems("objcislo").Value & "")
                            SIVyrobce = Trim(.SubItems("objvyrobce").Value & "")

                        End If
                    End If

                    Dim SIVyrobcePart As String = .Value

                    Dim SIVyrobcePartNumber As String = .SubItems("vyrobce").Value

                    ' The row key is parsed with Val, so a key that is not numeric gives 0. This
                    ' value is both the request's first argument and the ID passed to
                    ' GetItemCustomerInfo.
                    Dim SIID_Order = Val(.Key)

                    ' Appending "" turns a missing cell value into an empty string before cSysnum
                    ' converts it to a number.
                    Dim SIQty As Double = Database.cSysnum(.SubItems("pozadavek").Value & "")

                    Dim SINote As String = ""

                    Dim SIUnit As String = ""

                    Dim SIPrice As String = ""

                    Dim SiName As String = .Value
                    Dim SiItemBrand As String = .SubItems("vyrobce").Value

                    Dim ManualPrice As Double = 0

                    ' Note, unit and price are always sent empty. The name and brand always come
                    ' from the displayed row, whichever resolution branch set SIID and SIVyrobce.
                    Dim reqitem As New WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem _
                        (SIID_Order, SIID, SIVyrobce, SIQty, SINote, SIUnit, SIPrice, SiName, SiItemBrand)

                    'Vezmu iformace od zákazníka a dashím do zprávy do HS
                    If SendCustomInfo Then
                        ' Adds the transport summary only when SendCustomInfo is set. An empty
                        ' string here can also mean the lookup failed.
                        reqitem.CustomerBranch = GetItemCustomerInfo(SIID_Order)
                    End If

                    iReturnValue.Add(reqitem)

                End With

            Next

        Catch ex As Exception

            ' An exception ends the loop and is passed on, so the send ends with it and no
            ' incomplete order is sent.
            Throw

        End Try

        Return iReturnValue

    End Function


    ''' <summary>
    ''' Sums the quantities linked to order item ID, grouped by the name of each linked customer
    ''' order's transport service. Each group becomes "name=qty|". For example, links of 2 and 3
    ''' under "PPL" give "PPL=5.00|".
    ''' </summary>
    Private Function GetItemCustomerInfo(ID As Integer) As String

        Dim cmd As New SqlClient.SqlCommand
        ' Starts as Nothing so the Finally block can pass it to Database.Close even if
        ' ExecuteReader fails.
        Dim reader As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Database.Connection

        Try

            ' "with (nolock)" lets SQL Server read without waiting on locks, so rows from
            ' uncommitted transactions may be counted.
            cmd.CommandText = "SELECT ID_PolozkaOdberatele, Mnozstvi FROM OBJEDNAVKY_Polozky_Vazby with (nolock) WHERE ID_Polozka=@ID"
            cmd.Parameters.AddWithValue("@ID", ID)

            reader = cmd.ExecuteReader()

            ' The keys stay sorted by name, so the output order does not depend on the order rows
            ' are read.
            Dim TempList As New SortedList(Of String, Double)

            Do While reader.Read

                Dim MNozstvi = Database.cSysnum(reader("Mnozstvi") & "")

                ' Each link row needs three lookups: the customer item's order, that order's
                ' transport, and the transport service name. A null ID_PolozkaOdberatele makes
                ' CInt throw, and the Catch block then returns "".
                Dim IDPolOdb = Polozka.IDObjednavka(CInt(reader("ID_PolozkaOdberatele")))

                Dim IDDop = Objednavka.IDDoprava(IDPolOdb)

                Dim DopName = Doprava.NazevDopravniSluzby(IDDop)

                If TempList.ContainsKey(DopName) = False Then

                    TempList.Add(DopName, MNozstvi)

                Else

                    ' Repeated transport names add up their quantities instead of creating a
                    ' duplicate key.
                    TempList(DopName) += MNozstvi

                End If

            Loop

            reader.Close()

            Dim ReturnString As String = ""

            For Each key In TempList.Keys

                ' Short names are used as they are. Empty names become "?". Longer names keep only
                ' their last four characters, for example "Express" becomes "ress". Two long names
                ' with the same ending therefore produce identical labels in the output.
                If key.Length > 0 And key.Length <= 4 Then

                    ReturnString &= key & "=" & Format(TempList.Item(key), "#0.00") & "|"

                ElseIf key.Length = 0 Then

                    ReturnString &= "?=" & Format(TempList.Item(key), "#0.00") & "|"

                ElseIf key.Length > 4 Then

                    ReturnString &= Mid(key, key.Length - 3, 4) & "=" & Format(TempList.Item(key), "#0.00") & "|"

                End If

            Next

            Return ReturnString

        Catch ex As Exception

            ' Errors are logged, not thrown, so a failed lookup never stops the order from being
            ' built.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

            Return ""

        Finally

            ' Runs on every path, including the success path after reader.Close has already been
            ' called.
            Database.Close(reader, cmd)

        End Try

    End Function

End Class
