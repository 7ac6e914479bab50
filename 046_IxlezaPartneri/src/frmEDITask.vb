' Edits one GLOBAL_Tasks row that holds an EDI import task for a partner. The constructor stores
' the task and partner ids, loads the row into the controls through Nacist, and then applies the
' enabling rules through SetButtonLayout. Events raised by the base form do the rest: validation
' requires a customer when auto-reinvoicing is on, save writes every control back with one UPDATE
' and then saves the time editor, and a cancelled new record deletes the row. The reinvoice
' customer and branch ids live in fields, are shown by ShowCustomer, and are changed by the select
' and clear buttons.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore.UI
Imports Core.NETCore.EDI
Public Class frmEDITask
    ''' <summary>
    ''' Task row id, used in every query here; if no row has this id, the load fills nothing and the
    ''' UPDATE touches no rows.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Reinvoice customer and branch. A value of 0 or below means no customer: ShowCustomer tests
    ''' &gt; 0 and validation tests &lt; 1.
    ''' </summary>
    Private iIDCustomer As Integer = -1
    Private iIDCustomerBranch As Integer = -1


    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal Mode As Enums.OpenModeList)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.OpenMode = Mode

        iID = ID
        iIDPartner = IDPartner

        ' Loading must come before layout so SetButtonLayout sees the loaded checkbox states.
        ' CheckedChanged handlers may already run it during the load; this final call covers every
        ' loaded value.
        Nacist()
        SetButtonLayout()
    End Sub

    Private Sub Nacist()
        Dim c As New SqlCommand
        Dim dr As SqlDataReader = Nothing
        c.Connection = Core.NETCore.Database.Connection
        Try
            ' The time editor is initialised before the query, so it is set up even when the row
            ' is missing.
            CtlTaskTimeEditor1.InitEditor(iID)
            c.CommandText = "SELECT * FROM GLOBAL_Tasks WHERE ID=" & iID
            dr = c.ExecuteReader
            If dr.Read Then
                'Střediska
                Core.NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, Val(dr.Item("EDI_IDStredisko") & ""), True, TSaver.TranslateObject("<všechny střediska>"))
                ' Only a stored value of exactly 1 checks the box; for example, 2 or NULL leaves
                ' it unchecked.
                chkImportovatObjednavky.Checked = IIf(Val(dr.Item("EDI_FromOrders") & "") = 1, True, False)


                'Doklady
                chkDeliveryNotes.Checked = IIf(Val(dr.Item("EDI_GetDeliveryNotes") & "") = 1, True, False)
                chkImportInvoices.Checked = IIf(Val(dr.Item("EDI_GetInvoices") & "") = 1, True, False)
                chkNaskladnit.Checked = IIf(Val(dr.Item("EDI_AutoCommit") & "") = 1, True, False)
                chkImportInvoicesAsDelivery.Checked = IIf(Val(dr.Item("EDI_InvoiceAsDelivery") & "") = 1, True, False)
                chkImportInvoicesAutoPair.Checked = IIf(Val(dr.Item("EDI_InvoiceAutoPair") & "") = 1, True, False)
                ' The value must lie within the control's Minimum and Maximum. Otherwise the
                ' exception goes to the handler below and the remaining controls stay unloaded.
                nmDny.Value = Val(dr.Item("EDI_DaysBack") & "")

                'Filtry
                txtSklady.Text = Trim(dr.Item("EDI_FilterWhs") & "")
                txtStrediska.Text = Trim(dr.Item("EDI_FilterBranch") & "")

                'Sklad 
                Core.NETCore.Warehouse.UI.SeznamSkladu(cboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions With _
                       {.SelectID = Val(dr.Item("EDI_BaseIDSklad") & ""), .NullValue = True, .NullText = TSaver.TranslateObject("(hlavní sklad střediska)")})
                chkZaporneDoklady.Checked = IIf(Val(dr.Item("EDI_Negative") & "") = 1, True, False)
                Core.NETCore.Warehouse.UI.SeznamSkladu(cboSkladZaporne, New Core.NETCore.Warehouse.UI.WarehouseListOptions With _
                       {.SelectID = Val(dr.Item("EDI_NegativeIDSklad") & ""), .NullValue = True, .NullText = TSaver.TranslateObject("(hlavní sklad střediska)")})

                'Chování
                Core.NETCore.EDI.EDIAutomaterUI.FillListOfErrorBehavior(cboChovani, Val(dr.Item("EDI_ErrBehavior") & ""))

                'Refakturace
                chkAutoReinvoice.Checked = IIf(Val(dr.Item("EDI_AutoReinvoice") & "") = 1, True, False)
                ' A NULL customer reads as 0, which ShowCustomer treats as no customer.
                iIDCustomer = Val(dr.Item("EDI_AutoReinvoiceIDCustomer") & "")
                iIDCustomerBranch = Val(dr.Item("EDI_AutoReinvoiceIDCustomerBranch") & "")

                ' Values other than 0 or 1 leave both option buttons in their designer state.
                Select Case CInt(Val(dr.Item("EDI_AutoReinvoiceCurrencyOption") & ""))
                    Case 0
                        optReinvoiceCurrencyByDelivery.Checked = True
                    Case 1
                        optReinvoiceCurrencyByCustomer.Checked = True
                End Select
                ' Runs only when the row was found, so a missing row leaves the customer label
                ' untouched.
                ShowCustomer()
            End If
            dr.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(dr, c)
        End Try
    End Sub

    ''' <summary>
    ''' Brings the label, the two customer buttons and the branch combo into line with iIDCustomer,
    ''' preselecting iIDCustomerBranch in the list.
    ''' </summary>
    Private Sub ShowCustomer()
        If iIDCustomer > 0 Then
            lblAutoReinvoiceCustomer.Text = Core.NETCore.Partneri.Partner.Nazev(iIDCustomer)
            btnAutoReinvoiceConfigureCustomer.Enabled = True
            btnAutoReinvoiceClearCustomer.Enabled = True

            Core.NETCore.Partneri.UI.FillListOfProvozovny(cboAutoReinvoiceBranch, iIDCustomer, iIDCustomerBranch)
            ' A customer with no branches leaves the combo disabled; save then writes -1 if
            ' nothing is selected.
            If cboAutoReinvoiceBranch.Items.Count > 0 Then
                cboAutoReinvoiceBranch.Enabled = True
            Else
                cboAutoReinvoiceBranch.Enabled = False
            End If
        Else
            lblAutoReinvoiceCustomer.Text = TSaver.TranslateObject("(není vybrán odběratel)")
            btnAutoReinvoiceConfigureCustomer.Enabled = False
            btnAutoReinvoiceClearCustomer.Enabled = False
            ' Passing -1 for both ids refills the branch list for no customer.
            Core.NETCore.Partneri.UI.FillListOfProvozovny(cboAutoReinvoiceBranch, -1, -1)
            cboAutoReinvoiceBranch.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Removes the row with iID when the base form reports that a new record was cancelled.
    ''' </summary>
    Private Sub frmEDITask_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim c As New SqlCommand
        c.Connection = Core.NETCore.Database.Connection
        Try
            c.CommandText = "DELETE	GLOBAL_Tasks WHERE ID=" & iID
            c.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(c)
        End Try
    End Sub

    Private Sub frmEDITask_OnSaveForm() Handles Me.OnSaveForm
        Dim c As New SqlCommand
        c.Connection = Core.NETCore.Database.Connection
        Try
            ' IDTaskType is always 5 and EDI_SendOrders is always 0. Both filter texts go through
            ' CorrectSQLString with 20. Every combo except the branch combo must have a
            ' SelectedItem; a Nothing raises an exception in the handler and nothing is saved. The
            ' currency option writes 0 for "by delivery" and 1 otherwise, the reverse of the
            ' mapping in Nacist.
            c.CommandText = "UPDATE		GLOBAL_Tasks " & _
                                "SET		" & _
                                    "IDTaskType=" & 5 & ", " & _
                                    "			EDI_IDPartner=" & iIDPartner & ", " & _
                                    "			EDI_IDStredisko=" & cboStredisko.SelectedItem.DataValue & ", " & _
                                    "			EDI_FromOrders=" & IIf(chkImportovatObjednavky.Checked = False, 0, 1) & ", " & _
                                    "			EDI_GetDeliveryNotes=" & IIf(chkDeliveryNotes.Checked = False, 0, 1) & ", " & _
                                    "			EDI_GetInvoices=" & IIf(chkImportInvoices.Checked = False, 0, 1) & ", " & _
                                    "			EDI_AutoCommit=" & IIf(chkNaskladnit.Checked = False, 0, 1) & ", " & _
                                    "			EDI_InvoiceAsDelivery=" & IIf(chkImportInvoicesAsDelivery.Checked = False, 0, 1) & ", " & _
                                    "			EDI_InvoiceAutoPair=" & IIf(chkImportInvoicesAutoPair.Checked = False, 0, 1) & ", " & _
                                    "			EDI_DaysBack=" & nmDny.Value & ", " & _
                                    "			EDI_FilterBranch='" & Core.NETCore.Database.CorrectSQLString(txtStrediska.Text, 20) & "', " & _
                                    "			EDI_FilterWhs='" & Core.NETCore.Database.CorrectSQLString(txtSklady.Text, 20) & "', " & _
                                    "			EDI_BaseIDSklad=" & cboSklad.SelectedItem.DataValue & ", " & _
                                    "			EDI_Negative=" & IIf(chkZaporneDoklady.Checked = False, 0, 1) & ", " & _
                                    "			EDI_NegativeIDSklad=" & cboSkladZaporne.SelectedItem.DataValue & ", " & _
                                    "			EDI_ErrBehavior=" & cboChovani.SelectedItem.DataValue & ", " & _
                                    "			EDI_SendOrders= " & 0 & ",  " & _
                                    "			" & _
                                    "			EDI_AutoReinvoice=" & IIf(chkAutoReinvoice.Checked, 1, 0) & ", " & _
                                    "			EDI_AutoReinvoiceIDCustomer=" & iIDCustomer & ", " & _
                                    "			EDI_AutoReinvoiceIDCustomerBranch=" & If(cboAutoReinvoiceBranch.SelectedItem Is Nothing, -1, cboAutoReinvoiceBranch.SelectedItem.DataValue) & ", " & _
                                    "			EDI_AutoReinvoiceCurrencyOption=" & IIf(optReinvoiceCurrencyByDelivery.Checked, 0, 1) & " " & _
                                    "			" & _
                                    "WHERE		ID=" & iID
            c.ExecuteNonQuery()
            ' Reached only if the UPDATE succeeded, because an exception jumps straight to the
            ' handler.
            CtlTaskTimeEditor1.SaveEditor()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(c)
        End Try
    End Sub

    Private Sub frmEDITask_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Blocks saving when auto-reinvoicing is checked but no customer (id 1 or more) has been
        ' chosen.
        If chkAutoReinvoice.Checked And iIDCustomer < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Je nastavena automatická refakturace ale není nastaven odběratel.", MsgBoxStyle.Exclamation)
            Valid = False
        Else
            Valid = True
        End If
    End Sub

    ''' <summary>
    ''' Only checkboxes that the layout depends on call SetButtonLayout. Delivery notes,
    ''' invoice-as-delivery and auto-pair have no handler.
    ''' </summary>
    Private Sub chkImportInvoices_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkImportInvoices.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()
        ' With order import on, the document options and filters are disabled and their boxes
        ' cleared, so save writes 0 for them. chkNaskladnit and cboSklad are not changed here.
        If chkImportovatObjednavky.Checked = False Then
            txtSklady.Enabled = True
            txtStrediska.Enabled = True
            chkDeliveryNotes.Enabled = True
            chkImportInvoices.Enabled = True
            chkImportInvoicesAsDelivery.Enabled = True
            chkImportInvoicesAutoPair.Enabled = True
            chkZaporneDoklady.Enabled = True
            cboSkladZaporne.Enabled = True
            cboChovani.Enabled = True
            ' Overrides the blanket enabling above. For example, with invoices unchecked,
            ' invoice-as-delivery ends up disabled even though it was just enabled.
            If chkImportInvoices.Checked Then
                chkImportInvoicesAsDelivery.Enabled = True
            Else
                chkImportInvoicesAsDelivery.Enabled = False
            End If
            ' These two also override the True set above: the negative warehouse follows its
            ' checkbox, and error behaviour follows auto-commit.
            cboSkladZaporne.Enabled = chkZaporneDoklady.Checked
            cboChovani.Enabled = chkNaskladnit.Checked
        Else
            txtSklady.Enabled = False
            txtStrediska.Enabled = False
            chkDeliveryNotes.Enabled = False
            chkDeliveryNotes.Checked = False
            chkImportInvoices.Enabled = False
            ' Clearing this fires its CheckedChanged, which re-enters SetButtonLayout. That call
            ' takes the same branch and changes nothing further, so the recursion ends.
            chkImportInvoices.Checked = False
            chkImportInvoicesAsDelivery.Enabled = False
            chkImportInvoicesAsDelivery.Checked = False
            chkImportInvoicesAutoPair.Enabled = False
            chkImportInvoicesAutoPair.Checked = False
            chkZaporneDoklady.Enabled = False
            cboSkladZaporne.Enabled = False
            cboChovani.Enabled = False
        End If
        ' Set in both branches, so the reinvoice panel depends only on its own checkbox.
        Panel1.Enabled = chkAutoReinvoice.Checked


    End Sub

    Private Sub chkZaporneDoklady_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkZaporneDoklady.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub chkNaskladnit_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNaskladnit.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub chkImportovatObjednavky_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkImportovatObjednavky.CheckedChanged
        SetButtonLayout()
    End Sub

    Private Sub btnAutoReinvoiceSelectCustomer_Click(sender As System.Object, e As System.EventArgs) Handles btnAutoReinvoiceSelectCustomer.Click
        ' This local shadows the field iID. Only a positive id returned from the partner list
        ' replaces the customer.
        Dim iID As Integer = Core.NETCore.Partneri.Partner.GetNew.List()
        If iID > 0 Then
            ' The stored branch id is kept. ShowCustomer passes it to the new customer's branch
            ' list, which may not contain it.
            iIDCustomer = iID
            ShowCustomer()
        End If
    End Sub

    Private Sub btnAutoReinvoiceClearCustomer_Click(sender As System.Object, e As System.EventArgs) Handles btnAutoReinvoiceClearCustomer.Click
        ' Clears only the customer; ShowCustomer then empties and disables the branch list.
        iIDCustomer = -1
        ShowCustomer()
    End Sub

    Private Sub btnAutoReinvoiceConfigureCustomer_Click(sender As System.Object, e As System.EventArgs) Handles btnAutoReinvoiceConfigureCustomer.Click
        ' Opens the chosen customer's partner record. ShowCustomer enables this button only when
        ' iIDCustomer > 0.
        Core.NETCore.Partneri.Partner.GetNew.Open(iIDCustomer)
    End Sub

    Private Sub chkAutoReinvoice_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAutoReinvoice.CheckedChanged
        SetButtonLayout()
    End Sub
End Class
