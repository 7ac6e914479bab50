' Edits one row of DOKLADY_Prevody_Polozky: a quantity of a subproduct moved from a stock card in
' a source warehouse to a stock card in a target warehouse, with unit, unit price, total price and
' a note. The constructor stores the passed IDs, loads the row through Nacist, fills both
' warehouse combos and locks controls, setting Loaded last so the change handlers ignore events
' raised during setup. Closing with OK or Retry runs ValidateForm and then Ulozit, and keeps the
' dialog open if either fails, with the failure of Ulozit reported through iUlozitChyba. Cancel in
' add-new mode deletes the row. A change of source product or of either warehouse calls GetSKInfo
' to refresh price, available quantity and unit from the source stock card.
Imports Core.NETCore
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Database
Imports Core.NETCore.Warehouse
Imports Core.NETCore.UI
Imports Core.NETCore.Produkty
Imports Core.NETCore.Ciselniky.E_Ciselnik

Public Class Polozka


#Region "vars"
    ''' <summary>
    ''' True when the row iID was created for this dialog: Cancel then deletes it in the closing
    ''' handler, and Enter on the total price moves focus to Retry instead of OK.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Gate for the product and warehouse change handlers; it stays False until the constructor
    ''' ends, so values set during loading do not run GetSKInfo and overwrite the stored price and
    ''' unit.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iReadOnly As Boolean = False 'readonly stav
    Private iReadOnlyMsg As String = "" 'text zprávy proč je read only
    ''' <summary>
    ''' Key of the edited row; Nacist, Ulozit and DeleteOnCancelNew all address the row by this
    ''' value.
    ''' </summary>
    Private iID As Int32 = -1
    Private iIDPrevodka As Int32 = -1
    ''' <summary>
    ''' Both warehouse IDs are fixed at construction and decide the different-warehouse behaviour in
    ''' the constructor, KeyDown and source product handler; changing a combo does not update them.
    ''' </summary>
    Private iIDSkladZdroj As Int32 = -1
    Private iIDSkladCil As Int32 = -1
    Private iPrijatoNaSklad As Boolean = False
    ''' <summary>
    ''' Set by Ulozit on any exception and read by the closing handler to cancel the close.
    ''' </summary>
    Private iUlozitChyba As Boolean = False 'uložení selhalo
