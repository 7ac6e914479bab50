' Lets the user quickly create a Skupina record, keyed by catalogue number and brand, and
' optionally a product card with a supplier, a Minicross entry, purchase and counter prices and
' stock limits. The constructor fills the combo lists, then applies the current user's create
' options, and then applies non-empty caller values on top of those. The combo handlers chain
' group to subgroup to sortiment lists and copy the brand and name into empty supplier fields.
' Pressing OK closes the form, and FormClosing then runs ValidateForm and SaveForm. After the
' dialog returns OK, callers read CreatedGroupID.
Imports Infragistics.Win
Imports Ixleza.Controls
Imports Core.CurrentConnection
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Produkty
Imports Core.NETCore.Partneri
Imports Core.NETCore.Users
Imports Core.NETCore.Prevodniky
Imports Ixleza.Cross
Imports Core.Setting
Partial Public Class frmAddGroup_Fast
    Inherits Ixleza.Controls.IForm
    Implements Core.NETCore.UserInterface.IEditForm

    Private Divide As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor's Finally block runs, so chkKartaProduktu_CheckedChanged
    ''' opens the supplier picker only on changes made after loading.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Is -1 until SaveForm sets it to the ID of the found or newly created group.
    ''' </summary>
    Private iCreatedGroupID As Integer = -1

    Public ReadOnly Property CreatedGroupID As Integer
        Get
            Return iCreatedGroupID
        End Get
    End Property

    ''' <summary>
    ''' The constructor replaces this with the current user's create options, and they are applied
    ''' only when their ProfileID is positive.
    ''' </summary>
    Private CP As New Skupina.CreateOptions(-1)
    ''' <summary>
    ''' Order matters: profile values are set first, and then each non-empty argument overwrites
    ''' them. For example, a Predict_Brand of "X" replaces the profile brand, but an empty one keeps
    ''' it. Any exception is passed to ErrorHandler, and the Finally block still lays out the
    ''' buttons and sets Loaded.
    ''' </summary>
    Public Sub New(ByVal CisloSkupiny As String, ByVal CisloDodavatele As String, ByVal CisloTecDoc As String, ByVal IDDodavatel As Integer, ByVal Nazev As String, ByVal NC As Double, ByVal CreateProduct As Boolean, ByVal AllowOpen As Boolean, ByVal Open As Boolean, ByVal Predict_Group As String, ByVal Predict_Subgroup As String, ByVal Predict_Sortiment As String, ByVal Predict_Brand As String, ByVal PredictEndPrice As Double)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Divide = SettingForMenaKurz.RateDivide

        Try
            ' If this assignment changes the check state, the CheckedChanged handler enables or
            ' disables the supplier fields while Loaded is still False, so no supplier picker
            ' opens.
            chkKartaProduktu.Checked = CreateProduct

            nmNakupniCena.Value = NC


            Struktura.GetList_Skupiny(cboProdSkupina, -1, "")
            Skupina.GetTecDocBrandList(Me.cboZnacka)
            ' The partner is marked as a supplier before GetList_Dodavatele fills the combo with
            ' that same ID.
            If IDDodavatel > 0 Then Partner.JeDodavatel(IDDodavatel) = True
            Dodavatel.UI.GetList_Dodavatele(cboDodavatel, IDDodavatel, True, True)

            lblMena2.Text = WorldRegions.Currency.Currency.Zkratka
            lblMenaHlavni1.Text = lblMena2.Text
            lblMenaHlavni2.Text = lblMena2.Text

            chkOpen.Enabled = AllowOpen
            chkOpen.Checked = Open

            ' Without permission 7805 the min and max fields are disabled. Both start at 0 in any
            ' case, and SaveForm writes them to the stock card.
            If AccessRightManager.OveritOpravneni(7805, False) = False Then
                Me.nmMin.Enabled = False
                Me.nmMax.Enabled = False
            End If
            Me.nmMin.Value = 0
            Me.nmMax.Value = 0


            ' If nmCenaPevna already has a positive value, it becomes the group purchase price and
            ' automatic group price calculation is switched on.
            If nmCenaPevna.Value > 0 Then
                nmNakupniCenaSkupiny.Value = nmCenaPevna.Value
                chkVypocetCenSkupiny.Checked = True
            End If

            CP = Skupina.USerCreateOptions(mdCurrent.User.ID)
            ' A locked option disables its field so the profile value cannot be edited. The
            ' caller's non-empty values below still replace the text of disabled fields.
            If CP.ProfileID > 0 Then
                cboZnacka.Text = CP.Brand
                cboZnacka.Enabled = IIf(CP.BrandLocked, False, True)

                txtTecDocBrandID.Text = CP.BrandID
                txtTecDocBrandID.Enabled = IIf(CP.BrandIDLocked, False, True)


                cboProdSkupina.Text = CP.NameGroup
                cboProdSkupina.Enabled = IIf(CP.NameGroupLocked, False, True)

                cboProdPodskupina.Text = CP.NameSubGroup
                cboProdPodskupina.Enabled = IIf(CP.NameSubGroupLocked, False, True)

                cboSortiment.Text = CP.NameSortiment
                cboSortiment.Enabled = IIf(CP.NameSortimentLocked, False, True)

                cboNazev.Text = CP.Name
                cboNazev.Enabled = IIf(CP.NameLocked, False, True)

                ' A positive PredictEndPrice later turns this off again.
                chkVypocetCenSkupiny.Checked = CP.AutoCountEndPrice
            End If

            ' If any string argument is Nothing, its Length throws, the Catch block reports it,
            ' and the remaining prefills are skipped.
            TxtSkupina.Text = IIf(CisloSkupiny.Length > 0, CisloSkupiny, TxtSkupina.Text)
            txtCisloDodavatele.Text = IIf(CisloDodavatele.Length > 0, CisloDodavatele, txtCisloDodavatele.Text)

            cboZnacka.Text = IIf(Predict_Brand.Length > 0, Predict_Brand, cboZnacka.Text)
            txtTecDocKod.Text = IIf(CisloTecDoc.Length > 0, CisloTecDoc, txtTecDocKod.Text)

            cboProdSkupina.Text = IIf(Predict_Group.Length > 0, Predict_Group, cboProdSkupina.Text)
            cboProdPodskupina.Text = IIf(Predict_Subgroup.Length > 0, Predict_Subgroup, cboProdPodskupina.Text)
            cboSortiment.Text = IIf(Predict_Sortiment.Length > 0, Predict_Sortiment, cboSortiment.Text)

            cboNazev.Text = IIf(Nazev.Length > 0, Nazev, cboNazev.Text)


            ' A predicted end price is treated as fixed. For example, 250 sets nmMOCSkupiny to 250
            ' and clears automatic calculation, so SaveForm writes 250 as PultovaCena instead of
            ' proposing a price.
            If PredictEndPrice > 0 Then
                nmMOCSkupiny.Value = PredictEndPrice
                chkVypocetCenSkupiny.Checked = False
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            setButtonLayout()
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Only sets the result and closes; validation and saving run in FormClosing.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' On a failed validation the close is cancelled and DialogResult is reset to None, so the form
    ''' stays open and a later close by other means is not treated as OK. Any result other than OK
    ''' calls DeleteOnCancelNew.
    ''' </summary>
    Private Sub frmAddGroup_Fast_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            If ValidateForm() Then
                SaveForm()
            Else
                e.Cancel = True
                Me.DialogResult = DialogResult.None
            End If
        Else
            DeleteOnCancelNew()
        End If
    End Sub

    ''' <summary>
    ''' All product-card inputs are enabled or disabled together, and min and max check permission
    ''' 7805 again. After loading, checking the box opens the supplier picker, and a positive
    ''' returned ID reloads the supplier list with that ID.
    ''' </summary>
    Private Sub chkKartaProduktu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKartaProduktu.CheckedChanged
        If chkKartaProduktu.Checked Then
            txtCisloDodavatele.Enabled = True
            cboDodavatel.Enabled = True
            txtNazevDodavatele.Enabled = True
            nmNakupniCena.Enabled = True
            txtZnackaDodavatele.Enabled = True
            nmKurz.Enabled = True
            nmCenaPevna.Enabled = True
            chkVypocetCen.Enabled = True
            Me.nmMin.Enabled = AccessRightManager.OveritOpravneni(7805, False)
            Me.nmMax.Enabled = Me.nmMin.Enabled
            If Loaded Then
                Dim ID As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If ID > 0 Then Dodavatel.UI.GetList_Dodavatele(cboDodavatel, ID, True, True)
            End If
        Else
            txtCisloDodavatele.Enabled = False
            cboDodavatel.Enabled = False
            txtNazevDodavatele.Enabled = False
            nmNakupniCena.Enabled = False
            txtZnackaDodavatele.Enabled = False
            nmKurz.Enabled = False
            nmCenaPevna.Enabled = False
            chkVypocetCen.Enabled = False
            Me.nmMin.Enabled = False
            Me.nmMax.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' While the list is closed, Up moves focus back with Shift+Tab and Down opens the list. While
    ''' it is open, both keys pass through to move between items.
    ''' </summary>
    Private Sub cboZnacka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboZnacka.KeyDown
        Dim cb As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        If e.KeyCode = Keys.Up Then
            If cb.DroppedDown = False Then
                e.SuppressKeyPress = True
                SendKeys.Send("+{TAB}")
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If cb.DroppedDown = False Then
                e.SuppressKeyPress = True
                cb.DropDown()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The brand is copied only into an empty supplier brand, so text already typed there is kept.
    ''' Any exception is ignored.
    ''' </summary>
    Private Sub cboZnacka_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZnacka.LostFocus
        Try
            If cboZnacka.Text.Length > 0 And txtZnackaDodavatele.Text.Length = 0 Then
                txtZnackaDodavatele.Text = cboZnacka.Text
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every brand change. If the lookup throws, the exception is swallowed and the
    ''' previous brand ID stays in the field.
    ''' </summary>
    Private Sub cboZnacka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZnacka.ValueChanged
        Try
            txtTecDocBrandID.Text = Catalogs.Tecdoc.UI.GetBrandID(cboZnacka.Text)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The name list is rebuilt just before it opens, from the text typed so far, with 100 passed
    ''' as the last argument.
    ''' </summary>
    Private Sub cboNazev_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboNazev.BeforeDropDown
        Nazev.GetListGroups(cboNazev, cboNazev.Text, 100)
    End Sub

    Private Sub cboNazev_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNazev.KeyDown
        Try
            Dim cb As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
            If e.KeyCode = Keys.Up Then
                If cb.DroppedDown = False Then
                    e.SuppressKeyPress = True
                    SendKeys.Send("+{TAB}")
                    cboNazev.DroppedDown = False
                End If
            ElseIf e.KeyCode = Keys.Enter Then
                If cboNazev.SelectedItem IsNot Nothing Then
                    cboNazev.Text = cboNazev.SelectedItem.DisplayText
                End If
                cboNazev.DroppedDown = False
            ElseIf e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Down Then
                Try

                Catch

                End Try
            End If
        Catch

        End Try
    End Sub

    Private Sub cboNazev_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNazev.LostFocus
        Try
            ' Same rule as for the brand: the supplier name is filled only while it is empty.
            If cboNazev.Text.Length > 0 And txtNazevDodavatele.Text.Length = 0 Then
                txtNazevDodavatele.Text = cboNazev.Text
            End If
        Catch

        End Try
    End Sub

    Private Sub cboProdSkupina_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProdSkupina.KeyDown
        Dim cb As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        If e.KeyCode = Keys.Up Then
            If cb.DroppedDown = False Then
                e.SuppressKeyPress = True
                SendKeys.Send("+{TAB}")
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If cb.DroppedDown = False Then
                e.SuppressKeyPress = True
                cb.DropDown()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Subgroups are reloaded from the selected group's DataValue. Typed text that matches no item
    ''' leaves SelectedItem as Nothing, so the subgroup list stays unchanged.
    ''' </summary>
    Private Sub cboProdSkupina_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProdSkupina.ValueChanged
        Try
            If cboProdSkupina.SelectedItem IsNot Nothing Then
                Struktura.GetList_Podskupiny(Me.cboProdPodskupina, -1, CInt(cboProdSkupina.SelectedItem.DataValue), "")
            End If
        Catch

        End Try
    End Sub
    Private Sub cboProdPodskupina_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProdPodskupina.KeyDown
        Dim cb As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        If e.KeyCode = Keys.Up Then
            If cb.DroppedDown = False Then
                e.SuppressKeyPress = True
                SendKeys.Send("+{TAB}")
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If cb.DroppedDown = False Then
                e.SuppressKeyPress = True
                cb.DropDown()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sortiments are reloaded from the selected subgroup's DataValue, following the same rule as
    ''' the group combo.
    ''' </summary>
    Private Sub cboProdPodskupina_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProdPodskupina.ValueChanged
        Try
            If cboProdPodskupina.SelectedItem IsNot Nothing Then
                Struktura.GetList_Sortimenty(Me.cboSortiment, -1, CInt(cboProdPodskupina.SelectedItem.DataValue))
            End If
        Catch

        End Try
    End Sub

    Public Sub DeleteOnCancelNew() Implements Core.NETCore.UserInterface.IEditForm.DeleteOnCancelNew
    End Sub

    Public Sub LoadForm() Implements Core.NETCore.UserInterface.IEditForm.LoadForm
    End Sub

    ''' <summary>
    ''' The structure is added from the four combo texts first, and the group is then looked up by
    ''' catalogue number and brand. Only a group that was not found is created and given prices. An
    ''' existing group keeps its prices, but the product card, Minicross entry and price lock below
    ''' still apply to it.
    ''' </summary>
    Public Sub SaveForm() Implements Core.NETCore.UserInterface.IEditForm.SaveForm
        'here save all data
        Dim IDStruktura As Integer = Struktura.Add(cboProdSkupina.Text, cboProdPodskupina.Text, cboSortiment.Text, cboNazev.Text, -1)
        iCreatedGroupID = Skupina.GetID(TxtSkupina.Text, cboZnacka.Text)

        If iCreatedGroupID < 1 Then
            iCreatedGroupID = Skupina.Create(TxtSkupina.Text, IDStruktura, "", txtTecDocKod.Text, cboZnacka.Text, CInt(Val(txtTecDocBrandID.Text)), "", "", -1, False)
            ' The group purchase price is written only when it is positive. The counter price is
            ' then either proposed automatically or, if a positive value was entered, set from
            ' nmMOCSkupiny.
            If nmNakupniCenaSkupiny.Value > 0 Then
                Ceny.Nakupni.Produktove.NakupniCena(iCreatedGroupID) = nmNakupniCenaSkupiny.Value
            End If
            If chkVypocetCenSkupiny.Checked Then
                Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuSkupiny(iCreatedGroupID, 1, -1, False)
            Else
                If nmMOCSkupiny.Value > 0 Then
                    Ceny.Prodejni.Produktove.PultovaCena(iCreatedGroupID, -1) = nmMOCSkupiny.Value
                End If

            End If

        End If
        If iCreatedGroupID > 0 Then
        End If
        ' ValidateForm has already checked that a supplier is selected when this box is checked.
        ' Minicross.Add runs even if Produkt.GetID returns no positive ID.
        If Me.chkKartaProduktu.Checked Then
            Dim Id As Integer = Produkt.GetID(iCreatedGroupID, CInt(cboDodavatel.SelectedItem.DataValue), True)
            Minicross.Add(CInt(cboDodavatel.SelectedItem.DataValue), CreatedGroupID, txtCisloDodavatele.Text, txtNazevDodavatele.Text, "", -1, txtZnackaDodavatele.Text, Me.txtPrefix.Text, 1)
            If Id > 0 Then

                ' With a positive supplier price, a supplier price list row is created from
                ' nmNakupniCena. The product's own purchase price is taken from nmCenaPevna.
                If nmNakupniCena.Value > 0 Then
                    Dodavatel.Cenik.Create(CInt(cboDodavatel.SelectedItem.DataValue), txtCisloDodavatele.Text, txtZnackaDodavatele.Text, txtPrefix.Text, txtNazevDodavatele.Text, nmNakupniCena.Value, True)
                    Ceny.Nakupni.Produktove.NakupniCena(Id) = nmCenaPevna.Value
                    If chkVypocetCen.Checked Then
                        ' The area collection is 1-based. Each item is converted with Val to an
                        ' integer, and a counter price is proposed for each area.
                        Dim Areas As Microsoft.VisualBasic.Collection = Core.NETCore.PriceAreas.UI.GetAreaList
                        Dim I As Integer
                        For I = 1 To Areas.Count
                            Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(Id, 1, _
                                CInt(Val(Areas(I))))
                        Next
                    End If
                End If

                ' The stock card belongs to the session's current warehouse. Min and max are
                ' written even when they are 0.
                Dim IDSkladCard As Integer = Warehouse.SkladoveKarty.Karta.GetID(Id, mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                Warehouse.SkladoveKarty.Karta.MinimumMJ(IDSkladCard) = Me.nmMin.Value
                Warehouse.SkladoveKarty.Karta.MaximumMJ(IDSkladCard) = Me.nmMax.Value
            End If

        End If
        ' The price lock is applied to the group ID whether that group was found or created.
        If chkUzamknoutCeny.Checked Then Skupina.ZamekMOC(iCreatedGroupID) = True
    End Sub


    ''' <summary>
    ''' The checks run in a fixed order: catalogue number, brand, supplier when the product card is
    ''' checked, the order-number setting, and then automatic pricing. The first failure shows a
    ''' message, usually focuses the field and returns False.
    ''' </summary>
    Public Function ValidateForm() As Boolean Implements Core.NETCore.UserInterface.IEditForm.ValidateForm
        If Trim(TxtSkupina.Text).Length = 0 Then
            MsgboxTranslated("Číslo skupiny (katalogové číslo) je povinné.", MsgBoxStyle.Exclamation, Nothing, "")
            TxtSkupina.Focus()
            Return False
        ElseIf Trim(cboZnacka.Text).Length = 0 Then
            MsgboxTranslated("Výrobce/značka je povinný.", MsgBoxStyle.Exclamation, Nothing, "")
            cboZnacka.Focus()
            Return False
        ElseIf chkKartaProduktu.Checked Then
            If cboDodavatel.SelectedItem Is Nothing Then
                MsgboxTranslated("Dodavatel je povinný.", MsgBoxStyle.Exclamation, Nothing, "")
                cboDodavatel.Focus()
                Return False
            ElseIf cboDodavatel.SelectedItem.DataValue < 1 Then

                MsgboxTranslated("Dodavatel je povinný.", MsgBoxStyle.Exclamation, Nothing, "")
                cboDodavatel.Focus()
                Return False
            End If
        End If

        ' When VyzadovatObjednaciCislo is on, saving is refused unless the product card is
        ' checked, a supplier with a DataValue of at least 1 is selected, and the supplier number
        ' is not empty (an empty number has length 0, so Val gives 0).
        If (cboDodavatel.SelectedItem Is Nothing OrElse cboDodavatel.SelectedItem.DataValue < 1 Or Val(txtCisloDodavatele.Text.Length) = 0 Or chkKartaProduktu.Checked = False) AndAlso SettingForSkladProdukty.VyzadovatObjednaciCislo = True Then


            MsgboxTranslated(TSaver.LoadObject(Me, "ValidLabel6", "Je vyžadováno zadání dodavatele a objednacího čísla. Bez těchto informací není povoleno založení karty skupiny."), MsgBoxStyle.Information, Nothing, "")
            Return False
        ElseIf chkVypocetCenSkupiny.Checked And _
           nmNakupniCenaSkupiny.Value = 0 Then
            MsgboxTranslated("Nelze automaticky vypočítat maloobchodní cenu skupiny pokud není zadána nákupní/referenční cena.", MsgBoxStyle.Exclamation, Nothing, "")
            nmNakupniCenaSkupiny.Focus()
            nmNakupniCenaSkupiny.SelectAll()
            Return False

        End If

        Return True
    End Function

    Dim iOnNameChange As Boolean = False

End Class
