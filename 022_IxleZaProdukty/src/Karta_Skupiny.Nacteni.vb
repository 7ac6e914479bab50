' Fills a product card form from one SKLAD_Produkty row chosen by ID, or clears it to defaults
' when AddNewMode is set. After the row is read, child controls load their own data for the same
' ID. Archive and manager-lock status then decide which editors stay enabled. SetAvailability does
' this by walking the control tree and enabling or disabling controls by their AccessibleName. The
' wait cursor is shown on both the form and the main window for the whole load and is always
' restored at the end.
Imports Core.NETCore.UserInterface
Imports Infragistics.Win

Partial Public Class Karta_Skupiny
	Inherits Ixleza.Controls.IForm

#Region " Nacteni "


    ''' <summary>
    ''' Loads everything shown on the card for Me.ID. Field values come first, then child controls,
    ''' then edit rights, then Set_Tlacitka, so the buttons reflect the final enabled state.
    ''' </summary>
    Private Sub Nacist()
        ' The DoEvents calls around the cursor change let the wait cursor paint before the
        ' blocking database work starts.
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            If Not AddNewMode Then
                ' The NOLOCK hint lets the read proceed without waiting for locks held by other
                ' transactions on this row.
                Dim SQL_Select As New SqlClient.SqlCommand("SELECT * FROM SKLAD_Produkty with (nolock) where ID=@ID", Core.NETCore.Database.Connection)
                SQL_Select.Parameters.AddWithValue("@ID", ID)
                Dim Reader As SqlClient.SqlDataReader = SQL_Select.ExecuteReader
                Try
                ' If no row matches the ID, the editors keep whatever they held before, but the
                ' child controls below still load.
                If Reader.Read Then
                    ' Concatenating with "" turns a DBNull column into an empty string before
                    ' Trim, so a NULL code shows as blank instead of throwing.
                    Me.TxtKodZbozi.Text = Trim(Reader("Kod_Zbozi") & "")
                    Me.txtOECislo.Text = Trim(Reader("Kod_OE") & "")
                    ' The Tag keeps the numeric name ID. Val of an empty or NULL column gives 0,
                    ' and that 0 is also what the name and structure lookups below receive.
                    Me.TxtNazev.Tag = Val(Reader("ID_Nazev") & "")
                    Me.TxtNazev.Text = Core.NETCore.Produkty.Nazev.Nazev(CInt(Val(Reader("ID_Nazev") & "")), False)
                    Me.lblZarazaniNazvu.Text = Core.NETCore.Produkty.Nazev.Struktura(CInt(Val(Reader("ID_Nazev") & "")), "\")
                    ' Builds one audit line in the form "Zavedl: name (date) | Změnil: name
                    ' (date)". The empty-string arguments are the fallback passed to the name and
                    ' date helpers.
                    Me.lblZavedl.Text = "Zavedl: " & Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(Reader("ID_Vytvoril") & "")), "") & " (" & Core.NETCore.Database.cStringDate(Reader("Datum_Vytvoreni"), "dd.MM.yyyy HH:mm", "") & ") | " & "Změnil: " & Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(Reader("ID_Zmenil") & "")), "") & " (" & Core.NETCore.Database.cStringDate(Reader("Datum_Aktualizace"), "dd.MM.yyyy HH:mm", "") & ")"
                    Me.txtNazev2.Text = Trim(Reader("Nazev_2") & "")
                    Me.TxtNazev3.Text = Trim(Reader("Nazev_3") & "")
                    Me.TxtPopis.Text = Trim(Reader("Popis") & "")
                    Me.CtlBarCode1.BarCode = Trim(Reader("CarovyKod") & "")

                    Me.txtTecDocNumber.Text = Trim(Reader("TecDoc_Kod") & "")
                    Me.txtTecDocBrand.Text = Trim(Reader("TecDoc_BrandName") & "")
                    Me.txtTecDocBrandID.Text = Val(Reader("TecDoc_BrandID") & "")

                    ' Each unit combo is refilled from the unit code list, with the stored unit ID
                    ' preselected. New mode below passes -1 instead.
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Ciselnik.enumTypCiselníku.MJednotka, Cbo_MJednotka_Zakladni, 1, CInt(Val(Reader("ID_MJ_Zakladni") & "")), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Ciselnik.enumTypCiselníku.MJednotka, Cbo_MJednotka_Nakupni, 1, CInt(Val(Reader("ID_MJ_Nakupni") & "")), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Ciselnik.enumTypCiselníku.MJednotka, Cbo_MJednotka_Prodejni, 1, CInt(Val(Reader("ID_MJ_Prodejni") & "")), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                    Me.nmMinOrder.Value = Core.NETCore.Database.cSysnum(Reader("MinOrderMJ") & "")
                    Me.nmQuantityMJ.Value = Core.NETCore.Database.cSysnum(Reader("QuantityMJ") & "")

                    ' Flags count as set only when the stored value is exactly 1. Any other value,
                    ' including NULL (Val("") = 0), leaves the box unchecked.
                    Me.chkExportCenikSkupin.Checked = IIf(Val(Reader("ExportCenik_Skupiny") & "") = 1, True, False)
                    Me.chkExportCenikProdukty.Checked = IIf(Val(Reader("ExportCenik_Produkty") & "") = 1, True, False)
                    Me.chkUseSystemName.Checked = IIf(Val(Reader("UseSystemName") & "") = 1, True, False)
                    Me.txtEshop.Text = Trim(Reader("Eshop_Popis") & "")

                    ' An individual pre-posting account is loaded only when UCT_Predkontace is 1.
                    ' Otherwise the account editor gets an all-zero account string.
                    If Val(Reader("UCT_Predkontace") & "") = 1 Then
                        Me.Ucet_Zaklad.Init(Reader("UCT_Predkontace_Ucet") & "")
                        Me.chkIndivPredkontace.Checked = True
                    Else
                        Me.Ucet_Zaklad.Init("000-000-000000-000")

                        Me.chkIndivPredkontace.Checked = False
                    End If

                    If Val(Reader("TecDoc_Locked") & "") = 1 Then
                        Me.chkUzamknoutTecDoc.Checked = True
                    Else
                        Me.chkUzamknoutTecDoc.Checked = False
                    End If

                    Me.chkSkrytEshop.Checked = IIf(Val(Reader("Eshop_Hide") & "") = 1, True, False)
                    Me.txtIdentifA.Text = Trim(Reader("IdentifA") & "")
                    Me.txtIdentifB.Text = Trim(Reader("IdentifB") & "")
                    Me.txtIdentifC.Text = Trim(Reader("IdentifC") & "")
                    Me.chkNovinka.Checked = IIf(Val(Reader("IsNew") & "") = 1, True, False)
                    Me.DTNovinkaDo.Value = Reader("IsNewDate")
                    Me.chkVyprodej.Checked = IIf(Val(Reader("Vyprodej") & "") = 1, True, False)
                    Me.DTVyprodej.Value = Reader("VyprodejDatum")

                    Me.chbIsInXmlFeed.Checked = IIf(Val(Reader("IsInXmlFeed") & "") = 1, True, False)
                    Me.ChkVyrobniCisla.Checked = IIf(Val(Reader("EvidovatVyrobniCisla") & "") = 1, True, False)
                    Me.txtProductQuality.Text = Trim(Reader("Quality") & "")

                    Me.chkProdatJakoSadu.Checked = IIf(Val(Reader("SetSell") & "") = 1, True, False)
                    Me.chkPocitatCenu.Checked = IIf(Val(Reader("SetCountPrice") & "") = 1, True, False)
                    Me.ChkIndicCenyExtra.Checked = IIf(Val(Reader("ExtraIndivCeny") & "") = 1, True, False)

                    ' The VAT combo is filled with the product's stored rate selected. New mode
                    ' takes its default from the product settings.
                    Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(Cbo_SazbaDPH, CInt(Val(Reader("ID_SazbaDPH") & "")))

                    Me.nm_Vaha.Value = Core.NETCore.Database.cSysnum(Reader("DINFO_Vaha") & "")

                    Me.txtCelniSazebnik.Text = Trim(Reader("CelniKod") & "")
                    Me.txtZemePuvodu.Text = Trim(Reader("ITS_OriginCountry") & "")
                    Me.nmSpotrebniDan.Value = Core.NETCore.Database.cSysnum(Reader("SpotrebniDan") & "")
                    Me.lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

                    ' The bonus-point values are fetched by ID through separate Skupina calls
                    ' rather than from this reader.
                    Me.chkIndivBodovaHodnota.Checked = Core.NETCore.Produkty.Skupina.BonusovySystem_IndividualniHodnota(Me.ID)
                    Me.nmBodovaHodnotaFaktura.Value = Core.NETCore.Produkty.Skupina.BonusovySystem_BodovaHodnotaFaktura(Me.ID)
                    Me.nmBodovaHodnotaDobropis.Value = Core.NETCore.Produkty.Skupina.BonusovySystem_BodovaHodnotaDobropis(Me.ID)
                    Me.nmBodovaHodnotaNakup.Value = Core.NETCore.Produkty.Skupina.BonusovySystem_BodovaHodnotaNakup(Me.ID)

                End If
                Finally
                ' The reader and command are closed in Finally, so they are released even if one
                ' of the assignments above throws.
                Core.NETCore.Database.Close(Reader, SQL_Select)
                End Try
                ' Products and images are loaded only for an existing record. In new mode these
                ' two controls are left as they are.
                Me.ctlProdukty.Nacist(Me.ID)

                Me.AX_Obrazky1.Nacist(ID)

            Else
                ' New mode blanks the main text editors. Tag -1 marks that no name and no TecDoc
                ' brand have been chosen yet.
                Me.TxtKodZbozi.Text = ""
                Me.TxtNazev.Text = ""
                Me.TxtNazev.Tag = -1
                Me.txtNazev2.Text = ""
                Me.TxtPopis.Text = ""
                Me.CtlBarCode1.BarCode = ""
                Me.txtTecDocBrand.Text = ""
                Me.txtTecDocBrand.Tag = -1

                Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Ciselnik.enumTypCiselníku.MJednotka, Cbo_MJednotka_Zakladni, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Ciselnik.enumTypCiselníku.MJednotka, Cbo_MJednotka_Nakupni, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Ciselnik.enumTypCiselníku.MJednotka, Cbo_MJednotka_Prodejni, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                Core.NETCore.Accounting.VAT.UI.FillListOfVATTaxes(Cbo_SazbaDPH, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)

                Me.txtEshop.Text = ""

                Me.txtProductQuality.Text = ""
            End If

            ' A quantity of 0, whether from a new card or a stored 0, becomes 1. For example, a
            ' row with QuantityMJ NULL gives cSysnum("") and then is set to 1 here.
            If Me.nmQuantityMJ.Value = 0 Then
                Me.nmQuantityMJ.Value = 1
            End If

            ' These three child controls load in both modes, using Me.ID as it stands.
            Me.CtlCenySkupin1.Nacist(Me.ID)
            Me.Kusovnik1.Nacist(Me.ID)
            Me.CtlSkupinaEAN1.Nacist(Me.ID)


            ' RIGHTS
            If Not Core.NETCore.Produkty.Skupina.Archived(ID) Then
                ' Archiving takes priority over the manager lock. Either one disables the
                ' "Editors" controls and shows an info panel. "Editors_Admin" controls always
                ' follow the current user's supervisor flag, whatever the lock state.
                If Core.NETCore.Produkty.Skupina.LockedByManager(ID) = False Then
                    Me.IxlezaInfoPanel1.CloseInfoPanel()
                    Me.SetAvailability(Me, True, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                Else
                    Me.IxlezaInfoPanel1.InitInfoPanel("Karta je uzamčena pro editaci.", "Změny v kartě mohou provádět pouze její manažeři nebo správci.", Core.IxlezaInfoPanel.LabelTypes.ltInformation, False)
                    Me.SetAvailability(Me, False, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                End If
            Else
                Me.IxlezaInfoPanel1.InitInfoPanel("Karta je archivována.", "V kartě nelze provádět změny.", Core.IxlezaInfoPanel.LabelTypes.ltInformation, False)
                Me.SetAvailability(Me, False, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
            End If

            ' The manager label is filled after the rights check and holds the name of the user
            ' returned by IDManager for this ID.
            Me.lblManager.Text = Core.NETCore.Users.User.JmenoUzivatele(Core.NETCore.Produkty.Skupina.IDManager(ID), "")

            Set_Tlacitka()
        Catch errMessageOnError As Exception
            ' Errors are passed to the common handler. The cursor reset below sits outside the
            ' Try, so it runs whether loading succeeded or failed.
            Core.NETCore.UI.ErrorHandler.HandleErr(errMessageOnError, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

#End Region

#Region " Procedura povolujici dana pole pro editaci"
    ''' <summary>
    ''' Walks the control tree depth first. Children of a container are processed before the
    ''' container's own AccessibleName is checked. Only controls named "Editors" or "Editors_Admin"
    ''' change state. All others keep their current Enabled value, although disabling a tagged
    ''' container also blocks the controls inside it.
    ''' </summary>
    Private Sub SetAvailability(ByVal Control As System.Windows.Forms.Control, ByVal EditorsEnabled As Boolean, ByVal EditorsAdminEnabled As Boolean)
        Dim Ctrl As Control
        For Each Ctrl In Control.Controls
            ' The recursion reaches controls nested in panels and tabs, not just the direct
            ' children of the form.
            If Ctrl.Controls.Count > 0 Then
                Call SetAvailability(Ctrl, EditorsEnabled, EditorsAdminEnabled)
            End If
            If Ctrl.AccessibleName = "Editors" Then Ctrl.Enabled = EditorsEnabled
            If Ctrl.AccessibleName = "Editors_Admin" Then Ctrl.Enabled = EditorsAdminEnabled
        Next
    End Sub
#End Region


End Class