#End Region

    Public Sub New(ByVal ID As Int32, ByVal IDPrevodka As Int32, ByVal AddNewMode As Boolean, ByVal IDSkladZdroj As Int32, ByVal IDSkladCil As Int32, ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String)
        MyBase.New()
        InitializeComponent()

        Me.AddNewMode = AddNewMode
        iIDPrevodka = IDPrevodka
        iID = ID
        iIDSkladZdroj = IDSkladZdroj
        iIDSkladCil = IDSkladCil
        iReadOnly = IsReadOnly
        iReadOnlyMsg = IsReadOnlyMSg

        'nastaveni meny
        lblMena_Cizi1.Text = Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, CiselnikItem.SkratkaMeny)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text

        ' Runs before Loaded is set, so assigning IDPodprodukt to the product controls here does
        ' not trigger the change handlers.
        Nacist()

        ' The combos preselect the passed warehouses; ValidateForm and Ulozit read the warehouse
        ' from the combos, not from the iIDSklad fields.
        Warehouse.UI.SeznamSkladu(Me.CboSkladZdroj, New Warehouse.UI.WarehouseListOptions() With {.SelectID = iIDSkladZdroj})
        Warehouse.UI.SeznamSkladu(Me.CboSkladCil, New Warehouse.UI.WarehouseListOptions() With {.SelectID = iIDSkladCil})

        Me.Polozka_Produkt1.IDSklad = iIDSkladZdroj
        Me.Polozka_Produkt2.IDSklad = iIDSkladCil

        ' With different warehouses the target product cannot be chosen;
        ' Polozka_Produkt1_ev_IDCahnge copies the source subproduct into it instead.
        If iIDSkladCil <> iIDSkladZdroj Then
            'u externího/rozdílného převodu nelze převádět jiný produkt než ten ze zdrojového skladu
            Polozka_Produkt2.isReadOnly = True
        End If

        ' Both branches show the message; only the locking of the editors depends on iReadOnly.
        If iReadOnly Then 'pokud je formulář readonly, zakážem vše
            Polozka_Produkt1.isReadOnly = True
            Polozka_Produkt2.isReadOnly = True
            nmeMnozstvi.ReadOnly = True
            nm_Cena_Celkem_Cizi.ReadOnly = True
            nm_Cena_MJ_Cizi.ReadOnly = True
            cboMJednotky.ReadOnly = True
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        Else
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        End If

        ' From here on, user changes to products and warehouses refresh the stock-card data.
        Loaded = True
    End Sub

    'načte data ve formuláři
    Private Sub Nacist()
        Try
            ' If no row matches iID, nothing is assigned and the controls keep their defaults.
            Dim sqlCom As New SqlClient.SqlCommand("SELECT * from DOKLADY_Prevody_Polozky where ID=@ID", Connection)
            sqlCom.Parameters.AddWithValue("@ID", iID)
            Dim sqlDat As SqlClient.SqlDataReader = sqlCom.ExecuteReader
            Try
            If sqlDat.Read Then
                ' Appending an empty string turns a DBNull column into text, so Val yields 0 for a
                ' missing ID instead of throwing.
                Polozka_Produkt1.IDPodprodukt = Val(sqlDat!Z_ID_Podprodukt & "")
                Polozka_Produkt2.IDPodprodukt = Val(sqlDat!C_ID_Podprodukt & "")
                ' Available quantity comes from the balance of the stored source stock card.
                nmDispozice.Value = SkladoveKarty.Karta.MJZustatek(Val(sqlDat!Z_ID_SkladKarta & "")).MJSkladem
                ' Quantity and prices are shown as absolute values, so a stored quantity of -5
                ' appears as 5, and Ulozit later writes it back as 5.
                nmeMnozstvi.Value = Math.Abs(cSysnum(sqlDat!Mnozstvi & ""))

                Core.NETCore.Ciselniky.Ciselnik.FillList(CiselnikType.MernaJednotka, Me.cboMJednotky, 1, CInt(Val(sqlDat!ID_MJednotka & "")), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                nm_Cena_MJ_Cizi.Value = Math.Abs(cSysnum(sqlDat!Cena_MJ & ""))
                nm_Cena_Celkem_Cizi.Value = Math.Abs(cSysnum(sqlDat!Cena_Celkem & ""))

                Me.TxtPoznamka.Text = Trim(sqlDat!Poznamka & "")
            End If
            Finally
                ' Reader and command are closed even when reading fails; the outer Catch then
                ' reports the error.
                Database.Close(sqlDat, sqlCom)
            End Try
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    'uloží data
    Private Sub Ulozit()
        ' Cleared first so a failure from an earlier attempt does not block a successful save.
        iUlozitChyba = False
        Try
            Dim sqlCom As New SqlClient.SqlCommand("UPDATE     DOKLADY_Prevody_Polozky" & _
                                                   " SET        ID_Prevod=@ID_Prevod, " & _
                                                   "           Z_ID_Podprodukt=@Z_ID_Podprodukt, " & _
                                                   "           C_ID_Podprodukt=@C_ID_Podprodukt, " & _
                                                   "           Z_ID_Produkt=@Z_ID_Produkt, " & _
                                                   "           C_ID_Produkt=@C_ID_Produkt, " & _
                                                   "           Z_ID_Sklad=@Z_ID_Sklad, " & _
                                                   "           C_ID_Sklad=@C_ID_Sklad, " & _
                                                   "           Z_ID_SkladKarta=@Z_ID_SkladKarta, " & _
                                                   "           C_ID_SkladKarta=@C_ID_SkladKarta, " & _
                                                   "           Mnozstvi=@Mnozstvi, " & _
                                                   "           ID_MJednotka=@ID_MJednotka, " & _
                                                   "           Cena_MJ=@Cena_MJ, " & _
                                                   "           Cena_Celkem=@Cena_Celkem, " & _
                                                   "           Poznamka=@Poznamka " & _
                                                   "WHERE      ID=@ID", Connection)
            sqlCom.Parameters.AddWithValue("@ID_Prevod", iIDPrevodka)
            sqlCom.Parameters.AddWithValue("@Z_ID_Podprodukt", Polozka_Produkt1.IDPodprodukt)
            sqlCom.Parameters.AddWithValue("@C_ID_Podprodukt", Polozka_Produkt2.IDPodprodukt)
            sqlCom.Parameters.AddWithValue("@Z_ID_Produkt", Polozka_Produkt1.IDSkupina)
            sqlCom.Parameters.AddWithValue("@C_ID_Produkt", Polozka_Produkt2.IDSkupina)
            ' The warehouses saved are those currently selected in the combos, and the stock-card
            ' IDs below are looked up from the same selections.
            sqlCom.Parameters.AddWithValue("@Z_ID_Sklad", Me.CboSkladZdroj.SelectedItem.DataValue)
            sqlCom.Parameters.AddWithValue("@C_ID_Sklad", Me.CboSkladCil.SelectedItem.DataValue)
            ' Both card lookups pass False; ValidateForm has already called GetID for the target
            ' with True before Ulozit runs.
            sqlCom.Parameters.AddWithValue("@Z_ID_SkladKarta", SkladoveKarty.Karta.GetID(Polozka_Produkt1.IDPodprodukt, CInt(Me.CboSkladZdroj.SelectedItem.DataValue), False))
            sqlCom.Parameters.AddWithValue("@C_ID_SkladKarta", SkladoveKarty.Karta.GetID(Polozka_Produkt2.IDPodprodukt, CInt(Me.CboSkladCil.SelectedItem.DataValue), False))
            sqlCom.Parameters.AddWithValue("@Mnozstvi", CDbl(nmeMnozstvi.Value))
            sqlCom.Parameters.AddWithValue("@ID_MJednotka", cboMJednotky.SelectedItem.DataValue)
            sqlCom.Parameters.AddWithValue("@Cena_MJ", CDbl(nm_Cena_MJ_Cizi.Value))
            sqlCom.Parameters.AddWithValue("@Cena_Celkem", CDbl(nm_Cena_Celkem_Cizi.Value))
            sqlCom.Parameters.AddWithValue("@Poznamka", Me.TxtPoznamka.Text)
            sqlCom.Parameters.AddWithValue("@ID", iID)
            sqlCom.ExecuteNonQuery()
            Database.Close(sqlCom)
            ' This uses the warehouses selected in the combos, the same ones saved above, and
            ' runs only after the UPDATE has executed.
            Transfer.AddChainedItem(CInt(Me.CboSkladZdroj.SelectedItem.DataValue), CInt(Me.CboSkladCil.SelectedItem.DataValue), iIDPrevodka, iID)
        Catch ex As Exception
            ' Any exception, including one from AddChainedItem after the UPDATE has executed,
            ' keeps the dialog open.
            iUlozitChyba = True
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try
    End Sub


    'otevre ciselnik měrné jednotky
    Private Sub btnCiselnikMJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click
       ' Opens the unit codebook with the current unit; a result of -1 leaves the combo unchanged,
       ' any other ID refills it with that unit selected.
       Dim Cis As New Core.Ciselniky.Ciselnik
       Dim Vysledek As Core.CoreOld.structure_CntrResponse
       Vysledek = Cis.GetCiselnik(CiselnikType.MernaJednotka, CInt(Val(cboMJednotky.SelectedItem.DataValue)), Me, "")
       If Vysledek.cn_ID <> -1 Then
           Ciselnik.FillList(CiselnikType.MernaJednotka, Me.cboMJednotky, 1, Vysledek.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
       End If
    End Sub


    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Dim MJFormat As String
        Dim MJInput As String
        Try
            ' Quantity and available-quantity editors get the selected unit's format and input
            ' mask so both show the same precision; the empty Catch ignores failures such as
            ' having no selected item.
            MJFormat = Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), CiselnikItem.FormatMnozstvi)
            MJInput = Ciselnik.GetItem(CInt(cboMJednotky.SelectedItem.DataValue), CiselnikItem.MaskInputMnozstvi)
            nmeMnozstvi.FormatString = MJFormat
            nmeMnozstvi.MaskInput = MJInput
            nmeMnozstvi.Refresh()
            nmDispozice.FormatString = MJFormat
            nmDispozice.MaskInput = MJInput
            nmDispozice.Refresh()
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Checks run in order and stop at the first failure with a message; the first three also move
    ''' focus to the offending field.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Polozka_Produkt1.IDPodprodukt < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán zdrojový produkt a jeho dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Polozka_Produkt1.txt_KodZbozi.Focus()
            Return False
        ElseIf Polozka_Produkt2.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán cílový produkta jeho dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Polozka_Produkt2.txt_KodZbozi.Focus()
            Return False
        ElseIf nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství musí být jiné než 0.", MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        ElseIf (Polozka_Produkt1.IDPodprodukt = Polozka_Produkt2.IDPodprodukt) And (CboSkladCil.SelectedItem.DataValue = CboSkladZdroj.SelectedItem.DataValue) Then
            Ixleza.Controls.UI.MsgboxTranslated("Pokoušíte se vytvořit převod v jediné skladové kartě. Takový převod není možný.", MsgBoxStyle.Information, Nothing, "")
            Return False
        ElseIf SkladoveKarty.Karta.GetID(Polozka_Produkt1.IDPodprodukt, CInt(CboSkladZdroj.SelectedItem.DataValue), False) < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zdrojová položka nemá skladovou kartu a nelze u ní provádět převody.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        Else
            ' The target card lookup passes True, unlike the source lookup above.
            Dim newCardID As Int32 = SkladoveKarty.Karta.GetID(Polozka_Produkt2.IDPodprodukt, CInt(CboSkladCil.SelectedItem.DataValue), True)
            ' Quantity may equal but not exceed the available amount: with 10 available, 10 passes
            ' and 12 is rejected.
            If nmDispozice.Value < nmeMnozstvi.Value Then
                Ixleza.Controls.UI.MsgboxTranslated("K tomuto převodu není na zdrojové kartě dostatečné množství.", MsgBoxStyle.Exclamation, Nothing, "")
                Return False
            ElseIf nm_Cena_MJ_Cizi.Value = 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Cena položky musí být uvedena.", MsgBoxStyle.Exclamation, Nothing, "")
                Return False
            ElseIf Produkt.EvidovatSerioveCisla(Polozka_Produkt1.IDPodprodukt) <> Produkt.EvidovatSerioveCisla(Polozka_Produkt2.IDPodprodukt) Then
                Ixleza.Controls.UI.MsgboxTranslated("Karty mají rozdílné nastavení 'Evidovat sériová čísla'. Převádět lze pouze mezi kartami, která mají toto nastavení stejné.", MsgBoxStyle.Exclamation, Nothing, "")
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Errors are reported but not rethrown, so the dialog still closes after a failed delete.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim sqlCom As New SqlClient.SqlCommand
        sqlCom.Connection = Connection
        Try
            sqlCom.CommandText = "DELETE DOKLADY_Prevody_Polozky WHERE ID=@ID"
            sqlCom.Parameters.AddWithValue("@ID", iID)
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(sqlCom)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Buttons only set DialogResult and close; saving, validation and deletion happen in the
        ' Closing handler based on this value.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        ' Retry saves exactly like OK; only the returned DialogResult differs for the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps the dialog open with the entered data so the user can correct it.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If iUlozitChyba Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
                If iUlozitChyba Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        ' Cancel performs no validation and writes nothing; an edited existing row keeps its
        ' stored values.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            'při zrušení nové položky se smaže i její záznam v databázi
            If AddNewMode = True Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles Leave, not ValueChanged: the total is recomputed when focus leaves the quantity,
    ''' e.g. 3 × 12.50 gives 37.50.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        nm_Cena_Celkem_Cizi.Value = nm_Cena_MJ_Cizi.Value * nmeMnozstvi.Value
    End Sub

    ''' <summary>
    ''' Leaving the unit price recomputes the total the same way, so a total typed by hand is
    ''' replaced the next time either field is left.
    ''' </summary>
    Private Sub nm_Cena_MJ_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        nm_Cena_Celkem_Cizi.Value = nm_Cena_MJ_Cizi.Value * nmeMnozstvi.Value
    End Sub

    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        nmeMnozstvi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.GotFocus
        nm_Cena_MJ_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.GotFocus
        nm_Cena_Celkem_Cizi.SelectAll()
    End Sub

    ''' <summary>
    ''' Up/Down/Enter move focus between the fields like rows of a grid.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                ' With different warehouses the target product is locked, so Up goes to the source
                ' product code instead.
                If iIDSkladCil <> iIDSkladZdroj Then
                    Me.Polozka_Produkt1.txt_KodZbozi.Focus()
                    Me.Polozka_Produkt1.txt_KodZbozi.SelectAll()
                Else
                    Me.Polozka_Produkt2.txt_KodZbozi.Focus()
                    Me.Polozka_Produkt2.txt_KodZbozi.SelectAll()
                End If
            Case Keys.Down 'posun o řádek dolů
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Return
                nm_Cena_MJ_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nmeMnozstvi.Focus()
            Case Keys.Down 'posun o řádek dolů
                nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Return
                nm_Cena_Celkem_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Down 'posun o řádek dolů
                nmeMnozstvi.Focus()
            Case Keys.Return
                ' In add-new mode Enter leads to Retry, otherwise to OK.
                If AddNewMode = True Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Ignored during construction; afterwards a new source product is mirrored to the locked
    ''' target when warehouses differ, and the stock-card data is refreshed.
    ''' </summary>
    Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer) Handles Polozka_Produkt1.ev_IDCahnge
        If Loaded = False Then Exit Sub

        If iIDSkladCil <> iIDSkladZdroj Then
            Polozka_Produkt2.IDPodprodukt = Polozka_Produkt1.IDPodprodukt

            nmeMnozstvi.SelectAll()
            nmeMnozstvi.Focus()
        Else
            Polozka_Produkt2.txt_KodZbozi.SelectAll()
            Polozka_Produkt2.txt_KodZbozi.Focus()
        End If
        GetSKInfo()
    End Sub

    ''' <summary>
    ''' The target product does not affect GetSKInfo, so only focus moves.
    ''' </summary>
    Private Sub Polozka_Produkt2_ev_IDCahnge(ByVal NewID As Integer) Handles Polozka_Produkt2.ev_IDCahnge
        If Loaded = False Then Exit Sub
        nmeMnozstvi.Focus()
        nmeMnozstvi.SelectAll()
    End Sub

    ''' <summary>
    ''' New rows start at the source product code, existing rows at the quantity; focus errors are
    ''' ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If AddNewMode = True Then
                Polozka_Produkt1.txt_KodZbozi.Focus()
            Else
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch
        End Try
    End Sub

