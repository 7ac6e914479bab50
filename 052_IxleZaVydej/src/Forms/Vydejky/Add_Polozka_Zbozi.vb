' Edits a single goods line of an issue document, held as one row of DOKLADY_Polozky with the ID
' iID, in a modal dialog. The row must already exist: in add mode the save updates it, and a
' cancel deletes it. The constructor stores the document context, loads the row through Nacist,
' then enables controls based on the read-only and internal flags. Closing with OK or Retry
' validates and saves, and a failed check or save keeps the form open. Choosing a product reloads
' CtlCeny1 with the unit, the VAT rate and either the customer price or the stock card price; the
' chkMinusem option shows the purchase-price controls and turns off the stock check on quantity.
Imports Ixleza.Controls.UI
Imports Core
Imports Core.NETCore.Accounting.VAT
Imports Core.NETCore.Produkty
Imports Core.NETCore.Ceny
Imports Core.NETCore
Namespace Forms.Vydejky
Public Class Add_Polozka_Zbozi
    ''' <summary>
    ''' True while the row was created only for this dialog, so a cancel deletes it. The Predkontace
    ''' and CleneniDPH buttons clear it after they save, and from then on a cancel keeps the row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False for the whole constructor, so product-change events raised while loading don't
    ''' overwrite the stored prices with catalog prices.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iIDVydejka As Integer = -1
    Private iID As Integer = -1
    ''' <summary>
    ''' Exchange rate, passed with iIDMenaCizi to CtlCeny1.Nacist.
    ''' </summary>
    Private iKurz As Double = 1
    Private iIDMenaCizi As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1
    Private iInterni As Boolean = False
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Quantity as stored when loaded. A negative value means the line was entered with a minus.
    ''' When an existing row is saved, it is passed with the new quantity to CreateItem_DeletedList.
    ''' </summary>
    Private OriginValue As Double = 0
    ''' <summary>
    ''' Set only in the catch block of Ulozit. The closing handler and the accounting buttons check
    ''' it after each save to keep the form open or to stop.
    ''' </summary>
    Private iUlozitChyba As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDVydejka As Integer, ByVal IDMena As Integer, ByVal IDKontakt As Integer, _
                   ByVal IDPrijemce As Integer, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, _
                   ByVal isReadOnlyMsg As String, ByVal InterniVydejka As Boolean, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        iID = ID ' zaznam ktery se bude menit ,pridavat
        iIDVydejka = IDVydejka
        iKurz = Kurz

        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        iIDPrijemce = IDPrijemce
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg
        iInterni = InterniVydejka
        ' Set before Nacist, so the product control works against the session's warehouse when the
        ' stored product is assigned.
        CtlProductGroup1.IDSklad = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

        ' Must run before the read-only block below. Nacist can lock CtlProductGroup1 for items
        ' already received to stock, and the Else branch checks that lock so it doesn't re-enable
        ' the purchase price or clear the lock message.
        Nacist()

        If iReadOnly Then
            InfoLabel1.InfoType = InfoLabel.InfoLabelType.infoReadOnlyMode
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            CtlCeny1.Enabled = False
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False
            CtlProductGroup1.isReadOnly = True
            nmCenaNakupni.Enabled = False
            btnNacenitRC.Enabled = False
            cboRefCena.Enabled = False
            chkVzdyPravidlem.Enabled = False
        Else
            CtlCeny1.Enabled = True
            If Not CtlProductGroup1.isReadOnly Then InfoLabel1.ResetInfoText()

            BtnOK.Enabled = True
            BtnRetry.Enabled = True
            BtnPredkontace.Enabled = True
            BtnCleneniDPH.Enabled = True
            If Not CtlProductGroup1.isReadOnly Then nmCenaNakupni.Enabled = True
            btnNacenitRC.Enabled = True
            cboRefCena.Enabled = True
            chkVzdyPravidlem.Enabled = True

            ' The reference-price rule list is filled only when the form is editable.
            Core.NETCore.Ceny.Nakupni.Skupinove.GetList_RCRules(Me.cboRefCena, -1, True)
        End If

        If iInterni Then
            BtnCleneniDPH.Visible = False
        End If

        ' Without this access right the minus option stays hidden, so the user can't switch the
        ' line to a negative quantity.
        If Not Users.AccessRightManager.OveritOpravneni(16201, False) Then
            chkMinusem.Visible = False
        End If

        'disable akci tlacitek
        SetButtonLayout()
        Loaded = True

    End Sub

    ''' <summary>
    ''' Reads the row by iID and fills every control from it. If no row matches, the controls keep
    ''' their defaults, and only the add-mode quantity and the serial-number layout are applied.
    ''' </summary>
    Private Sub Nacist()
        Dim CN As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Try

            CN.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID
            CN.Connection = Core.NETCore.Database.Connection
            dr = CN.ExecuteReader
            If dr.Read Then
                ' Appending "" before Val turns DBNull into 0, so a missing column value reads as
                ' zero instead of throwing.
                CtlProductGroup1.IDPodprodukt = Val(dr("ID_Produkt") & "")
                OriginValue = Core.NETCore.Database.cSysnum(dr("Mnozstvi_Vydej") & "")
                ' A negative stored quantity means the item was entered with a minus. For example,
                ' -2 checks chkMinusem, and SetButtonLayout later shows the purchase-price fields.
                If OriginValue < 0 Then
                    chkMinusem.Checked = True
                End If
                ' CtlCeny1 loads its own price and quantity data for the same row. It is called
                ' after IDPodprodukt is assigned, so it receives the stored product.
                CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, CtlProductGroup1.IDPodprodukt, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Bezny)

                nmCenaNakupni.Value = Core.NETCore.Database.cSysnum(dr("Cena_MJ_Nakupni") & "")
                Set_Zaruka()
                TxtPoznamka.Text = Trim(dr("Poznamka") & "")
                If Val(dr("AST_Zaloha_Dodano") & "") = 1 Then
                    ChkStaryKus.Checked = True
                Else
                    ChkStaryKus.Checked = False
                End If

                ' Once the item has been received to stock, the product, the sign and the purchase
                ' price can no longer be changed. The constructor's Else branch respects this
                ' lock.
                If Val(dr("PrijmutoNaSklad") & "") = 1 Then
                    CtlProductGroup1.isReadOnly = True
                    InfoLabel1.SetInfoText(Translator.LocalizedString(1162), Me.Height) 'nelze editovat
                    chkMinusem.Enabled = False
                    nmCenaNakupni.Enabled = False
                End If

                CtlVozidlo1.Nacist(Val(dr("ID_Vozidlo") & ""), iIDKontakt, True)

            End If
            dr.Close()


            ' Applied after the row is read, so a new line always starts at quantity 1 whatever is
            ' stored.
            If AddNewMode Then
                CtlCeny1.nmeMnozstvi.Value = 1
            End If

            SetSerialNums()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            NETCore.Database.Close(dr, CN)
        End Try


    End Sub

    ''' <summary>
    ''' Writes the line in two steps. CtlCeny1.Ulozit first stores the prices, the quantity with its
    ''' sign flag and the purchase price. Then one UPDATE sets the remaining columns to fixed values
    ''' and to this form's values. Only the note is passed as a parameter; the other values are
    ''' numbers placed into the SQL text.
    ''' </summary>
    Private Sub Ulozit()
        Dim CN As New SqlClient.SqlCommand
        iUlozitChyba = False
        Try
            CtlCeny1.Ulozit(iID, chkMinusem.Checked, nmCenaNakupni.Value)

            ' ID_Doklad keeps its current value, and only a NULL is replaced by -1.
            CN.CommandText = "UPDATE     DOKLADY_Polozky " & _
            "SET             ID_Prijemka=" & iIDVydejka & ", " & _
            "                   ID_Produkt=" & CtlProductGroup1.IDPodprodukt & ", " & _
            "                   ID_DruhPohybu=" & 2 & ", " & _
            "                   ID_Vozidlo=" & CtlVozidlo1.IDVozidlo & ", " & _
            "                   PrijmoutNaSklad=" & 1 & ", " & _
            "                   Poznamka=@Poznamka , " & _
            "                   Je_Zaokrouhleni=0 , " & _
            "                   ID_Typ=" & Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Bezny & ", " & _
            "                   AST_Zaloha_Dodano=" & IIf(ChkStaryKus.Checked = True, 1, 0) & ", " & _
            "                   ID_Doklad = CASE WHEN ID_Doklad is null THEN -1 ELSE ID_Doklad END " & _
            "WHERE      ID=" & iID
            CN.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text & "")
            CN.Connection = Core.NETCore.Database.Connection
            CN.ExecuteNonQuery()

            ' Only existing rows pass their original and new quantity to CreateItem_DeletedList; a
            ' freshly added row has no earlier quantity to compare.
            If Not AddNewMode Then
                Warehouse.Vydejka.CreateItem_DeletedList(iID, OriginValue, CtlCeny1.Mnozstvi)
            End If

        Catch ex As Exception
            iUlozitChyba = True
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(CN)
        End Try
    End Sub

    ''' <summary>
    ''' OK and Retry only set DialogResult and close. Validation and saving happen in the Closing
    ''' handler, which treats both results the same way.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult() = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult() = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult() = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows its message. Quantity
    ''' is rejected only when it is exactly 0, so a negative quantity passes here. A minus line also
    ''' needs a purchase price above 0, and CtlCeny1 applies its own price rules last.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If CtlProductGroup1.IDPodprodukt = -1 Then
            MsgboxTranslated(Translator.LocalizedString(878), MsgBoxStyle.Information, Nothing, "") 'Nebyl vybrán podprodukt ZBOŽÍ 
            CtlProductGroup1.Focus()
            Return False
        End If

        If CtlCeny1.Mnozstvi = 0 Then
            MsgboxTranslated(Translator.LocalizedString(881), MsgBoxStyle.Information, Nothing, "") 'Zadejte množství.
            CtlCeny1.nmeMnozstvi.Focus()
            Return False
        End If

        If CtlCeny1.CenaMO = 0 Then
            MsgboxTranslated(Translator.LocalizedString(882), MsgBoxStyle.Information, Nothing, "") 'Zadejte cenu.
            Return False
        End If

        If chkMinusem.Checked = True And nmCenaNakupni.Value <= 0 Then
            MsgboxTranslated("Při zavádění položky mínusem je potřeba vyplnit nákupní/skladovou cenu za kterou se položka naskladní.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        If Not CtlCeny1.ValidatePrices Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Removes the row that was created for a new line the user abandoned.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps the dialog open after a failed check or a failed save, so nothing
    ''' entered is lost. Any result other than OK or Retry deletes the row while the form is still
    ''' in add mode.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Or Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
                If iUlozitChyba Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode Then DeleteOnCancelNew()
        End If

    End Sub

    ''' <summary>
    ''' Moves focus to the product picker each time the form is activated. Any error while focusing
    ''' is ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            CtlProductGroup1.Focus()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Reloads pricing when the product changes, but only after loading has finished. A regular
    ''' document gets the customer's counter price and total discount. An internal one gets the
    ''' stock card price of the product in the session warehouse as its price. Errors are swallowed.
    ''' </summary>
    Private Sub CtlProductGroup1_ev_IDCahnge(ByVal NewID As Integer)
        Try
            If Not Loaded Then Exit Sub

            CtlCeny1.Nacist(Skupina.MernaJednotka_Zakladni(Me.CtlProductGroup1.IDSkupina), _
                            Skupina.DPHSazba(Me.CtlProductGroup1.IDSkupina, iIDKontakt).IDSazba, Skupina.DPHSazba(Me.CtlProductGroup1.IDSkupina, iIDKontakt).Sazba, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Bezny)
            If Not iInterni Then
                Dim catPrice As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, False)
                CtlCeny1.CenaMO = catPrice.CenaPultova
                CtlCeny1.DiscountPercent = catPrice.RabatCelkem
            Else
                CtlCeny1.CenaMO = Warehouse.SkladoveKarty.Karta.Cena_Skladova( _
                Warehouse.SkladoveKarty.Karta.GetID( _
                Me.CtlProductGroup1.IDPodprodukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False))
            End If
            CtlCeny1.nmeMnozstvi.Focus()
            SetSerialNums()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' A new line must be saved before accounting can refer to it, so the user is asked first, then
    ''' the line is validated and saved. Clearing AddNewMode keeps a later cancel from deleting the
    ''' now-saved row.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If AddNewMode Then
            If MsgboxTranslated(Translator.LocalizedString(883), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                If Not ValidateForm() Then Exit Sub
                Ulozit()
                If iUlozitChyba Then Exit Sub
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If

        Accounting.UI.EditPredkontace_PolozkaPrijemky(iID)
    End Sub

    ''' <summary>
    ''' Same save-first sequence as Predkontace, then the VAT breakdown editor opens for this line.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode Then
            If MsgboxTranslated(Translator.LocalizedString(884), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                If Not ValidateForm() Then Exit Sub
                Ulozit()
                If iUlozitChyba Then Exit Sub
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If
        Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub


    ''' <summary>
    ''' For product groups that track serial numbers, the quantity field is disabled and the
    ''' serial-number button is enabled; for other groups it is the other way round.
    ''' </summary>
    Private Sub SetSerialNums()
        If Produkty.Produkt.EvidovatSerioveCisla(CtlProductGroup1.IDSkupina) = True Then
            CtlCeny1.nmeMnozstvi.Enabled = False
            btnSerCisla.Enabled = True
        Else
            CtlCeny1.nmeMnozstvi.Enabled = True
            btnSerCisla.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Shows the warranty end date: today plus the stored years, months and days. DateSerial
    ''' carries overflow into the next unit, so month 11 plus 3 months becomes month 2 of the next
    ''' year. The date counts from the current day, not from the document.
    ''' </summary>
    Private Sub Set_Zaruka()
        Dim CN As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        CN.Connection = Core.NETCore.Database.Connection
        Try
            CN.CommandText = "SELECT Zaruka_Roky,  Zaruka_Mesice,  Zaruka_Dny " & _
            " FROM DOKLADY_Polozky with (nolock) where ID=" & iID


            dr = CN.ExecuteReader
            If dr.Read Then
                With Now
                    txeZakukaDo.Text = Format(DateSerial(.Year + Val(dr("Zaruka_Roky") & ""), .Month + Val(dr("Zaruka_Mesice") & ""), .Day + Val(dr("Zaruka_Dny") & "")), "dd.MM.yyyy")
                End With
            End If
            dr.Close()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            NETCore.Database.Close(dr, CN)
        End Try

    End Sub
    ''' <summary>
    ''' The "Set" editor button opens the warranty dialog for this row and, on OK, reads the stored
    ''' period again to refresh the shown date.
    ''' </summary>
    Private Sub txeZakukaDo_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txeZakukaDo.EditorButtonClick
        If e.Button.Key = "Set" Then
            Using fr As New Zaruka(iID)
                If fr.ShowDialog = DialogResult.OK Then
                    Set_Zaruka()
                End If
            End Using
        End If


    End Sub


    Private Sub Add_Polozka_Zbozi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub CtlProductGroup1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlProductGroup1.Load

    End Sub

    ''' <summary>
    ''' Handles product changes after loading. It passes the new product to CtlCeny1, then reloads
    ''' the unit and VAT rate of the group. A regular document takes the customer catalog price, and
    ''' the discount is limited to ±9999 with a warning: 12000 becomes 9999 and -15000 becomes
    ''' -9999. An internal document uses the stock card price. Errors are swallowed.
    ''' </summary>
    Private Sub CtlProductGroup1_onIDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        Try
            If Not Loaded Then Exit Sub

            CtlCeny1.IDProdukt = CtlProductGroup1.IDPodprodukt
            CtlCeny1.Nacist(Skupina.MernaJednotka_Zakladni(Me.CtlProductGroup1.IDSkupina), _
                            Skupina.DPHSazba(Me.CtlProductGroup1.IDSkupina, iIDKontakt).IDSazba, Skupina.DPHSazba(Me.CtlProductGroup1.IDSkupina, iIDKontakt).Sazba, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Bezny)
            If Not iInterni Then
                Dim catPrice As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, False)
                CtlCeny1.CenaMO = catPrice.CenaPultova
                If Math.Abs(catPrice.RabatCelkem) > 9999 Then
                    MsgboxTranslated("Maximální výše slevy/přirážky je 9999%. Rabat bude upraven na nejvyšší přípustnou hodnotu.", MsgBoxStyle.Exclamation, Nothing, "")
                    If catPrice.RabatCelkem > 0 Then
                        CtlCeny1.DiscountPercent = 9999
                    ElseIf catPrice.RabatCelkem < 0 Then
                        CtlCeny1.DiscountPercent = -9999
                    End If
                Else
                    CtlCeny1.DiscountPercent = catPrice.RabatCelkem
                End If
            Else
                CtlCeny1.CenaMO = Warehouse.SkladoveKarty.Karta.Cena_Skladova( _
                Warehouse.SkladoveKarty.Karta.GetID( _
                Me.CtlProductGroup1.IDPodprodukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False))
            End If
            CtlCeny1.nmeMnozstvi.Focus()
            SetSerialNums()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Needs a chosen product. It computes the reference purchase price for the product group in
    ''' the session warehouse with the selected rule, the "always by rule" flag and the
    ''' group/company price level.
    ''' </summary>
    Private Sub btnNacenitRC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNacenitRC.Click
        If Me.CtlProductGroup1.IDPodprodukt > 0 Then
            Dim NCena As Double = _
                Nakupni.Skupinove.GetRCPrice(CtlProductGroup1.IDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, cboRefCena.SelectedItem.DataValue, chkVzdyPravidlem.Checked, Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.SkupinovyPodnikovy)
            Me.nmCenaNakupni.Value = NCena
        Else
            MsgboxTranslated("Pokud není nalezena karta, nelze určit nákupní/referenční cenu.", MsgBoxStyle.Information, Nothing, "")
        End If

    End Sub

    ''' <summary>
    ''' After the rules UI call returns, the combo is refilled and preselected with the group-level
    ''' reference rule setting, so rule changes appear right away.
    ''' </summary>
    Private Sub btnPravidla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPravidla.Click
        Ceny.UI.GetInterface.ShowUI_RCPravidla()

        'znovu načtení pravidel pro danou skupinu
        Core.NETCore.Ceny.Nakupni.Skupinove.GetList_RCRules(Me.cboRefCena, _
                Core.Setting.SettingForSkladProdukty.PravidloReferencniCenySkupiny _
                (Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.SkupinovyPodnikovy), True)

    End Sub

    Private Sub chkMinusem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinusem.CheckedChanged
        SetButtonLayout()
    End Sub
    ''' <summary>
    ''' The purchase-price label, field, rule combo, flag and pricing button are shown only for
    ''' minus lines, because only those need a stock price.
    ''' </summary>
    Private Sub SetButtonLayout()
        If chkMinusem.Checked = False Then
            lblNC.Visible = False
            nmCenaNakupni.Visible = False
            cboRefCena.Visible = False
            chkVzdyPravidlem.Visible = False
            btnNacenitRC.Visible = False
        Else
            lblNC.Visible = True
            nmCenaNakupni.Visible = True
            cboRefCena.Visible = True
            chkVzdyPravidlem.Visible = True
            btnNacenitRC.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Applies only to new lines that are not minus lines. If the entered quantity exceeds what is
    ''' available in the session warehouse, the change is cancelled and the value is replaced by the
    ''' available amount. For example, 10 entered with 4 available becomes 4 and shows the message.
    ''' </summary>
    Private Sub CtlCeny1_ValidateMnozstvi(ByRef Cancel As Boolean, ByRef Value As Double) Handles CtlCeny1.ValidateMnozstvi
        If AddNewMode AndAlso Not chkMinusem.Checked Then
            Dim zustatekData As [Shared].NETCore.Sklad.SkladoveKarty.ZustatekSkladoveKarty = Core.NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek( _
            Me.CtlProductGroup1.IDPodprodukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            If CtlCeny1.Mnozstvi > zustatekData.MJDispozice Then
                Cancel = True
                Value = zustatekData.MJDispozice
                MsgboxTranslated(Translator.LocalizedString(850), MsgBoxStyle.Information, Nothing, "") 'Množství na skladě je ...
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows price history for the product group and customer, starting from the current unit
    ''' price.
    ''' </summary>
    Private Sub btnPriceHistory_Click(sender As System.Object, e As System.EventArgs) Handles btnPriceHistory.Click
        Core.NETCore.Manager.Manager.GetInterface.UIShowPriceInfo(CtlProductGroup1.IDSkupina, iIDKontakt, CtlCeny1.PCMJ)
    End Sub

    ''' <summary>
    ''' Saves the current unit price as a special price of this sub-product for the customer.
    ''' </summary>
    Private Sub btnSetPevna_Click(sender As System.Object, e As System.EventArgs) Handles btnSetPevna.Click
        Core.NETCore.Ceny.Prodejni.ZvlastniCenik.Save(CtlProductGroup1.IDPodprodukt, iIDKontakt, CtlCeny1.PCMJ, False)
        MsgboxTranslated("Zvláštní cena pro zákazníka je nastavená. (ochrana minimální marže zůstává zapnutá)", MsgBoxStyle.Information, Nothing, "")
    End Sub

    ''' <summary>
    ''' Looks up the warehouse card of this line and opens serial-number selection for the current
    ''' quantity.
    ''' </summary>
    Private Sub btnSerCisla_Click(sender As System.Object, e As System.EventArgs) Handles btnSerCisla.Click
        Dim lpvIDSklad As Integer = Core.NETCore.Warehouse.Polozka.IDSkladKarta(iID)
        'vyvolani okna pro vyber sedriovych cisel
        Core.NETCore.Warehouse.SerialNumbers.SerialNumbersGetOut(iID, lpvIDSklad, CtlCeny1.Mnozstvi, iID)
    End Sub
End Class
End Namespace
