' Event handlers for a product group card. They make a new group be saved before products are
' added to it, validate and save on an OK close, and delete the new group's row on a Cancel close.
' They also open lookup dialogs for VAT rates and units of measure, and load each tab's control
' the first time its tab is selected. The handlers share the class state AddNewMode, ID and
' UlozeniSelhalo, and call the same class's Ulozit, Nacist and Set_Tlacitka to save, reload and
' refresh the buttons.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl

Imports Tagy = Core.NETCore
Imports Ixleza.Controls

Partial Public Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm
#Region "Promìnné"

#End Region

    ''' <summary>
    ''' Products can only be added once the group is stored. If the user answers Yes, the group is
    ''' saved and AddNewMode is cleared, so later adds skip this prompt. If the user answers No, the
    ''' ByRef Cancel is set so the product control drops the add. Outside add-new mode, nothing is
    ''' checked.
    ''' </summary>
    Private Sub Synaptic_Sklad_Podprodukty1_OnAdd(ByRef Cancel As Boolean) Handles ctlProdukty.OnAdd
        If AddNewMode Then
            If UI.MsgboxTranslated(Translator.GetString(855), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Ulozit()
                AddNewMode = False
            Else
                Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' An OK close saves only if validation passes; otherwise e.Cancel keeps the form open with the
    ''' focused field, as it does after a failed save. A Cancel close of a new group removes the row
    ''' created for it. Any other DialogResult does neither.
    ''' </summary>
    Private Sub Karta_Skupiny_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If UlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the group's SKLAD_Produkty row by ID. The row exists in add-new mode before the
    ''' first explicit save, which is why a Cancel close has to remove it. The ID goes in as a SQL
    ''' parameter, and Database.Close receives the command after it runs.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand("DELETE SKLAD_Produkty WHERE ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", ID)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, and the first one that fails shows its message, moves focus
    ''' and returns False. The user therefore sees one problem per attempt, and the later checks,
    ''' including the database lookup, run only when the earlier ones pass.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(TxtKodZbozi.Text).Length = 0 Then
            UI.MsgboxTranslated(Translator.GetString(856), MsgBoxStyle.Information)
            TxtKodZbozi.Focus()
            Return False
        End If
        If Trim(txtTecDocBrand.Text).Length = 0 Then
            UI.MsgboxTranslated(Translator.GetString(857), MsgBoxStyle.Information)
            txtTecDocBrand.Focus()
            Return False
        End If
        ' Appending an empty string turns a Nothing Tag into an empty string, and Val of that is
        ' 0, so a missing tag fails. A Tag of "12" gives 12 and passes. A Tag of "0" or any
        ' non-numeric text gives 0 and fails.
        If Val(TxtNazev.Tag & "") < 1 Then
            UI.MsgboxTranslated(Translator.GetString(858), MsgBoxStyle.Information)
            txtTecDocBrand.Focus()
            Return False
        End If
        ' Looks up a group by code and brand, passing this card's ID. Any positive result is
        ' treated as another group already using that combination.
        If Core.NETCore.Produkty.Skupina.GetID(TxtKodZbozi.Text, txtTecDocBrand.Text, ID) > 0 Then
            UI.MsgboxTranslated(Translator.GetString(859), MsgBoxStyle.Information)
            TxtKodZbozi.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub Cbo_SazbaDPH_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Cbo_SazbaDPH.EditorButtonClick
        ' Only the button keyed "Get" opens the VAT rate settings. Any other editor button on this
        ' combo is ignored.
        If e.Button.Key = "Get" Then
            Core.Setting.UI.ShowSetting(Core.Setting.Enums.SectionList.DPH_Sazby, False)
        End If
    End Sub

    ''' <summary>
    ''' Opens the unit-of-measure list positioned on the current value. A returned cn_ID of -1 means
    ''' the dialog gave no selection, so the combo stays as it was. Otherwise the list is refilled
    ''' and the returned ID is passed to FillList so the new choice appears in it.
    ''' </summary>
    Private Sub Cbo_MJednotka_Zakladni_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Cbo_MJednotka_Zakladni.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim lResp As Core.CoreOld.structure_CntrResponse
            lResp = Core.Ciselniky.Ciselnik.GetCiselnik(Core.CoreOld.enums_CntrKatCiselniku.Mer_Jednotka, Val(Cbo_MJednotka_Zakladni.SelectedItem.DataValue), Me, "")
            If lResp.cn_ID <> -1 Then
                Tagy.Ciselniky.Ciselnik.FillList(Core.CoreOld.enums_CntrKatCiselniku.Mer_Jednotka, Cbo_MJednotka_Zakladni, 1, lResp.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the base unit handler, applied to the purchase unit combo.
    ''' </summary>
    Private Sub Cbo_MJednotka_Nakupni_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Cbo_MJednotka_Nakupni.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim lResp As Core.CoreOld.structure_CntrResponse
            lResp = Core.Ciselniky.Ciselnik.GetCiselnik(Core.CoreOld.enums_CntrKatCiselniku.Mer_Jednotka, Val(Cbo_MJednotka_Nakupni.SelectedItem.DataValue), Me, "")
            If lResp.cn_ID <> -1 Then
                Tagy.Ciselniky.Ciselnik.FillList(Core.CoreOld.enums_CntrKatCiselniku.Mer_Jednotka, Cbo_MJednotka_Nakupni, 1, lResp.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the base unit handler, applied to the sales unit combo.
    ''' </summary>
    Private Sub Cbo_MJednotka_Prodejni_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Cbo_MJednotka_Prodejni.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim lResp As Core.CoreOld.structure_CntrResponse
            lResp = Core.Ciselniky.Ciselnik.GetCiselnik(Core.CoreOld.enums_CntrKatCiselniku.Mer_Jednotka, Val(Cbo_MJednotka_Prodejni.SelectedItem.DataValue), Me, "")
            If lResp.cn_ID <> -1 Then
                Tagy.Ciselniky.Ciselnik.FillList(Core.CoreOld.enums_CntrKatCiselniku.Mer_Jednotka, Cbo_MJednotka_Prodejni, 1, lResp.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Archiving needs a group that already exists in the database, so it is refused in add-new
    ''' mode. After the dialog returns any result other than None, the card is reloaded to show the
    ''' archived state.
    ''' </summary>
    Private Sub btnArchivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivace.Click
        If AddNewMode Then
            UI.MsgboxTranslated(Translator.GetString(860), MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim lFrm As New FrmArchivace(ID)
        If lFrm.ShowDialog <> Windows.Forms.DialogResult.None Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Declared without a Handles clause, unlike tbMain_SelectedTabChanged. Each tab control loads
    ''' once, guarded by its own initialized flag. The "Rozklad" and "VazPolozky" controls reload on
    ''' every selection. Tabs with empty cases load nothing here.
    ''' </summary>
    Private Sub tbSkupina_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs)
        Dim Key As String = e.Tab.Key
        Select Case Key
            Case "Produkty"

            Case "Ceny"


            Case "Nahrady"
                If Not CtlReplacing1.IsInitialized Then
                    CtlReplacing1.initreplacing(ID, -1, -1, 2)
                End If

            Case "Vlastnosti"
                If Not Vlastnosti_Technicke1.isInitialized Then
                    Vlastnosti_Technicke1.Nacist(ID)
                End If

            Case "Eshop"
                If Not CtlEshopStructure1.isInitialized Then
                    CtlEshopStructure1.Init(ID)
                End If

            Case "Nastaveni"


            Case "CardCopies"
                If Not CtlSubGroups1.isInitialized Then
                    CtlSubGroups1.Nacist(ID)
                End If

            Case "Rozklad"
                CtlCrossSearchInterfaceParts1.Nacist(Cross.ctlCrossSearchInterfaceParts.crs_TypKarty.Sada, ID)

            Case "TecDocVazby"
                If Not AX_VazbyTecDoc1.isInitialized Then
                    AX_VazbyTecDoc1.Nacist(ID)
                End If

            Case "Meziskupiny"
                If Not CtlMeziskupinySpojeni1.isInitialized Then
                    CtlMeziskupinySpojeni1.NacistSkupina(ID)
                End If

            Case "VazPolozky"
                CtlVazaneProdukty1.Nacist(ID)

        End Select
    End Sub

    ''' <summary>
    ''' Toggling the TecDoc lock only refreshes which buttons are enabled. The value itself is not
    ''' saved here.
    ''' </summary>
    Private Sub chkUzamknoutTecDoc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUzamknoutTecDoc.CheckedChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Only the "OpenSKS" tool is handled; it opens the group's stock card. Any exception is passed
    ''' to the shared error handler together with this method, so a failure is reported and does not
    ''' close the form.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick_1(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            Select Case e.Tool.Key
                Case "OpenSKS"
                    Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(ID)
            End Select
        Catch ex As Exception
            Tagy.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Both checkboxes share this handler because each one only affects button state.
    ''' </summary>
    Private Sub ICheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNovinka.CheckedChanged, ICheckBox1.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Tagy.Produkty.UI.Copy(ID)
    End Sub

    Private Sub btnPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrilohy.Click
        Core.NETCore.DMS.UI.ShowFiles(ID, Core.IO.Files.Enums.AttachDocType.Skupina)
    End Sub

    Private Sub btnTecDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTecDoc.Click
        ' Opens TecDoc info for the number and brand ID. Val turns brand text that is not numeric
        ' into 0. NButton1 makes the same call but opens the Interchange section instead of None.
        Tagy.Catalogs.TecDoc.TecDocInterface.GetInterface.UIShowTecDocInfo(txtTecDocNumber.Text, Val(txtTecDocBrandID.Text), Me, Tagy.Catalogs.TecDoc.TecDocInterface.TecDocDetailSection.None)
    End Sub

    Private Sub NButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton1.Click
        Tagy.Catalogs.TecDoc.TecDocInterface.GetInterface.UIShowTecDocInfo(txtTecDocNumber.Text, Val(txtTecDocBrandID.Text), Me, Tagy.Catalogs.TecDoc.TecDocInterface.TecDocDetailSection.Interchange)
    End Sub

    ''' <summary>
    ''' Maps English tab keys onto the same lazy loading as the other tab handler, and adds the OE
    ''' list. "PartsOfSet" and "Surcharges" reload every time they are selected. The other tabs load
    ''' once per form, through their controls' initialized flags.
    ''' </summary>
    Private Sub tbMain_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbMain.SelectedTabChanged
        Dim Key As String = e.Tab.Key
        Select Case Key
            Case "Suppliers"

            Case "Pricing"


            Case "Replacement"
                If Not CtlReplacing1.IsInitialized Then
                    CtlReplacing1.initreplacing(ID, -1, -1, 2)
                End If

            Case "Properties"
                If Not Vlastnosti_Technicke1.isInitialized Then
                    Vlastnosti_Technicke1.Nacist(ID)
                End If

            Case "Eshop"
                If Not CtlEshopStructure1.isInitialized Then
                    CtlEshopStructure1.Init(ID)
                End If

            Case "Options"


            Case "Copies"
                If Not CtlSubGroups1.isInitialized Then
                    CtlSubGroups1.Nacist(ID)
                End If

            Case "PartsOfSet"
                CtlCrossSearchInterfaceParts1.Nacist(Cross.ctlCrossSearchInterfaceParts.crs_TypKarty.Sada, ID)

            Case "TecDoc"
                If Not AX_VazbyTecDoc1.isInitialized Then
                    AX_VazbyTecDoc1.Nacist(ID)
                End If

            Case "Intergroups"
                If Not CtlMeziskupinySpojeni1.isInitialized Then
                    CtlMeziskupinySpojeni1.NacistSkupina(ID)
                End If

            Case "Surcharges"
                CtlVazaneProdukty1.Nacist(ID)

            Case "Accounting"


            Case "Production"


            Case "OE"
                If Not CtlOEList1.isInitialized Then
                    CtlOEList1.Nacist(ID)
                End If
        End Select
    End Sub

    Private Sub Cbo_SazbaDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_SazbaDPH.ValueChanged

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    Private Sub CtlCenySkupin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlCenySkupin1.Load

    End Sub

    ''' <summary>
    ''' A changed price policy can change the prices shown for the group's products, so the product
    ''' list is reloaded for this ID.
    ''' </summary>
    Private Sub CtlCenySkupin1_OnPricePolicyChanged() Handles CtlCenySkupin1.OnPricePolicyChanged
        ctlProdukty.Nacist(ID)
    End Sub

    Private Sub CtlCenySkupin1_PaddingChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlCenySkupin1.PaddingChanged

    End Sub

    Private Sub btnHTMLDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHTMLDesc.Click
        ' The Using block disposes the HTML description dialog after it closes, so every click
        ' creates a new dialog instance.
        Using frm As New frmHTMLPopis(ID)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub chkIndivBodovaHodnota_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIndivBodovaHodnota.CheckedChanged
        Set_Tlacitka()
    End Sub

End Class
