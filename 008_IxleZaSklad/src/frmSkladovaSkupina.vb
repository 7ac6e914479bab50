' Shows and edits the stock card of one product group in one warehouse. The constructor stores the
' two IDs, then Nacist fills the captions, the unit labels and the child controls. When the
' min/max priority setting places limits on the group, Nacist also loads the editable minimum and
' maximum; Get_Sumy then shows totals and balances of the group's products. The flag
' iJeMinNaSkupine, set in Nacist, decides whether the min/max editors are loaded, saved and
' enabled. Closing with DialogResult OK runs Ulozit from FormClosing, while Storno closes without
' saving.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl


Public Class frmSkladovaSkupina
    ''' <summary>
    ''' Set on every Nacist call; read later by Ulozit and NacistZamekMinim, so Nacist must run
    ''' before either of them.
    ''' </summary>
    Private iJeMinNaSkupine As Boolean = False
    ''' <summary>
    ''' Holds -1 only until the constructor assigns the real IDs.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDSklad As Integer = -1
    Public Sub New(ByVal IDSkupina As Integer, ByVal IDSklad As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' The archive warning checks the parameter directly because the fields are not assigned
        ' yet at this point.
        If Core.NETCore.Produkty.Skupina.Archived(IDSkupina) Then
            IxlezaInfoPanel1.InitInfoPanel("ARCHIVACE", "Karta skupiny produktů, která je nadřazena této skladové kartě je archivována.", Core.IxlezaInfoPanel.LabelTypes.ltWarning, False)
        Else
            IxlezaInfoPanel1.CloseInfoPanel()
        End If

        ' The positions panel is visible only when the warehouse's location level is ProductLine.
        If Core.Setting.SettingForSkladProdukty.LocationLevel(IDSklad) = Core.Setting.SettingForSkladProdukty.WHLocationLevel.ProductLine Then
            pnPositions.Visible = True
        Else
            pnPositions.Visible = False
        End If


        ' Both fields must be set before Nacist, since Nacist and every child control loaded in it
        ' read them.
        iIDSkupina = IDSkupina
        iIDSklad = IDSklad

        Nacist()
        ' The season min/max control gets the same IDs, and Ulozit later calls its Save.
        CtlSeasonMinMax1.initcontrol(iIDSkupina, iIDSklad)

    End Sub

    Private Sub Nacist()
        Try
            Dim rsTemp As SqlClient.SqlDataReader

            ' The description is the group code and the brand joined by a space; the caption then
            ' appends the group name after " - ".
            Dim sTmp As String = Core.NETCore.Produkty.Skupina.KodSkupiny(iIDSkupina) & " " & Core.NETCore.Produkty.Skupina.Znacka(iIDSkupina)
            TextDescription = sTmp
            Me.ICaptionEditForm1.Description = sTmp & " - " & Core.NETCore.Produkty.Skupina.Nazev(iIDSkupina, False, True)

            Me.lblSklad.Text = Core.NETCore.Warehouse.Sklady.Name(iIDSklad, True)

            ' The base unit is looked up once, and the other unit labels copy it, so they all show
            ' the same unit.
            Me.LblMJ_8.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDSkupina), 3)
            Me.LblMJ_9.Text = Me.LblMJ_8.Text
            Me.lblMJ_3.Text = Me.LblMJ_8.Text
            Me.lblMJ_4.Text = Me.LblMJ_8.Text
            Me.lblMJ_5.Text = Me.LblMJ_8.Text
            Me.lblMJ_6.Text = Me.LblMJ_8.Text
            Me.lblMJ_7.Text = Me.LblMJ_8.Text
            Me.Synaptic_Sklad_Podkarty1.Nacist(Me.iIDSkupina, Me.iIDSklad)
            Me.CtlPohyb_Skupina1.Nacist(Me.iIDSkupina, Me.iIDSklad)

            UmisteniSkupina1.Nacist(iIDSkupina, iIDSklad)

            ' True only for the SkupinaVariantyPodruh and VariantyPodruh priority values; any
            ' other value leaves the editors unloaded, unsaved and disabled.
            iJeMinNaSkupine = (Core.Setting.SettingForSkladProdukty.PrioritaMinMaxZustatkuSkladovaKarta = Core.Setting.SettingForSkladProdukty.PriorityMinMaxZustatkuSkladovaKarta.SkupinaVariantyPodruh Or Core.Setting.SettingForSkladProdukty.PrioritaMinMaxZustatkuSkladovaKarta = Core.Setting.SettingForSkladProdukty.PriorityMinMaxZustatkuSkladovaKarta.VariantyPodruh)

            If iJeMinNaSkupine Then
                Dim cmdSumy As New SqlClient.SqlCommand
                Try
                    ' Only the first row is read, and only MJ_Min and MJ_Max reach the editors.
                    ' With no row, the editors keep their current values.
                    cmdSumy.CommandText = "SELECT MJ_Min, MJ_Max,MJ_Min1, MJ_Max1,MJ_Min2, MJ_Max2,MJ_Min3, MJ_Max3,MJ_Min4, MJ_Max4  FROM SKLAD_Produkty_MinMax with (nolock) WHERE ID_Sklad=" & iIDSklad & " AND ID_Skupina=" & iIDSkupina
                    cmdSumy.Connection = Core.NETCore.Database.Connection

                    rsTemp = cmdSumy.ExecuteReader
                    If rsTemp.Read Then
                        ' Appending "" turns a DBNull into an empty string before cSysnum. Minimum
                        ' is set before maximum, so the ValueChanged handlers can adjust the pair.
                        ' With an old max of 5, loading min 10 and max 20 first raises max to 10,
                        ' then sets it to 20. Loading min 10 and max 8 ends with both at 8.
                        Me.nm_Minimum.Value = Core.NETCore.Database.cSysnum(rsTemp.Item("MJ_Min") & "")
                        Me.nm_Maximum.Value = Core.NETCore.Database.cSysnum(rsTemp.Item("MJ_Max") & "")
                    End If

                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                Finally
                    ' Runs in Finally, so the reader and the command are closed even when the
                    ' query fails.
                    Core.NETCore.Database.Close(rsTemp, cmdSumy)
                End Try
            End If

            ' The totals and the lock state come after the flag is computed; NacistZamekMinim
            ' depends on it.
            Get_Sumy()
            Me.NacistZamekMinim()

        Catch ex As Exception
            ' Any failure is reported here and skips the remaining loading steps.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Called only from FormClosing when DialogResult is OK.
    ''' </summary>
    Private Sub Ulozit()

        If iJeMinNaSkupine Then
            Core.NETCore.Warehouse.SkladoveKarty.Skupina.Minimum(Me.iIDSkupina, Me.iIDSklad) = nm_Minimum.Value
            Core.NETCore.Warehouse.SkladoveKarty.Skupina.Maximum(Me.iIDSkupina, Me.iIDSklad) = nm_Maximum.Value
        End If
        ' Runs on every OK close. The editor values are written only when iJeMinNaSkupine loaded
        ' them.
        CtlSeasonMinMax1.Save()

    End Sub

    ''' <summary>
    ''' The inner query takes the products whose ID_Parent is this group and joins them to their
    ''' cards in this warehouse. The outer query sums their minimum, maximum and FIFO value. A SUM
    ''' over no rows still returns one row with NULLs, and isnull turns only the FIFO value into 0.
    ''' </summary>
    Private Sub Get_Sumy()
        Dim cmdSumy As New SqlClient.SqlCommand(
        "SELECT     SUM(Minimum_MJ) as Minimum_MJ,            SUM(Maximum_MJ) as Maximum_MJ,            isnull(SUM(FIFO_Hodnota),0) as FIFO_Hodnota " & _
        "FROM   ( SELECT  SKLAD_Karty.ID as ID_SkladKarta ,SKLAD_Karty.FIFO_Hodnota,        SKLAD_Produkty.ID as ID_PodProdukt ,        SKLAD_Produkty.ID_Dodavatel ,        Minimum_MJ,        Maximum_MJ " & _
        "FROM   (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Parent=" & iIDSkupina & ") SKLAD_Produkty         JOIN        (SELECT * FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & iIDSklad & ") SKLAD_Karty        ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID" & _
        " ) Vysledek ", Core.NETCore.Database.Connection)
        Dim rsSumy As SqlClient.SqlDataReader = cmdSumy.ExecuteReader
        If rsSumy.Read Then
            ' "#0" shows a whole number, so a total of 12.6 is shown as 13.
            Me.LblMinimum.Text = Format(Core.NETCore.Database.cSysnum(rsSumy.Item("Minimum_MJ") & ""), "#0")
            Me.LblMaximum.Text = Format(Core.NETCore.Database.cSysnum(rsSumy.Item("Maximum_MJ") & ""), "#0")
            ' The name of the main trading currency follows the value.
            Me.lblHodnota.Text = Format(Core.NETCore.Database.cSysnum(rsSumy.Item("FIFO_Hodnota") & ""), "# ### ##0.00") & " " & Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, Core.NETCore.Ciselniky.CiselnikMenyEnum.Nazev)
        Else
            Me.LblMinimum.Text = Format(0, "#0")
            Me.LblMaximum.Text = Format(0, "#0")
            Me.lblHodnota.Text = Format(0, "# ### ##0.00") & " " & Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, Core.NETCore.Ciselniky.CiselnikMenyEnum.Nazev)
        End If
        Core.NETCore.Database.Close(rsSumy, cmdSumy)

        ' The False call gives the balance for this warehouse, and the same result feeds the
        ' stock, reservation and available labels.
        Dim MJ_Rezervace_Skupina As Core.NETCore.Warehouse.SkladoveKarty.ZustatekSkladoveKarty = Core.NETCore.Warehouse.SkladoveKarty.Skupina.MJZustatek(iIDSkupina, iIDSklad, False)
        Me.lblSkladem.Text = Format(Core.NETCore.Database.cSysnum(MJ_Rezervace_Skupina.MJSkladem), "#0.0")
        Me.lblRezervace.Text = Format(Core.NETCore.Database.cSysnum(MJ_Rezervace_Skupina.MJRezervace), "#0.0")
        Me.lblkDispozici.Text = Format(Core.NETCore.Database.cSysnum(MJ_Rezervace_Skupina.MJDispozice), "#0.0")

        ' The quantity ordered from suppliers is taken for the cost centre that owns this
        ' warehouse, not for the warehouse itself.
        Dim MJObjednanouDodavatele As Double = Core.NETCore.Warehouse.SkladoveKarty.Skupina.MJObjednanoUDodavatele(iIDSkupina, Core.NETCore.Warehouse.Sklady.IDStredisko(iIDSklad))
        Me.lblObjednanouDodavatele.Text = Format(MJObjednanouDodavatele, "#0.0")
        ' The "other" label is the stock from the True call minus the stock from the False call.
        ' For example, 50 and 30 give 20.0.
        Me.lblMJOstatni.Text = Format(Core.NETCore.Warehouse.SkladoveKarty.Skupina.MJZustatek(iIDSkupina, iIDSklad, True).MJSkladem - MJ_Rezervace_Skupina.MJSkladem, "#0.0")

        If MJ_Rezervace_Skupina.MJRezervace > 0 Then
            btnRezervace.Enabled = True
        Else
            btnRezervace.Enabled = False
        End If

        If MJObjednanouDodavatele > 0 Then
            btnObjednavky.Enabled = True
        Else
            btnObjednavky.Enabled = False
        End If

        ' The two buttons are set a second time from the label text. These later checks decide the
        ' final state, and they see values rounded to one decimal. A reservation of 0.04 shows
        ' "0.0" and leaves the button disabled.
        If CDbl(lblRezervace.Text) > 0 Then
            btnRezervace.Enabled = True
        Else
            btnRezervace.Enabled = False
        End If

        If CDbl(lblObjednanouDodavatele.Text) > 0 Then
            btnObjednavky.Enabled = True
        Else
            btnObjednavky.Enabled = False
        End If


    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' The print form is shown modally and disposed when it closes.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Dim frmNewPrint As New Tisk_SkladovaKarta_Top(Me.iIDSkupina)
        frmNewPrint.ShowDialog()
        frmNewPrint.Dispose()
        frmNewPrint = Nothing
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Tool keys: OpenPK opens the product group card, Tisk prints like BtnPrint, and Oprava
        ' runs the movement repair.
        Select Case e.Tool.Key
            Case "OpenPK"
                Core.NETCore.Produkty.Skupina.GetNew.Open(iIDSkupina)
            Case "Tisk"
                Dim frmNewPrint As New Tisk_SkladovaKarta_Top(Me.iIDSkupina)
                frmNewPrint.ShowDialog()
                frmNewPrint.Dispose()
            Case "Oprava"
                ' Only a supervisor may run the repair; any other user gets a message and nothing
                ' changes.
                If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Core.NETCore.Produkty.Slucovani.OpravitChybnePohyby(Me.iIDSkupina)
                    ' Reloading shows the repaired data, but it also reloads the min/max editors
                    ' from the database and discards any edits not yet saved.
                    Nacist()
                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Oprávnění má pouze SPRÁVCE.", MsgBoxStyle.Information, Nothing, "")
                End If
        End Select
    End Sub

    Private Sub btnRezervace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRezervace.Click
        Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.ShowUI_Rezervace(Me.iIDSkupina)
    End Sub

    Private Sub btnObjednavky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObjednavky.Click
        Dim frmi As New Frm_Objednavky(Me.iIDSkupina, -1)
        Core.NETCore.UserInterface.FormManager.Show(frmi, Me)
    End Sub

    Private Sub frmSkladovaSkupina_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close with DialogResult OK saves, whatever starts it; the Storno path sets Cancel,
        ' so it skips saving.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub

    Private Sub BtnOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub nm_Maximum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Maximum.ValueChanged
        Try
            ' Keeps minimum ≤ maximum: with min 10 and max 20, setting max to 5 pulls min down to
            ' 5. That change raises the minimum handler, which finds the two values equal and
            ' stops.
            If nm_Maximum.Value < nm_Minimum.Value Then
                nm_Minimum.Value = nm_Maximum.Value
            End If
        Catch

        End Try
    End Sub

    Private Sub nm_Minimum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Minimum.ValueChanged
        Try
            ' The mirror of the maximum handler: with max 20, setting min to 30 raises max to 30.
            If nm_Minimum.Value > nm_Maximum.Value Then
                nm_Maximum.Value = nm_Minimum.Value
            End If
        Catch

        End Try
    End Sub

    Private Sub btnMultiskupina_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMultiskupina.Click
        ' Without the access right checked here, the click does nothing.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(81091) Then Return
        Dim frmSS As New SkladovaMultiskupina(iIDSkupina)
        frmSS.Show()
    End Sub

    Private Sub IButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IButton1.Click
        Dim frmiosp As New frmOtherStockPreview(Me.iIDSkupina, Me.iIDSklad)
        Core.NETCore.UserInterface.FormManager.Show(frmiosp, Me)
    End Sub

    Private Sub btnZamek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZamek.Click
        Dim frmLok As New frmMinMaxLock(iIDSkupina, iIDSklad)
        ' The lock state is re-read only when the lock dialog returns OK.
        If frmLok.ShowDialog() = Windows.Forms.DialogResult.OK Then
            NacistZamekMinim()
        End If
        frmLok.Dispose()
    End Sub

    ''' <summary>
    ''' Sets three states. If the flag is false, both editors are disabled and their images left as
    ''' they are. If the values are locked, both editors are disabled and show a lock icon. If not
    ''' locked, the editors are enabled only when the user holds the checked access right, and the
    ''' icon is cleared.
    ''' </summary>
    Private Sub NacistZamekMinim()
        If iJeMinNaSkupine Then
            If Core.NETCore.Warehouse.SkladoveKarty.Skupina.MinMaxLocked(iIDSkupina, iIDSklad) Then
                nm_Maximum.Enabled = False
                nm_Minimum.Enabled = False
                nm_Maximum.Appearance.Image = My.Resources.lock_16
                nm_Minimum.Appearance.Image = My.Resources.lock_16
            Else
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7805, False) Then
                    nm_Maximum.Enabled = True
                    nm_Minimum.Enabled = True
                Else
                    nm_Maximum.Enabled = False
                    nm_Minimum.Enabled = False
                End If
                nm_Maximum.Appearance.Image = Nothing
                nm_Minimum.Appearance.Image = Nothing
            End If
        Else
            nm_Maximum.Enabled = False
            nm_Minimum.Enabled = False
        End If
    End Sub
    Private Sub NButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton1.Click
        ' Opens the stock item info for this group and warehouse with -1 as the third argument.
        Core.NETCore.BI.IUI.IFC.ShowUIStockItemInfo(Me.iIDSkupina, Me.iIDSklad, -1, True)
    End Sub
End Class
