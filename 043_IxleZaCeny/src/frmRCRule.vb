''' <summary>
''' Edits one reference-price rule stored in SKLAD_Produkty_Cena_RCRules. The constructor attaches
''' the price-type value list and calls Nacist, which reads the row, fills the name, mode and
''' percent controls, and rebuilds the list through LoadSuppliers and then LoadParams. It then
''' checks the rule's saved items into the "act" group. Checking, unchecking, MoveUp and MoveDown
''' keep each active item's "Index" sub-item as its 1-based position, and SortList copies that
''' position into the RuleIndex of the item object held in the list item's Tag. When the form closes
''' with OK, it validates and saves through Ulozit; any other close in new mode deletes the row.
''' </summary>
Public Class frmRCRule

#Region "Declaration"

    ''' <summary>
    ''' Key of the edited row, used in every SQL statement on the form; stays -1 until the
    ''' constructor assigns it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' When True, a close with any result other than OK deletes the row and clears references to it
    ''' (see the FormClosing handler).
    ''' </summary>
    Private iNewMode As Boolean = False
    ''' <summary>
    ''' Rule read by Nacist; only its name, mode, percent and Rules are used to fill the form, while
    ''' Ulozit builds a fresh rule from the controls.
    ''' </summary>
    Private iRule As Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule


    ''' <summary>
    ''' InitializeComponent must run first because the next lines reach lstDodavatele. The value
    ''' list is attached before Nacist so that the stored option keys written into PriceType appear
    ''' as their labels.
    ''' </summary>
    Sub New(ByVal ID As Integer, ByVal NewMode As Boolean)

        InitializeComponent()
        iID = ID
        iNewMode = NewMode
        ' Maps each of the four condition option keys to the label shown in the PriceType column.
        Dim listValues As New Infragistics.Win.ValueList
        listValues.ValueListItems.Add(Core.NETCore.Ceny.Nakupni.Skupinove.RefPriceCondtionOptions.KeyNC, "1.Ceníková cena, 2.Skladová cena")
        listValues.ValueListItems.Add(Core.NETCore.Ceny.Nakupni.Skupinove.RefPriceCondtionOptions.KeyNSC, "1.Skladová cena, 2.Ceníková cena")
        listValues.ValueListItems.Add(Core.NETCore.Ceny.Nakupni.Skupinove.RefPriceCondtionOptions.KeyOnly_SC, "Jen skladová cena")
        listValues.ValueListItems.Add(Core.NETCore.Ceny.Nakupni.Skupinove.RefPriceCondtionOptions.KeyOnly_CC, "Jen ceníková cena")
        Me.lstDodavatele.SubItemColumns("PriceType").ValueList = listValues

        Nacist()

    End Sub

#End Region

#Region "Interface"


    ''' <summary>
    ''' Loads the rule row, then rebuilds the whole list, because LoadSuppliers clears all items and
    ''' groups before LoadParams adds the parameter items. Only after both have run are the saved
    ''' rule items matched to list items by key.
    ''' </summary>
    Private Sub Nacist()

        Dim CMD As New SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader = Nothing

        Try
            ' Cells are not edited in place; changes come through check boxes, the double-click
            ' dialog and the toolbar.
            lstDodavatele.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.False

            CMD.CommandText = "SELECT * FROM SKLAD_Produkty_Cena_RCRules WHERE ID=" & iID
            CMD.Connection = Core.NETCore.Database.Connection
            DR = CMD.ExecuteReader

            ' Only the first returned row is read.
            If DR.Read Then

                ' A RuleMode of 1 becomes NDP, and any other value, including an empty column,
                ' becomes VP. The trimmed RuleContent is handed to the rule, which exposes the
                ' resulting items through Rules.
                iRule = New Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule(
                    DR("RuleName") & "",
                    IIf(Val(DR("RuleMode") & "") = 1, Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.Modes.NDP, Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.Modes.VP),
                    Core.NETCore.Database.cSysnum(DR("RulePercent") & ""),
                    Trim(DR("RuleContent") & "")
                )


            End If

            txtNazev.Text = iRule.Name
            ' Mode is either NDP or VP, so exactly one of the two option buttons ends up checked.
            optPrvniCena.Checked = IIf(iRule.Mode = Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.Modes.NDP, True, False)
            optPrumernaCena.Checked = IIf(iRule.Mode = Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.Modes.VP, True, False)

            nmProcenta.Value = iRule.Percent

            'naplni dodavatele 

            LoadSuppliers()
            'vypln parametru
            LoadParams()
            
            ' Item keys are supplier contact IDs or the negative parameter keys, so
            ' RuleID.ToString finds the matching item. Saved items whose key is no longer in the
            ' list are skipped, and because Ulozit collects only checked items, they are not
            ' written back.
            For Each itmRule As Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.RefferencePriceRuleItem In iRule.Rules
                If lstDodavatele.Items.Exists(itmRule.RuleID.ToString) Then
                    With lstDodavatele.Items(itmRule.RuleID.ToString)
                        ' The Tag is assigned before the item is checked, so when the check-state
                        ' handler runs it finds a Tag and does not replace it with a default item.
                        .Tag = itmRule
                        .CheckState = CheckState.Checked
                        .SubItems("index").Value = itmRule.RuleIndex
                        .SubItems("PriceType").Value = itmRule.PriceType
                        .SubItems("Procento").Value = itmRule.PriceCharge
                        ' The group is set here as well, so the item lands in "act" regardless of
                        ' what the check-state handler did.
                        .Group = lstDodavatele.Groups("act")
                    End With
                End If
            Next

        Catch ex As Exception


            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            ' Runs in Finally, so the reader and command are closed even when reading fails.
            Core.NETCore.Database.Close(DR, CMD)

        End Try


    End Sub

    ''' <summary>
    ''' Clears the list, recreates the three groups and adds one item per goods supplier, keyed by
    ''' contact ID and ordered by name. InternalIndex holds each supplier's 1-based place in that
    ''' order, so an unchecked item can return to its original position.
    ''' </summary>
    Private Sub LoadSuppliers()


        Dim CMD As New SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader = Nothing

        Try

            lstDodavatele.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox

            ' Clearing also removes the parameter items, so LoadParams has to run after this
            ' method.
            lstDodavatele.Items.Clear()
            lstDodavatele.Groups.Clear()
            lstDodavatele.Groups.Add("act", "Aktivní pravidla")
            lstDodavatele.Groups.Add("par", "Proměnné")
            lstDodavatele.Groups.Add("dis", "Dodavatelé")

            lstDodavatele.BeginUpdate()


            CMD.CommandText = "SELECT v_KONTAKTY_Nazev.ID,v_KONTAKTY_Nazev.Nazev , v_KONTAKTY_Nazev.Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock) JOIN SYSTEM_Kontakty with (nolock) ON  SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID WHERE SYSTEM_Kontakty.JeDodavatel_Zbozi=1 ORDER BY v_KONTAKTY_Nazev.Nazev"
            CMD.Connection = Core.NETCore.Database.Connection
            DR = CMD.ExecuteReader


            ' Position counter: the first supplier by name gets 1, the second gets 2, and so on.
            Dim igx As Integer = 1
            Do While DR.Read
                Dim lst As New Infragistics.Win.UltraWinListView.UltraListViewItem(CStr(DR("ID")))


                lst.Value = DR("Nazev") & ""
                Me.lstDodavatele.Items.Add(lst)
                ' The first sub-item column receives the supplier abbreviation.
                lst.SubItems(0).Value = DR("Dodavatel_Zkratka") & ""
                lst.Group = lstDodavatele.Groups("dis")


                lst.SubItems("InternalIndex").Value = igx

                lst.Appearance.Image = My.Resources.Business_Man_Blue
                igx += 1
            Loop


        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            Core.NETCore.Database.Close(DR, CMD)

            lstDodavatele.EndUpdate()

            ' At this point every item is still in the suppliers group, so all of them get Index =
            ' InternalIndex and are grayed. Because this loop runs in Finally, it also handles the
            ' items read before an error.
            For Each itmlist As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstDodavatele.Items

                itmlist.SubItems("Index").Value = itmlist.SubItems("InternalIndex").Value
                If Not itmlist.Group.Key = "act" Then
                    itmlist.Appearance.ForeColor = System.Drawing.Color.DimGray
                End If

            Next
            SortList()

        End Try


    End Sub

    ''' <summary>
    ''' Adds seven fixed parameter items with negative keys to the "par" group. The negative sign is
    ''' what the uncheck handler tests (Val(key) &gt; 0) to send an item back to "par" rather than
    ''' "dis". Their InternalIndex values are 1–3, 7–9 and 10. They are added after LoadSuppliers
    ''' has grayed its items, so they keep the default color until they are checked and unchecked
    ''' again.
    ''' </summary>
    Private Sub LoadParams()

   
        Dim lst As New Infragistics.Win.UltraWinListView.UltraListViewItem(-10)
        Me.lstDodavatele.Items.Add(lst)
        lst.Group = lstDodavatele.Groups("par")
        lst.Value = "1.Nejlevnější dodavatel"
        lst.SubItems("InternalIndex").Value = 1
        lst.SubItems("Index").Value = 1
        lst.Appearance.Image = My.Resources.function_16

        lst = New Infragistics.Win.UltraWinListView.UltraListViewItem(-11)
        Me.lstDodavatele.Items.Add(lst)
        lst.Group = lstDodavatele.Groups("par")
        lst.Value = "2.Nejlevnější dodavatel"
        lst.SubItems("InternalIndex").Value = 2
        lst.SubItems("Index").Value = 2
        lst.Appearance.Image = My.Resources.function_16

        lst = New Infragistics.Win.UltraWinListView.UltraListViewItem(-12)
        Me.lstDodavatele.Items.Add(lst)
        lst.Group = lstDodavatele.Groups("par")
        lst.Value = "3.Nejlevnější dodavatel"
        lst.SubItems("InternalIndex").Value = 3
        lst.SubItems("Index").Value = 3
        lst.Appearance.Image = My.Resources.function_16


        lst = New Infragistics.Win.UltraWinListView.UltraListViewItem(-210)
        Me.lstDodavatele.Items.Add(lst)
        lst.Group = lstDodavatele.Groups("par")
        lst.Value = "1.Nejlevnější dodavatel - pokud je skladem"
        lst.SubItems("InternalIndex").Value = 7
        lst.SubItems("Index").Value = 7
        lst.Appearance.Image = My.Resources.function_16

        lst = New Infragistics.Win.UltraWinListView.UltraListViewItem(-211)
        Me.lstDodavatele.Items.Add(lst)
        lst.Group = lstDodavatele.Groups("par")
        lst.Value = "2.Nejlevnější dodavatel - pokud je skladem"
        lst.SubItems("InternalIndex").Value = 8
        lst.SubItems("Index").Value = 8
        lst.Appearance.Image = My.Resources.function_16

        lst = New Infragistics.Win.UltraWinListView.UltraListViewItem(-212)
        Me.lstDodavatele.Items.Add(lst)
        lst.Group = lstDodavatele.Groups("par")
        lst.Value = "3.Nejlevnější dodavatel - pokud je skladem"
        lst.SubItems("InternalIndex").Value = 9
        lst.SubItems("Index").Value = 9
        lst.Appearance.Image = My.Resources.function_16


        lst = New Infragistics.Win.UltraWinListView.UltraListViewItem(-25)
        Me.lstDodavatele.Items.Add(lst)
        lst.Group = lstDodavatele.Groups("par")
        lst.Value = "Vážený průměr skladových položek"
        lst.SubItems("InternalIndex").Value = 10
        lst.SubItems("Index").Value = 10
        lst.Appearance.Image = My.Resources.function_16

    End Sub

    ''' <summary>
    ''' Acts only on active items. It opens the price-type dialog with the item's rule item. On OK
    ''' it shows the returned PriceType and PriceCharge and stores the returned rule in the Tag,
    ''' which is the object Ulozit saves.
    ''' </summary>
    Private Sub lstDodavatele_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstDodavatele.ItemDoubleClick

        If (e.Item.Group.Key = "act") Then

            Using prTypFrm1 As New frmRCRulePriceType(e.Item.Tag)
                If prTypFrm1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    e.Item.SubItems("PriceType").Value = prTypFrm1.Rule.PriceType
                    e.Item.SubItems("Procento").Value = prTypFrm1.Rule.PriceCharge
                    e.Item.Tag = prTypFrm1.Rule
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Checking appends the item to the end of "act". Its Index becomes the group count after the
    ''' move: with two active items, a newly checked one becomes 3. A default rule item is created
    ''' only when the Tag is empty; the ID comes from the key, so parameter items get negative IDs.
    ''' An item that is unchecked and checked again keeps its earlier Tag.
    ''' </summary>
    Private Sub lstDodavatele_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstDodavatele.ItemCheckStateChanged


        If e.Item.CheckState = CheckState.Checked Then


            e.Item.Group = lstDodavatele.Groups("act")
            e.Item.SubItems("Index").Value = lstDodavatele.Groups("act").Items.Count
            e.Item.SubItems("PriceType").Value = 0
            e.Item.Appearance.ForeColor = System.Drawing.Color.Black

            If e.Item.Tag Is Nothing Then
                e.Item.Tag = New Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.RefferencePriceRuleItem(CInt(Val(e.Item.Key)), Core.NETCore.Ceny.Nakupni.Skupinove.RefPriceCondtionOptions.KeyNC, lstDodavatele.Groups("act").Items.Count, 0)
            End If

           
        Else

            ' Unchecking remembers the old position, sends the item back to its home group by the
            ' sign of its key, restores its InternalIndex, and closes the gap. For example, with
            ' active indexes 1–4, unchecking index 2 turns 3 and 4 into 2 and 3.
            Dim igxOld As Integer = 1
            igxOld = e.Item.SubItems("Index").Value
            e.Item.SubItems("PriceType").Value = -1


            If Val(e.Item.Key) > 0 Then
                e.Item.Group = lstDodavatele.Groups("dis")
                e.Item.SubItems("Index").Value = e.Item.SubItems("InternalIndex").Value
                e.Item.Appearance.ForeColor = System.Drawing.Color.DimGray
            Else
                e.Item.Group = lstDodavatele.Groups("par")
                e.Item.SubItems("Index").Value = e.Item.SubItems("InternalIndex").Value
                e.Item.Appearance.ForeColor = System.Drawing.Color.DimGray
            End If


            For Each UItm As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodavatele.Groups("act").Items

                If UItm.SubItems("Index").Value > igxOld Then UItm.SubItems("Index").Value -= 1

            Next
        End If

        ' Re-sorts and updates the move buttons, since the selection may now be outside "act" or
        ' at an end.
        SortList()
        SetButtonLayout()


    End Sub
    ''' <summary>
    ''' Sorts ascending by InternalIndex and then by Index. It then writes each checked item's Index
    ''' into its rule item's RuleIndex, so the saved order follows the displayed order. Every
    ''' checked item must carry a RefferencePriceRuleItem in its Tag, or the DirectCast throws.
    ''' </summary>
    Private Sub SortList()

        Me.lstDodavatele.BeginUpdate()
        Me.lstDodavatele.SubItemColumns("InternalIndex").Sorting = Infragistics.Win.UltraWinListView.Sorting.Ascending
        Me.lstDodavatele.SubItemColumns("Index").Sorting = Infragistics.Win.UltraWinListView.Sorting.Ascending
        Me.lstDodavatele.EndUpdate()

        For Each itm As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodavatele.CheckedItems

            DirectCast(itm.Tag, Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.RefferencePriceRuleItem).RuleIndex = CInt(Val(itm.SubItems("Index").Value & ""))

        Next


    End Sub

    ''' <summary>
    ''' After a move, the buttons are re-evaluated because the selected item may now be first or
    ''' last.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "GoUp"
                MoveUp()
            Case "GoDown"
                MoveDown()
        End Select

        SetButtonLayout()

    End Sub

    Private Sub lstDodavatele_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstDodavatele.ItemActivated
        SetButtonLayout()

    End Sub

    Private Sub lstDodavatele_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstDodavatele.ItemSelectionChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Both buttons are disabled when nothing is selected, when the selection is outside "act", or
    ''' when "act" holds one item. Otherwise position 1 allows only Down, the last position allows
    ''' only Up, and anything between allows both. With three active items and index 3 selected,
    ''' only Up is enabled.
    ''' </summary>
    Private Sub SetButtonLayout()

        If lstDodavatele.SelectedItems.Count = 0 Then
            UltraToolbarsManager1.Tools("GoUp").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("GoDown").SharedProps.Enabled = False
            Return
        End If
        If Not lstDodavatele.SelectedItems(0).Group.Key = "act" Then
            UltraToolbarsManager1.Tools("GoUp").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("GoDown").SharedProps.Enabled = False
            Return
        End If
        If lstDodavatele.Groups("act").Items.Count = 1 Then
            UltraToolbarsManager1.Tools("GoUp").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("GoDown").SharedProps.Enabled = False
            Return
        End If

        If lstDodavatele.Groups("act").Items.Count > 1 Then
            If lstDodavatele.SelectedItems(0).SubItems("index").Value = 1 Then
                UltraToolbarsManager1.Tools("GoUp").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("GoDown").SharedProps.Enabled = True
            ElseIf lstDodavatele.SelectedItems(0).SubItems("index").Value = lstDodavatele.Groups("act").Items.Count Then
                UltraToolbarsManager1.Tools("GoUp").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("GoDown").SharedProps.Enabled = False
            ElseIf (lstDodavatele.SelectedItems(0).SubItems("index").Value > 1) And (lstDodavatele.SelectedItems(0).SubItems("index").Value < lstDodavatele.Groups("act").Items.Count) Then
                UltraToolbarsManager1.Tools("GoUp").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("GoDown").SharedProps.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Swaps the selection with the item above it, using -999 as a marker. With index 3 selected,
    ''' the item at 2 becomes -999 and then 3, and the selection becomes 2. It relies on
    ''' SetButtonLayout disabling GoUp at position 1, where no item sits above.
    ''' </summary>
    Private Sub MoveUp()

        For Each lst As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodavatele.Groups("act").Items
            If lst.SubItems("index").Value = lstDodavatele.SelectedItems(0).SubItems("index").Value - 1 Then
                lst.SubItems("index").Value = -999
            End If
        Next

        For Each lst As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodavatele.Groups("act").Items
            If lst.SubItems("index").Value = -999 Then
                lst.SubItems("index").Value = lstDodavatele.SelectedItems(0).SubItems("index").Value
            End If
        Next


        lstDodavatele.SelectedItems(0).SubItems("index").Value -= 1



        SortList()

    End Sub

    ''' <summary>
    ''' Mirror of MoveUp. With index 1 selected among three, the item at 2 becomes 1 and the
    ''' selection becomes 2. It relies on GoDown being disabled at the last position.
    ''' </summary>
    Private Sub MoveDown()

        For Each lst As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodavatele.Groups("act").Items
            If lst.SubItems("index").Value = lstDodavatele.SelectedItems(0).SubItems("index").Value + 1 Then
                lst.SubItems("index").Value = -999
            End If
        Next

        For Each lst As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodavatele.Groups("act").Items
            If lst.SubItems("index").Value = -999 Then
                lst.SubItems("index").Value = lstDodavatele.SelectedItems(0).SubItems("index").Value
            End If
        Next

        lstDodavatele.SelectedItems(0).SubItems("index").Value += 1


        SortList()

    End Sub

