' Loads a stock issue document's header row from DOKLADY_Prijemky into the form and hands its ID
' to the customer, recipient, item, deleted-item and notes controls, then decides whether the
' document may still be edited. The constructor registers the "pmTools" menu, stores the ID and
' mode, and calls Reinit. Reinit runs Nacist first, because its locking checks read the date
' Nacist puts in DTDatum. Nacist works out the currency pair and exchange rate once and passes
' them to the item control and to NacistCastky. Loaded is False only while Reinit is running.
Partial Public Class Vydejka
    Inherits Ixleza.Controls.IForm

#Region "Class attributes and properties"

    ''' <summary>
    ''' Cleared at the start of Reinit and set again at its end, so it is False only while the form
    ''' is being filled.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' When True, Nacist takes the date, user, warehouse and cost centre from the current session
    ''' and server instead of the stored row, and shows a temporary series number.
    ''' </summary>
    Dim AddNewMode As Boolean = False

    Private iID As Integer = -1
    ''' <summary>
    ''' Branch ID read from the row; it is kept only when the selected transport is a Zasilkovna
    ''' service, otherwise it is reset to -1.
    ''' </summary>
    Private iIDDopravaPoddoprava As Integer = -1

    ''' <summary>
    ''' The currency fields keep their defaults only until Nacist overwrites them from the row,
    ''' where -1 means no stored value.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iKurz As Double = 1

#End Region

