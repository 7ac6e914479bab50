' Adapts the pricing-structure control to the selected supplier and reacts to its editors. A
' supplier ID above zero shows supplier-specific tools and colours, while zero or less shows the
' global settings used for group cards. The global-pricing checkbox both locks the editors and
' stores the flag for that supplier. Changing the regional price list reloads the control and
' raises OnSettingChanged, which the control handles itself to refresh the supplier list.
Imports IxleZa.NETCore.Ceny.Storage

Partial Public Class ctlStructure
    Inherits System.Windows.Forms.UserControl
    Implements Ixleza.Controls.IFormControlInterface

#Region "Variables"

#End Region

#Region "Events"

    ''' <summary>
    ''' Carries the supplier ID whose settings changed, so listeners can refresh that supplier's
    ''' entry.
    ''' </summary>
    Public Delegate Sub OnSettingChangedEventHandler(ByVal IDDodavatel As Integer)

#End Region

#Region "Methods"

    Private Sub SetSupplierLaout()
        ' Zero or a negative ID means the global view, which has no supplier name, supplier
        ' dialogs or global-pricing option.
        If iIDDodavatel > 0 Then
            Me.chkGlobalPricing.Visible = True
            UltraPanel1.Appearance.BackColor = Color.DarkGray
            UltraPanel1.Appearance.BackColor2 = Color.FromArgb(64, 64, 64)
            Me.lblSupplierInfo.Text = Core.NETCore.Partneri.Partner.ZkratkaDodavatele(iIDDodavatel) & " - " & Core.NETCore.Partneri.Partner.Nazev(iIDDodavatel)
            Me.btnManageSupplier.Visible = True
            Me.btnPriceOptions.Visible = True
        Else
            ' Unchecked here so the lock block below always enables the editors in the global
            ' view.
            Me.chkGlobalPricing.Checked = False
            chkGlobalPricing.Visible = False
            UltraPanel1.Appearance.BackColor = Color.DodgerBlue
            UltraPanel1.Appearance.BackColor2 = Color.RoyalBlue
            Me.lblSupplierInfo.Text = "Globální nastavení (pro karty skupin)"
            Me.btnManageSupplier.Visible = False
            Me.btnPriceOptions.Visible = False
        End If

        ' When the supplier follows global pricing, its own tree, discounts and rebate editing are
        ' locked.
        If Me.chkGlobalPricing.Checked = True Then
            Me.treeStructure.Enabled = False
            Me.CtlSlevy1.Enabled = False
            Me.tbRabaty.Enabled = False
            Me.tbMainTools.Enabled = False
        Else
            btnPriceOptions.Enabled = True
            Me.treeStructure.Enabled = True
            Me.CtlSlevy1.Enabled = True
            Me.tbRabaty.Enabled = True
            Me.tbMainTools.Enabled = True
        End If


    End Sub


    Private Sub chkChranitMarzikNCSkupiny_CheckedChanged(sender As Object, e As EventArgs)
        ' The Loaded guard skips events raised while the control is still being filled.
        If Not Loaded Then Exit Sub
    End Sub

    Private Sub cboRegionlaniCenik_ValueChanged(sender As Object, e As EventArgs) Handles cboRegionlaniCenik.ValueChanged
        If Not Loaded Then Exit Sub

        ' Reloads the structure for the newly chosen regional price list before notifying
        ' listeners with the current supplier.
        InitControl()
        RaiseEvent OnSettingChanged(iIDDodavatel)
    End Sub
    Private Sub cboRegionlaniCenik_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboRegionlaniCenik.EditorButtonClick
        If Not Loaded Then Exit Sub
        Select Case e.Button.Key
            Case "F"
                ' "F" steps forward and "B" steps back; the bound checks stop at the ends, so with
                ' 3 items at index 2, 2+1<3 fails and nothing moves. Changing SelectedIndex fires
                ' ValueChanged, which reloads the control.
                If cboRegionlaniCenik.SelectedIndex + 1 < cboRegionlaniCenik.Items.Count Then cboRegionlaniCenik.SelectedIndex += 1
            Case "B"
                If cboRegionlaniCenik.SelectedIndex > 0 Then cboRegionlaniCenik.SelectedIndex -= 1
        End Select
    End Sub

    Private Sub txtSearch_ValueChanged(sender As Object, e As EventArgs) Handles txtSearch.ValueChanged
        Try
            Me.treeStructure.BeginUpdate()

            Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode

            ' Only the direct children of the first root node are filtered; an empty search text
            ' matches every name, so all nodes show again.
            For Each node In Me.treeStructure.Nodes(0).Nodes
                ' Appending "" turns a null cell value into an empty string before trimming and
                ' the case-insensitive match.
                If Trim(node.Cells("Nazev").Value & "").ToUpper.Contains(txtSearch.Text.ToUpper) Then
                    node.Visible = True
                Else
                    node.Visible = False
                End If
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' EndUpdate runs in Finally so the tree redraws even if filtering fails.
            Me.treeStructure.EndUpdate()
        End Try
    End Sub

    Private Sub chkGlobalPricing_CheckedChanged(sender As Object, e As EventArgs) Handles chkGlobalPricing.CheckedChanged
        SetSupplierLaout()
        ' The layout is refreshed first, then the checkbox state is saved as this supplier's
        ' global pricing flag.
        Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(iIDDodavatel) = chkGlobalPricing.Checked
    End Sub

    Private Sub btnPriceLevels_Click(sender As Object, e As EventArgs) Handles btnPriceLevels.Click
        Core.NETCore.Ceny.UI.ShowEditGlobalCenHladiny()
    End Sub

    Private Sub btnPriceAreas_Click(sender As Object, e As EventArgs) Handles btnPriceAreas.Click
        Core.NETCore.Ceny.UI.ShowEditGlobalCenOblasti()
        ' The current area is remembered, or -1 if none is selected, so the list can be refilled
        ' after editing and keep the selection.
        Dim iSelectedArea As Integer = If(Me.cboRegionlaniCenik.SelectedItem Is Nothing, -1, CInt(Me.cboRegionlaniCenik.SelectedItem.DataValue))
        Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionlaniCenik, iSelectedArea)
    End Sub

    Private Sub btnRCRules_Click(sender As Object, e As EventArgs) Handles btnRCRules.Click
        Dim f As New frmRCRules
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnManageSupplier_Click(sender As Object, e As EventArgs) Handles btnManageSupplier.Click
        If iIDDodavatel > 0 Then Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDDodavatel)
    End Sub

    Private Sub btnPriceOptions_Click(sender As Object, e As EventArgs) Handles btnPriceOptions.Click
        Dim frm As New FDSupplierOptions(iIDDodavatel)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
        frm.Dispose()
    End Sub

#End Region

#Region "Events CtlSuppliers1"

    Private Sub CtlSuppliers1_OnSelect(ByVal ID As Integer) Handles CtlSuppliers1.OnSelect
        ' Picking a supplier in the list reloads the whole control for that supplier ID.
        InitControl(ID)
    End Sub

#End Region

#Region "Events CtlStructure1"
    Private Sub CtlStructure1_OnSettingChanged(IDDodavatel As Integer) Handles Me.OnSettingChanged
        ' The control handles its own event to update the changed supplier's row in the supplier
        ' list.
        CtlSuppliers1.RefreshSupplierInfo(IDDodavatel)
    End Sub

#End Region

    Public Sub ChildClose(ByRef f As Ixleza.Controls.IForm, ByVal r As System.Windows.Forms.DialogResult) Implements Ixleza.Controls.IFormControlInterface.ChildClose
        ' Only OK or Yes from a child form reloads the control; other results leave it unchanged.
        If r = Windows.Forms.DialogResult.OK Or r = Windows.Forms.DialogResult.Yes Then InitControl()
    End Sub

End Class