#End Region

#Region "Function"

    ''' <summary>
    ''' Builds a new rule from the controls with empty content, adds each checked item's Tag, and
    ''' writes the rule's XMLRules into RuleContent. Name and content go in as parameters. RuleMode
    ''' is written as 1 for the first-price option and 2 otherwise, which Nacist maps back to NDP
    ''' and VP.
    ''' </summary>
    Private Sub Ulozit()

        Dim CMD As New SqlClient.SqlCommand

        Try

            Dim RCRule As New Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule(txtNazev.Text, IIf(optPrvniCena.Checked, Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.Modes.NDP, Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.Modes.VP), CDbl(nmProcenta.Value), "")

            ' Items are added in CheckedItems order; their order within the rule is carried by the
            ' RuleIndex values set in SortList.
            For Each RuleItem As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodavatele.CheckedItems
                RCRule.Rules.Add(RuleItem.Tag)
            Next

            CMD.CommandText = "UPDATE         SKLAD_Produkty_Cena_RCRules SET            RuleName=@RuleName , " & _
                              "               RuleContent=@RuleContent , " & _
                              "               RuleMode=" & IIf(optPrvniCena.Checked, 1, 2) & ", " & _
                              "               RulePercent=" & Core.NETCore.Database.cSQLnum(CDbl(nmProcenta.Value)) & " " & _
                              "WHERE" & vbTab & vbTab & vbTab & "ID=" & iID
            CMD.Parameters.AddWithValue("@RuleName", txtNazev.Text)
            CMD.Parameters.AddWithValue("@RuleContent", RCRule.XMLRules & "")

            CMD.Connection = Core.NETCore.Database.Connection
            CMD.ExecuteNonQuery()


        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            Core.NETCore.Database.Close(CMD)

        End Try

    End Sub

    ''' <summary>
    ''' Only sets the result; validation and saving happen in the FormClosing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Requires at least one active rule and a non-empty name. It shows a message and returns False
    ''' at the first check that fails.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If lstDodavatele.Groups("act").Items.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastaveno žásdné pravidlo.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        If txtNazev.Text = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadán název pravidla.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' With OK, the form saves if validation passes and otherwise cancels the close so the user can
    ''' correct the input. With any other result in new mode, it deletes the row and resets to -1
    ''' every sortiment, product group and product that points to it. Outside new mode, nothing is
    ''' written.
    ''' </summary>
    Private Sub frmReferencePriceGenerator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True
            End If

        Else
            If iNewMode Then

                Dim CMD As New SqlClient.SqlCommand

                Try

                    ' The four statements are sent as one batch in a single command.
                    CMD.CommandText = "DELETE SKLAD_Produkty_Cena_RCRules WHERE ID=" & iID & _
                             "  UPDATE SKLAD_CIS_Sortimenty SET IDRCRule=-1 WHERE IDRCRule=" & iID & _
                             "  UPDATE SKLAD_CIS_ProduktoveSkupiny SET IDRCRule=-1 WHERE IDRCRule=" & iID & _
                              "  UPDATE SKLAD_Produkty SET ID_RCRule=-1 WHERE ID_RCRule=" & iID
                    CMD.Connection = Core.NETCore.Database.Connection
                    CMD.ExecuteNonQuery()

                Catch ex As Exception


                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

                Finally

                    Core.NETCore.Database.Close(CMD)

                End Try

            End If
        End If
    End Sub

#End Region

  
End Class