#Region "Class methods"
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim itm As Ixleza.Controls.IFormMainBarCustomMenu
        ' The item must be added under the key "pmTools" before Reinit runs, because Nacist looks
        ' it up by that key to show the document number.
        itm = New Ixleza.Controls.IFormMainBarCustomMenu()
        With itm
            .DropDownMenuKey = "pmTools"
            .Text = ""
            .IsDropDown = True
            .Key = "pmTools"
            .Visible = True
        End With
        IFormMainBar1.CustomMenus.Add(itm)

        ' Must be set before Reinit, which loads everything by this ID.
        iID = ID
        Me.AddNewMode = AddNewMode

        ' zobrazeni stavajiciho formulare
        Reinit()

        ' Checked after Reinit and separately from it: without right 489 the date picker stays
        ' disabled and shows a lock icon, whatever the document state.
        Dim bPravo As Boolean = Core.NETCore.Users.AccessRightManager.OveritOpravneni(489, False)
        If bPravo = False Then
            DTDatum.Enabled = False
            DTDatum.Appearance.Image = My.Resources.Secure16
        Else
            DTDatum.Enabled = True
            DTDatum.Appearance.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reinicializuje jiz zobrazeny formulare
    ''' </summary>
    Private Sub Reinit()
        Loaded = False

        ' nacist data objednavky
        Nacist()
        ' Lock checks run in order (missing right 362, cancelled document, printed document when
        ' print locking is on, locked period) and only the first match applies. The right-362
        ' branch disables only OK. The other lock branches also make the partner, items, billing
        ' tab, rate button and note read-only.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(362, False) = False Then
            BtnOK.Enabled = False
            IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", Translator.LocalizedString(1167), Core.IxlezaInfoPanel.LabelTypes.Locked, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
        Else
            If core.NETCore.Warehouse.Vydejka.IsStornoDocumentSimple(iID) Then
                IxlezaInfoPanel1.InitInfoPanel("STORNO", "Skladový doklad je stornován a nelze provádět žádné úpravy.", Core.IxlezaInfoPanel.LabelTypes.Storno, core.CurrentConnection.mdCurrent.User.IsSupervisor)

                CtlOdberatel1.IsReadOnly = True
                CtlPrijemce1.IsReadOnly = True
                AX_Vydejka_Polozky1.Enabled = False
                BtnOK.Enabled = False
                tpc5.Enabled = False         'Fakturacni info
                btnZmenitKurz.Enabled = False
                TxtPoznamka.ReadOnly = True
            Else
                If core.NETCore.Warehouse.Vydejka.Tisknuto(iID) And core.Setting.SettingForSkladProdukty.UzamknoutDokladPoTisku Then
                    IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", "Výdejka/dodací list je vytištěn a nelze v ní provádět změny.", Core.IxlezaInfoPanel.LabelTypes.Storno, IIf(core.CurrentConnection.mdCurrent.User.IsSupervisor Or core.NETCore.Users.AccessRightManager.OveritOpravneni(373, False), True, False))

                    CtlOdberatel1.IsReadOnly = True
                    CtlPrijemce1.IsReadOnly = True
                    AX_Vydejka_Polozky1.Enabled = False
                    BtnOK.Enabled = False
                    tpc5.Enabled = False
                    btnZmenitKurz.Enabled = False
                    TxtPoznamka.ReadOnly = True
                Else
                    ' Uses the date Nacist loaded, which in add mode is the server date.
                    If Core.Periody.Overovani.Uzamceno(CDate(DTDatum.Value)) Then
                        IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", "Výdejka/dodací list se nacházní v uzamčeném období a nelze v ní provádět změny.", Core.IxlezaInfoPanel.LabelTypes.Storno, IIf(core.CurrentConnection.mdCurrent.User.IsSupervisor Or core.NETCore.Users.AccessRightManager.OveritOpravneni(373, False), True, False))

                        CtlOdberatel1.IsReadOnly = True
                        CtlPrijemce1.IsReadOnly = True
                        AX_Vydejka_Polozky1.Enabled = False
                        BtnOK.Enabled = False
                        tpc5.Enabled = False
                        btnZmenitKurz.Enabled = False
                        TxtPoznamka.ReadOnly = True
                    Else
                        BtnOK.Enabled = True
                        IxlezaInfoPanel1.CloseInfoPanel()
                    End If
                End If
            End If

        End If
        Loaded = True
    End Sub

    ''' <summary>
    ''' Nacte data do formulare
    ''' </summary>
    Private Sub Nacist()

        ' DoEvents on both sides of the cursor change lets the wait cursor appear before the
        ' blocking database work starts.
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' Declared outside Try so the Catch block can close it if loading fails part-way.
        Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
        Try
            'Nacteni odberatele
            CtlOdberatel1.Nacist(iID, ctlOdberatel.TableEnum.DOKLADY_Prijemky)
            'Nacteni prijemce
            CtlPrijemce1.Nacist(iID, ctlPrijemce.TableEnum.DOKLADY_Prijemky)

            'Nacteni zahlavi dokladu z tabulky DOKLADY_Prijemky
            Dim sCommand As New System.Data.SqlClient.SqlCommand("SELECT   * " & _
                                                                 "FROM DOKLADY_Prijemky with (nolock) " & _
                                                                 "WHERE ID=@ID", core.NETCore.Database.Connection)
            sCommand.Parameters.AddWithValue("@ID", iID)
            reader = sCommand.ExecuteReader
            ' If no row matches, the header fields stay empty, but the rights checks, notes,
            ' amounts and buttons below still run.
            If reader.Read Then
                If AddNewMode = True Then
                    IFormMainBar1.CustomMenus("pmTools").Text = core.NETCore.DocumentSeries.Series.GetTemporarySeries(core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, core.NETCore.DocumentSeries.Enums.DocumentType.VydejkaDodaciList)
                    DTDatum.Value = core.DateTime.ServerDateTime.ServerDate
                    lblVydal.Text = core.CurrentConnection.mdCurrent.User.UserName
                    lblSklad.Text = core.NETCore.Warehouse.Sklady.Name(core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                    lblStredisko.Text = core.NETCore.Strediska.Stredisko.Nazev(core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
                    DT_Doruceni.Value = Now()

                    'Naplneni Druhu Vydeje
                    core.NETCore.Warehouse.UI.FillListOfDruhVydeje(CboDruhVydeje, 1, False) 'Naplneni ListBoxu s DruhVydeje
                Else
                    ' Appending "" turns a DBNull into an empty string before Trim, so a number
                    ' "V1 " with its date gives "V1 | <date>".
                    TextDescription = Trim(reader!Cislo & "") & " | " & Trim(reader!Datum & "")
                    IFormMainBar1.CustomMenus("pmTools").Text = Trim(reader!Cislo & "")
                    LblInterniCislo.Text = Trim(reader!Cislo & "")
                    DTDatum.Value = reader!Datum
                    lblVydal.Text = core.NETCore.Users.User.JmenoUzivatele(Val(reader!ID_Uzivatel & ""), "")
                    lblSklad.Text = core.NETCore.Warehouse.Sklady.Name(Val(reader!ID_Sklad & ""), True)
                    lblStredisko.Text = core.NETCore.Strediska.Stredisko.Nazev(Val(reader!ID_Stredisko & ""), True)
                    DT_Doruceni.Value = reader!Datum_Expedice

                    'Naplneni Druhu Vydeje
                    core.NETCore.Warehouse.UI.FillListOfDruhVydeje(CboDruhVydeje, Val(reader!ID_DruhVydeje & ""), False) 'Naplneni ListBoxu s DruhVydeje
                End If

                'Nacte se pouze jednou na zacatku, ale protoze tahle data potrebuje vice contextovych menu, tak si to ulozim v `kompatibilni` forme pro vsechny
                iIDMena = Val(reader!ID_Mena & "")
                iIDMenaCizi = Val(reader!ID_Mena_Cizi & "")
                iKurz = core.NETCore.Database.cSysnum(reader!Kurz & "")
                ' Only an explicit -1 triggers these fallbacks, because Val of an empty string (a
                ' NULL column) gives 0. Example: ID_Mena -1 becomes the default currency, and
                ' ID_Mena_Cizi -1 becomes the supplier's currency, or the home currency if that ID
                ' is below 1.
                If iIDMena = -1 Then iIDMena = core.NETCore.WorldRegions.Currency.Currency.ID
                If iIDMenaCizi = -1 Then
                    iIDMenaCizi = core.NETCore.Partneri.Partner.Currency(Val(reader!ID_Dodavatel & "")).ID
                    If iIDMenaCizi < 1 Then iIDMenaCizi = iIDMena
                End If
                ' A stored rate of 0 is replaced by 1, so the foreign amount equals the home
                ' amount.
                If iKurz = 0 Then iKurz = 1

                'Naplneni pomoci tridy
                core.NETCore.Dopravy.Doprava.ListOfDopravniSluzby(CboDoprava, Val(reader!ID_Doprava & ""), False, False, False, Core.NETCore.Payments.Enums.PaymentTypes.All, " ", False)
                ' Read after the transport list is filled, because the check below uses the
                ' transport now selected.
                iIDDopravaPoddoprava = Val(reader!ID_Doprava_Poddoprava & "")

                'U zasilkovny naplnit pobocky
                If core.NETCore.Dopravy.Doprava.IsZasilkovna(CboDoprava.SelectedItem.DataValue) Then
                    core.NETCore.Dopravy.Doprava.ListOfZasilkovnaBranches(cboDopravaPoddoprava, iIDDopravaPoddoprava)
                    cboDopravaPoddoprava.Enabled = True
                Else
                    ' For other carriers the list holds one disabled "---" entry with value -1,
                    ' matching the reset branch ID.
                    iIDDopravaPoddoprava = -1
                    cboDopravaPoddoprava.Items.Clear()
                    cboDopravaPoddoprava.Items.Add(-1, "---")
                    cboDopravaPoddoprava.SelectedIndex = 0
                    cboDopravaPoddoprava.Enabled = False
                End If

                ' The payment list is limited by the payment type of the partner in ID_Dodavatel.
                core.NETCore.Partneri.UI.FillListOfPaymentOptions(CboFormaUhrady, Val(reader!ID_FormaUhrady & ""), core.NETCore.Partneri.Partner.PaymentType(Val(reader!ID_Dodavatel & "")), -1, "")

                TxtPoznamka.Text = Trim(reader!Poznamka & "")

                ' Both flags are stored as 1 for checked; any other value leaves the box
                ' unchecked.
                If Val(reader!Expedovat_sNecim & "") = 1 Then ChkPoslatSNecim.Checked = True Else ChkPoslatSNecim.Checked = False
                ' ChkInterni must be set before the item and deleted-item controls load, because
                ' both receive its Checked value.
                If Val(reader!Je_Interni & "") = 1 Then ChkInterni.Checked = True Else ChkInterni.Checked = False


                'Nacteni hlavnich polozek dokladu z tabulky POL_DOKLADU1, vcetne ceny
                AX_Vydejka_Polozky1.Nacist(iID, CtlOdberatel1.IDOdberatel, CtlPrijemce1.IDPrijemce, -1, ChkInterni.Checked, iIDMena, iIDMenaCizi, iKurz) 'Naplneni polozek

                'Nacteni odstranenych hlavnich polozek 
                CtlDeletedItems1.Nacist(iID, CtlOdberatel1.IDOdberatel, -1, ChkInterni.Checked)

                chkZapujcka.Checked = IIf(Val(reader!Zapujcka & "") = 1, True, False)
                DTZapujcka.Value = reader!ZapujckaDatum

                ' Nacteni druhu objednavky odeslani
                Core.NETCore.Objednavky.Odberatele.UI.FillListOfOrderTypes(cboDruhObjednavky, Val(reader!ID_OdeslaniZpusob & ""))

            End If
            ' Closes the reader on the normal path; the Catch block closes it when an exception is
            ' thrown first.
            core.NETCore.Database.Close(reader, sCommand)

            ' Rights are applied after loading so that the filled lists stay visible but cannot be
            ' changed.
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(368, False) = False Then Me.ChkInterni.Enabled = False
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(201100, False) = False Then
                Me.CboDruhVydeje.Enabled = False
                Me.CboDruhVydeje.Appearance.Image = My.Resources.Secure16
            End If

            'poznámky
            Notes1.Nacist(Me.iID, core.IO.Files.Enums.AttachDocType.Vydejka)

            'kurz, měna, atd..
            NacistCastky()

            Set_Tlacitka()

        Catch ex As Exception
            ' Closes the reader only if it was opened and is still open, then reports the error.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' Outside the Try, so the cursor is restored after both a successful load and a handled
        ' error.
        Application.DoEvents()
        Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Amounts are fetched again by document ID rather than summed from the grid; a rate of 25.5
    ''' shows as "(Kurz: 25.5000)".
    ''' </summary>
    Private Sub NacistCastky()
        lblKurz.Text = "(Kurz: " & Format(iKurz, "#0.0000") & ")"
        lblMena.Text = core.NETCore.WorldRegions.Currency.Currency(iIDMena).Zkratka
        lblMaCizi.Text = core.NETCore.WorldRegions.Currency.Currency(iIDMenaCizi).Zkratka
        lblCastka.Text = Format(core.NETCore.Warehouse.Vydejka.Castka(iID), "# ### ##0.00")
        lblCastkaCizi.Text = Format(core.NETCore.Warehouse.Vydejka.CastkaCizi(iID), "# ### ##0.00")
    End Sub

#End Region

End Class
