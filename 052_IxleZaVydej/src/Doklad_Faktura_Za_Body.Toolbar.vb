' Handles the toolbar and child-control events of the Doklad_Faktura_Za_Body form. Toolbar clicks
' are dispatched by tool key to document operations on Me.ID, and some of these reload the form
' afterwards. Currency changes made in Rozpis_DPH1 are copied into the items control. The
' deleted-items tab caption follows the item count. The transport combo decides whether the
' sub-option combo is filled or reset.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Dopravy
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls

Partial Public Class Doklad_Faktura_Za_Body
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Dispatches on the clicked tool's key, and keys not listed here do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Close"
                BtnStorno_Click(sender, New System.EventArgs)
            Case "RefreshInfo"
                ' Refreshes supplier data for this document using the foreign currency ID that
                ' UniversalController.Castka returns for it, then shows a confirmation.
                Doklady.Vydane.Doklad.ImportInfoDodavatel(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.ID, Doklady.UniversalController.Castka(ID).IDMenaCizi)
                MsgBox("Hotovo")
            Case "Stornovat"
                ' InitForm reloads the form only when Storno reports success for this ID.
                If Doklady.Vydane.Doklad.GetNew.Storno(Me.ID) = True Then InitForm()
            Case "Dobropis"
                Dim iID As Integer
                ' This key passes Druhy.Dobropis as the document type, while the two cases below
                ' keep the document's own Druh. The first two boolean flags differ: True/False
                ' here, True/True for "StornoDoklad" and False/False for "CopyDoklad".
                iID = Doklady.Vydane.Doklad.Copy(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.ID, Doklady.Vydane.Enums.Druhy.Dobropis, True, False, True, True, True)
                If iID > 0 Then
                End If
            Case "StornoDoklad"
                Dim iID As Integer
                iID = Doklady.Vydane.Doklad.Copy(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.ID, Doklady.UniversalController.Druh(Me.ID), True, True, True, True, True)
                If iID > 0 Then
                End If
            Case "CopyDoklad"
                Dim iID As Integer
                iID = 0
                iID = Doklady.Vydane.Doklad.Copy(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.ID, Doklady.UniversalController.Druh(Me.ID), False, False, True, True, True)
                If iID > 0 Then
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Copies the currency IDs and exchange rate chosen in the VAT breakdown into the items
    ''' control, so both controls work with the same currency values.
    ''' </summary>
    Private Sub Rozpis_DPH1_OnCurrencyChange(ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double) Handles Rozpis_DPH1.OnCurrencyChange
        Synaptic_Vydej_Polozky1.IDMena = IDMena
        Synaptic_Vydej_Polozky1.IDMenaCizi = IDMenaCizi
        Synaptic_Vydej_Polozky1.Kurz = Kurz
    End Sub

    Private Sub Rozpis_DPH1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rozpis_DPH1.Load

    End Sub

    Private Sub Synaptic_Vydej_Polozky1_event_OnEdit(ByVal ItemsCount As System.Int32)

    End Sub

    ''' <summary>
    ''' The caption is rebuilt from the count. For example, a count of 3 gives "Odstraněné položky
    ''' (položky: 3)", and zero or a negative count gives "(žádné)".
    ''' </summary>
    Private Sub CtlPolozkyDokladuSmazane1_event_OnCountChange(ByVal count As Integer) Handles CtlPolozkyDokladuSmazane1.event_OnCountChange
        Dim text As String = "Odstraněné položky"
        If count > 0 Then
            tbItems.Tabs("OP").Text = ""
            tbItems.Tabs("OP").Text = text & " (položky: " & count & ")"
        Else
            tbItems.Tabs("OP").Text = text & " (žádné)"
        End If
    End Sub

    Private Sub InfoLabel1_InfoClick_1(ByVal Key As System.String)
        Select Case Key
            ' Only the "Storno_Detail" key acts: it opens Doklad_Storno for this ID through
            ' FormManager.Show, passing this form.
            Case "Storno_Detail"
                Dim fDet As New Doklad_Storno(Me.ID, False)
                NETCore.UserInterface.FormManager.Show(fDet, Me)
        End Select
    End Sub

    ''' <summary>
    ''' The panel is closed and IsReadOnly cleared before SetControls, so the controls are refreshed
    ''' in their editable state.
    ''' </summary>
    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        IxlezaInfoPanel1.CloseInfoPanel()
        IsReadOnly = False
        SetControls()
    End Sub

    Private Sub IxlezaInfoPanel1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IxlezaInfoPanel1.Load

    End Sub

    Private Sub btnIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntrastat.Click
        NETCore.Intrastat.UI.UIShowInvoiceOptions(Me.ID)
    End Sub

    Private Sub btnZmeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmeny.Click
        Core.NETCore.ChangeLog.UI.ShowChangeLog(Core.NETCore.ChangeLog.Enums.RecordTypes.Faktura, Me.ID, Me)
    End Sub


    Private Sub CboDoprava_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDoprava.ValueChanged
        ' The sub-option list is filled, with the current iIDDopravaPoddoprava passed along, only
        ' when a transport is selected and its service counts as Zasilkovna.
        If CboDoprava.SelectedItem IsNot Nothing AndAlso Dopravy.Doprava.IsZasilkovna(Dopravy.Doprava.DopravniSluzbakDoprave(CInt(CboDoprava.SelectedItem.DataValue))) = True Then
            NETCore.Dopravy.Doprava.ListOfZasilkovnaBranches(cboDopravaPoddoprava, iIDDopravaPoddoprava)
            cboDopravaPoddoprava.Enabled = True
        Else
            ' Otherwise the stored sub-option ID becomes -1 and the combo keeps one disabled "---"
            ' entry with value -1 selected.
            iIDDopravaPoddoprava = -1
            cboDopravaPoddoprava.Items.Clear()
            cboDopravaPoddoprava.Items.Add(-1, "---")
            cboDopravaPoddoprava.SelectedIndex = 0
            cboDopravaPoddoprava.Enabled = False
        End If
    End Sub
End Class