#Region "Sklad - Sklad Cil"

    Private Sub CboSkladZdroj_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSkladZdroj.ValueChanged
        If Not Loaded Then Exit Sub

        ' The product control is given the newly selected warehouse before GetSKInfo reads the
        ' source card.
        If CboSkladZdroj.SelectedItem IsNot Nothing Then Polozka_Produkt1.IDSklad = CboSkladZdroj.SelectedItem.DataValue
        GetSKInfo()

    End Sub

    Private Sub CboSkladCil_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSkladCil.ValueChanged
        If Not Loaded Then Exit Sub

        ' Changing the target warehouse also calls GetSKInfo, which reloads price, availability
        ' and unit from the source card.
        If CboSkladCil.SelectedItem IsNot Nothing Then Polozka_Produkt2.IDSklad = CboSkladCil.SelectedItem.DataValue
        GetSKInfo()
    End Sub

    'Ziskani informace o dispozicnim mnozstvi po zmene skladu
    Private Sub GetSKInfo()
        Dim PrumernaCena As Double
        Dim SkladovaKarta_ID As Int32
        ' Without a source product group there is no card to read, so the fields keep their
        ' values.
        If Polozka_Produkt1.IDSkupina = -1 Then Return

        ' Unit price, available quantity and unit are all taken from the source stock card in the
        ' selected source warehouse, replacing any price entered by hand.
        SkladovaKarta_ID = SkladoveKarty.Karta.GetID(Polozka_Produkt1.IDPodprodukt, CInt(CboSkladZdroj.SelectedItem.DataValue), False)
        PrumernaCena = SkladoveKarty.Karta.Cena_Skladova(SkladovaKarta_ID)
        nm_Cena_MJ_Cizi.Value = PrumernaCena
        nmDispozice.Value = SkladoveKarty.Karta.MJZustatek(SkladovaKarta_ID).MJSkladem

        ' The unit combo is reset to the base unit of the source product group, replacing the
        ' previously selected unit.
        Core.NETCore.Ciselniky.Ciselnik.FillList(CiselnikType.MernaJednotka, Me.cboMJednotky, 1, Skupina.MernaJednotka_Zakladni(Polozka_Produkt1.IDSkupina), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
    End Sub


#End Region

End Class
