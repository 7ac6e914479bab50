' Edits the header of one OBJEDNAVKY row and hosts the item grid control that edits its lines. The
' constructor loads the row through Nacist, then locks the form if the user lacks right 386.
' Nacist sets Loaded afterwards, so the change handlers ignore events raised by the first load.
' The row is either a supplier order or an inter-warehouse order, chosen from its Meziskladova
' column. Changes to partner, currency or rate reload the items, and item edits recompute the
' totals and write them through UlozitCenu. Closing with OK validates and saves, while cancelling
' a new order deletes the row and its items.
Imports Core.NETCore
Imports Core.Shared.WorldRegions
Imports Core.NETCore.Objednavky.Dodavatele
Imports Core.NETCore.Database
Imports Core.NETCore.Partneri
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.NETCore.Ciselniky
Imports Ixleza.Controls
Imports Core

Public Class ObjednavkaDodavatel

    ''' <summary>
    ''' Holds a contact ID (-1 by default) and an enabled flag (True by default).
    ''' </summary>
    Public Class ZakTemp
        Property IDKontakt As Integer = -1
        Property Enabled As Boolean = True
    End Class

    ''' <summary>
    ''' True while the order has not yet been given its final number. Nacist still reads the row by
    ''' ID and Ulozit only updates it, so the OBJEDNAVKY row must already exist in this mode too.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor has finished its first Nacist, so the handlers below skip
    ''' events raised while the controls are first filled. It remains True afterwards, so later
    ''' calls to Nacist do run those handlers.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set by Nacist from the Meziskladova column. It is passed to every item reload and lets
    ''' ValidateForm accept an order without a supplier.
    ''' </summary>
    Private iMeziskladova As Boolean = False
    ''' <summary>
    ''' Source warehouse of an inter-warehouse order, read by Nacist and passed on to the item grid.
    ''' It stays -1 for supplier orders.
    ''' </summary>
    Private iIDSkladZdroj As Integer = -1
    ''' <summary>
    ''' Reset to False at the start of Ulozit and set True only after every write has succeeded.
    ''' Callers check it because Ulozit reports errors itself and does not rethrow them.
    ''' </summary>
    Private Ulozeno As Boolean = False

    Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' The order must be loaded before the permission check, because DisableControls only
        ' switches off controls and does not stop them being filled.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        Me.AddNewMode = AddNewMode
        Nacist()
        ' Without right 386 the info panel shows a lock, and only the partner control, OK and
        ' change-supplier buttons are disabled. Its unlock click re-enables them through
        ' EnableControls.
        If Users.AccessRightManager.OveritOpravneni(386) = False Then
            Me.IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", "Nemáte oprávnění k provádění změn v objednávce.", Core.IxlezaInfoPanel.LabelTypes.Warning, CurrentConnection.mdCurrent.User.IsSupervisor)
            DisableControls()
        End If
        ' Set only here, after the initial load, so handlers fired while Nacist filled the
        ' controls did nothing.
        Loaded = True

    End Sub

    Private Sub DisableControls()
        Me.ctlPartner1.Enabled = False
        Me.BtnOK.Enabled = False
        Me.btnZmenitDodavatele.Enabled = False

    End Sub
    Private Sub EnableControls()
        Me.ctlPartner1.Enabled = True
        Me.BtnOK.Enabled = True
        Me.btnZmenitDodavatele.Enabled = True

    End Sub

    Private Sub Nacist()

        ' The whole form is disabled while loading and re-enabled in Finally, so it comes back
        ' even if the load throws.
        Me.Enabled = False

        Dim cmd As New SqlClient.SqlCommand("SELECT * from OBJEDNAVKY with (nolock) where ID=" & Me.ID, Database.Connection)
        Dim dr As SqlClient.SqlDataReader = Nothing

        Try

            ' Only supervisors may change the cost centre. The list itself is filled later from
            ' the row or the session.
            If CurrentConnection.mdCurrent.User.IsSupervisor Then
                Me.cboStredisko.Enabled = True
            Else
                Me.cboStredisko.Enabled = False
            End If

            dr = cmd.ExecuteReader

            If dr.Read Then

                ' Appending "" turns a DBNull column into an empty string, and Val of that is 0. A
                ' NULL Meziskladova therefore counts as a supplier order, just like 0.
                If Val(dr.Item("Meziskladova") & "") = 0 Then
                    iMeziskladova = False

                    Me.ctlPartner1.IDKontakt = Val(dr.Item("ID_Kontakt") & "")
                    Me.tbSupplier.Tabs(0).Selected = True

                    Me.ICaptionEditForm1.Description = "Objednávka u dodavatele"

                Else
                    iMeziskladova = True

                    ' Inter-warehouse orders show their source cost centre and warehouse instead
                    ' of a supplier, and select the second tab.
                    Me.lblStrediskoZdroj.Text = Strediska.Stredisko.Nazev(Val(dr.Item("ID_StrediskoZdroj") & ""))
                    Me.lblSkladZdroj.Text = Warehouse.Sklady.Name(Val(dr.Item("ID_SkladZdroj") & ""))
                    iIDSkladZdroj = Val(dr.Item("ID_SkladZdroj") & "")

                    Me.tbSupplier.Tabs(1).Selected = True
                    Me.ICaptionEditForm1.Description = "Meziskladová objednávka"
                End If
                ' The mode caption set above is replaced in both branches. An existing order shows
                ' its number, a new one shows a temporary series number from the session, and a
                ' new order also shows the current time and user.
                If Not AddNewMode Then
                    Me.ICaptionEditForm1.Description = Trim(dr.Item("Cislo_Objednavky") & "")
                    Me.LblDatumZavedeni.Text = Format(dr.Item("Datum"), "dddd dd.MM.yyyy HH:mm")
                    Me.LblUzivatel.Text = Users.User.JmenoUzivatele(Val(dr.Item("ID_Uzivatel") & ""))
                    Strediska.UI.FillListOfStrediska(Me.cboStredisko, Val(dr.Item("ID_Stredisko") & ""))
                Else
                    Me.ICaptionEditForm1.Description = DocumentSeries.Series.GetTemporarySeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, DocumentSeries.Enums.DocumentType.IO_Suppliers)
                    Me.LblDatumZavedeni.Text = Format(Now, "dddd dd.MM.yyyy HH:mm")
                    Me.LblUzivatel.Text = CurrentConnection.mdCurrent.User.UserName
                    Strediska.UI.FillListOfStrediska(Me.cboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                End If

                Me.TxtObjedDodavatel.Text = Trim(dr.Item("Cislo_Objednavky_Odberatele") & "")

                Me.TxtPoznamka.Text = Trim(dr.Item("Poznamka") & "")

                Me.lblSkupina.Text = Trim(dr.Item("Skupina_Objednavek") & "")

                ' Setting ChkOdeslano below fires its CheckedChanged handler. Loaded is False
                ' during the first load, so that handler only calls Set_Tlacitka and does not
                ' default the send date.
                Me.DT_Termin.Value = dr.Item("Termin")
                If Val(dr.Item("Je_Odeslano") & "") = 1 Then
                    Me.ChkOdeslano.Checked = True
                Else
                    Me.ChkOdeslano.Checked = False
                End If

                NETCore.Ciselniky.Ciselnik.FillList(EnumCiselniky.ptk_ZpusobOdeslani, Me.CboZpusobOdeslani, 1, Val(dr.Item("ID_OdeslaniZpusob") & ""), True, " ")

                Me.DT_Odeslani.Value = dr.Item("Datum_Odeslani")

                If Val(dr.Item("Je_Vyrizeno") & "") = 1 Then
                    Me.Chk_Closed.Checked = True
                Else
                    Me.Chk_Closed.Checked = False
                End If

                NETCore.Ciselniky.Ciselnik.FillList(EnumCiselniky.ptk_MenyHranice, Me.CboMena, 2, Val(dr.Item("ID_MenaCizi") & ""), False, " ")
                Me.nm_Kurz.Value = cSysnum(dr.Item("Kurz") & "")
                Me.nmCastkaCizi.Value = cSysnum(dr.Item("Castka_Cizi") & "")
                Me.nmCastkaNase.Value = cSysnum(dr.Item("Castka") & "")
                ' The home currency label always comes from the main trading currency setting, not
                ' from the row.
                Me.LblMenaNase.Text = NETCore.Ciselniky.Ciselnik.GetItem(Setting.SettingForMenaKurz.HlavniObchodniMena, 2)

                ' 1 in SupplierHoldBO checks the box, and any other value, including NULL, clears
                ' it.
                Me.chkBO.Checked = IIf(Val(dr.Item("SupplierHoldBO") & "") = 1, True, False)

            End If

            ' Runs even when no row was read. The item grid receives the partner, home and foreign
            ' currency, rate, inter-warehouse flag and source warehouse that were just loaded.
            Me.Synaptic_Objednavky_Vydane_Polozky1.Nacist(Me.ID, ctlPartner1.IDKontakt, Setting.SettingForMenaKurz.HlavniObchodniMena, Me.CboMena.SelectedItem.DataValue, Me.nm_Kurz.Value, iMeziskladova, iIDSkladZdroj)
            ' A new order with no items gets one empty goods line, which also satisfies
            ' ValidateForm's non-empty check.
            If Me.Synaptic_Objednavky_Vydane_Polozky1.Grd.Rows.Count = 0 And AddNewMode Then
                Synaptic_Objednavky_Vydane_Polozky1.Add(Synaptic_Objednavky_Vydane_Polozky.io_TypPolozky.io_Zbozi)
            End If

            ' Enables or clears the sending fields to match ChkOdeslano.
            Me.Set_Tlacitka()

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        Finally
            Database.Close(dr, cmd)
            ' Runs in Finally, after Set_Tlacitka, so an order already sent by EDI has its sending
            ' fields disabled even if Set_Tlacitka just enabled them.
            GetEDIInfo()
            Me.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Writes the header back. Zakazka is cleared, and Odeslani, ID_Pripad and ID_FormaUhrady are
    ''' always written as -1. ID_Mena is always the main trading currency. Errors are reported, not
    ''' rethrown; Ulozeno tells callers whether the save succeeded.
    ''' </summary>
    Sub Ulozit()

        ' Cleared first, so a failure at any step below leaves Ulozeno False.
        Ulozeno = False

        Try

            Dim TemporaryCode As String = ""
            ' The final series number is requested only for a new order. After a successful save
            ' it becomes the caption, and later saves write the caption instead.
            If AddNewMode = True Then
                TemporaryCode = Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, NETCore.DocumentSeries.Enums.DocumentType.IO_Suppliers).Number
            End If

            Dim cmd As New SqlClient.SqlCommand("UPDATE OBJEDNAVKY SET ID_Kontakt=" & Me.ctlPartner1.IDKontakt & ", " &
                                                "Cislo_Objednavky=@CisloObjednavky, " &
                                                "Cislo_Objednavky_Odberatele=@CisloObjednavkyOdberatele, " &
                                                "ID_Stredisko=" & Me.cboStredisko.SelectedItem.DataValue & ", " &
                                                "SupplierHoldBO=" & IIf(Me.chkBO.Checked, 1, 0) & ", " &
                                                "Poznamka=@Poznamka, " &
                                                "Zakazka='" & "" & "', " &
                                                "Termin=" & cSQLDat(Me.DT_Termin.Value) & ", " &
                                                "Odeslani=-1, " &
                                                "Je_Odeslano=" & IIf(Me.ChkOdeslano.Checked, 1, 0) & ", " &
                                                "Datum_Odeslani=" & cSQLDat(Me.DT_Odeslani.Value) & ", " &
                                                "ID_OdeslaniZpusob=" & Me.CboZpusobOdeslani.SelectedItem.DataValue & ", " &
                                                "ID_Mena=" & Setting.SettingForMenaKurz.HlavniObchodniMena & ", " &
                                                "ID_MenaCizi=" & Me.CboMena.SelectedItem.DataValue & ", " &
                                                "ID_Pripad=" & -1 & ", " &
                                                "ID_FormaUhrady=" & -1 & ", " &
                                                "Castka_Cizi=" & cSQLnum(Me.nmCastkaCizi.Value) & ", " &
                                                "Castka=" & cSQLnum(Me.nmCastkaNase.Value) & ", " &
                                                "Kurz=" & cSQLnum(Me.nm_Kurz.Value) & " " &
                                               "WHERE  ID=" & Me.ID, Database.Connection)
            ' Order number, supplier's order number and note go in as parameters. Every other
            ' value is built into the statement text.
            cmd.Parameters.AddWithValue("@CisloObjednavky", IIf(AddNewMode, TemporaryCode, Me.ICaptionEditForm1.Description) & "")
            cmd.Parameters.AddWithValue("@CisloObjednavkyOdberatele", Me.TxtObjedDodavatel.Text & "")
            cmd.Parameters.AddWithValue("@Poznamka", Me.TxtPoznamka.Text & "")

            cmd.ExecuteNonQuery()
            Database.Close(cmd)

            ' The closed flag is written through Objednavka.Uzavreno after the UPDATE, not as part
            ' of it. If the UPDATE throws, this line is not reached.
            Objednavka.Uzavreno(Me.ID) = Me.Chk_Closed.Checked

            ' Shows the final number only after the database holds it.
            If AddNewMode Then Me.ICaptionEditForm1.Description = TemporaryCode
            Ulozeno = True

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        End Try

    End Sub

    ''' <summary>
    ''' Writes only the three amount columns. Item edits can therefore keep the totals in the
    ''' database current without saving the other header fields the user may still be changing.
    ''' </summary>
    Private Sub UlozitCenu()

        Try

            Dim cmd As New SqlClient.SqlCommand("UPDATE OBJEDNAVKY SET Castka_Cizi=" & Database.cSQLnum(Me.nmCastkaCizi.Value) & ", " &
                                                "Castka=" & Database.cSQLnum(Me.nmCastkaNase.Value) & ", " &
                                                "Kurz=" & Database.cSQLnum(Me.nm_Kurz.Value) & " " &
                                               "WHERE  ID=" & Me.ID, Database.Connection)


            cmd.ExecuteNonQuery()
            Database.Close(cmd)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try


    End Sub

    ''' <summary>
    ''' Sending date and method are editable only while ChkOdeslano is checked. Unchecking clears
    ''' the date, so the next Ulozit writes cSQLDat(Nothing) for Datum_Odeslani.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Me.ChkOdeslano.Checked = True Then
            Me.DT_Odeslani.Enabled = True
            Me.CboZpusobOdeslani.Enabled = True
        Else
            Me.DT_Odeslani.Enabled = False : Me.DT_Odeslani.Value = Nothing
            Me.CboZpusobOdeslani.Enabled = False
        End If

    End Sub

    Private Sub ChkOdeslano_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOdeslano.CheckedChanged

        ' When the user ticks the box and no date is set, the date defaults to now. During the
        ' first load Loaded is False and the loaded date is kept.
        If Loaded Then
            If Me.ChkOdeslano.Checked = True And Me.DT_Odeslani.Value Is Nothing Then
                Me.DT_Odeslani.Value = Now
            End If
        End If
        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Prints the order. A new order must be saved first, and in edit mode a confirmed print dialog
    ''' also marks the order as sent.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If AddNewMode Then
            If MsgBoxTranslated("Objednávka není uložena. Uložit objednávku ?", vbYesNo) = vbYes Then

                Ulozit()
                ' If saving failed, nothing is printed and the order stays in add-new mode.
                If Not Ulozeno Then Return
                ' Leaving add-new mode means a later Cancel no longer deletes the order. The next
                ' Ulozit then writes the number already in the caption rather than requesting
                ' another one.
                Me.AddNewMode = False

                Printing.UI.PrintDialog(CntrEnums_sAttach_Object.sao_Obj_Order_Dodavatel, Me.ID.ToString, "Objednávka k dodavateli", Me, Me.ctlPartner1.IDKontakt)

            End If
        Else
            ' Only when PrintDialog returns True is the order marked sent, given a send date if it
            ' has none, and saved again.
            If Printing.UI.PrintDialog(CntrEnums_sAttach_Object.sao_Obj_Order_Dodavatel, Me.ID.ToString, "Objednávka k dodavateli", Me, Me.ctlPartner1.IDKontakt) Then
                Me.ChkOdeslano.Checked = True
                If Me.DT_Odeslani.Value Is Nothing Then
                    Me.DT_Odeslani.Value = Now
                End If
                Ulozit()
            End If
        End If

    End Sub

    Private Function ValidateForm() As Boolean
        ' -1 means no supplier is selected. Inter-warehouse orders need no supplier.
        If Me.ctlPartner1.IDKontakt = -1 And iMeziskladova = False Then
            MsgBoxTranslated("V objednávce musí být určen zákazník.", vbInformation)
            Return False
        End If
        ' Counts grid rows, including the empty line Nacist adds to new orders.
        If Me.Synaptic_Objednavky_Vydane_Polozky1.Grd.Rows.Count = 0 Then
            MsgBoxTranslated("Objednávka neobsahuje žádné položky.", vbInformation)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Removes a new order that was cancelled. Link rows and deduction rows are deleted first,
    ''' through joins on OBJEDNAVKY_Polozky, then the items, then the header. Deleting the items
    ''' earlier would leave those joins matching nothing.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand("DELETE OBJEDNAVKY_Polozky_Vazby FROM OBJEDNAVKY_Polozky INNER JOIN OBJEDNAVKY_Polozky_Vazby" & vbTab & "ON OBJEDNAVKY_Polozky_Vazby.ID_Polozka=OBJEDNAVKY_Polozky.ID WHERE OBJEDNAVKY_Polozky.ID_Objednavka=" & Me.ID, Database.Connection)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE OBJEDNAVKY_Polozky_Odecty FROM OBJEDNAVKY_Polozky INNER JOIN OBJEDNAVKY_Polozky_Odecty" & vbTab & "ON OBJEDNAVKY_Polozky_Odecty.ID_PolozkaObjednavky=OBJEDNAVKY_Polozky.ID WHERE OBJEDNAVKY_Polozky.ID_Objednavka=" & Me.ID, Database.Connection)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE OBJEDNAVKY_Polozky WHERE ID_Objednavka=" & Me.ID, Database.Connection)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE OBJEDNAVKY WHERE ID=" & Me.ID, Database.Connection)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Frm_Objednavka_Vydana_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' With OK, the form stays open if validation or saving fails. ValidateForm shows its own
        ' message, and Ulozit reports its own error.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If Not Ulozeno Then
                    e.Cancel = True
                    Return
                End If
            Else
                e.Cancel = True
                Return
            End If
        End If
        ' Only a new order that was cancelled is deleted. An existing order keeps whatever
        ' UlozitCenu has already written for item edits.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel And AddNewMode = True Then
            DeleteOnCancelNew()
        End If

        ' This acts only when closing with OK. A positive intermediary ID makes the intermediary
        ' replace the supplier directly in the database.
        Dim IDProstredniciNew As Integer = Partner.IDProstrednik(Me.ctlPartner1.IDKontakt)
        If IDProstredniciNew > 0 And Me.DialogResult = Windows.Forms.DialogResult.OK Then
            MsgBoxTranslated("Tento dodavatel se objednává přes prostředníka: " & vbNewLine & vbNewLine & "Prostředník: " &
                             Partner.Nazev(IDProstredniciNew) & vbNewLine & vbNewLine & "Dodavatel bude zaměně za prostředníka.", vbInformation)
            Objednavka.ZmenitDodavatele(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.ID, IDProstredniciNew)
        End If

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when the supplier contact changes. The currency list is reset to the partner's
    ''' price-list currency, and the items are reloaded for the new contact.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer)
        If Not Loaded Then Return

        Core.NETCore.Ciselniky.Ciselnik.FillList(EnumCiselniky.ptk_MenyHranice, Me.CboMena, 2, Partner.IDCurrencyPriceList(ctlPartner1.IDKontakt), False, " ")
        Me.Synaptic_Objednavky_Vydane_Polozky1.Nacist(Me.ID, IDKontakt, Setting.SettingForMenaKurz.HlavniObchodniMena, Me.CboMena.SelectedItem.DataValue, Me.nm_Kurz.Value, iMeziskladova, iIDSkladZdroj)
        ' The delivery term is added as days. For example, a 3-day term
        ' gives now + 3 days.
        Me.DT_Termin.Value = Now.AddDays(Core.NETCore.Partneri.Dodavatel.Dodavatel.DeliveryTermDays(IDKontakt))

    End Sub

    Private Sub CboMena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMena.ValueChanged

        ' Ignored during the first load. Later reloads by Nacist do reach this handler.
        If Not Loaded Then Return

        ' The items are reloaded with the old rate first. Assigning the new rate below raises
        ' nm_Kurz_ValueChanged, which reloads them again if the value actually changes.
        Me.Synaptic_Objednavky_Vydane_Polozky1.Nacist(Me.ID, ctlPartner1.IDKontakt, Setting.SettingForMenaKurz.HlavniObchodniMena, Me.CboMena.SelectedItem.DataValue, Me.nm_Kurz.Value, iMeziskladova, iIDSkladZdroj)

        Try

            ' The rate is looked up for the selected partner and the new currency. If the lookup
            ' throws, the current rate is left as it is.
            Me.nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.SelectedPartner, Me.CboMena.SelectedItem.DataValue, ctlPartner1.IDKontakt).exRate

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Every rate change reloads the items so that their prices follow the new rate.
    ''' </summary>
    Private Sub nm_Kurz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Kurz.ValueChanged

        If Not Loaded Then Return

        Me.Synaptic_Objednavky_Vydane_Polozky1.Nacist(Me.ID, ctlPartner1.IDKontakt, Setting.SettingForMenaKurz.HlavniObchodniMena, Me.CboMena.SelectedItem.DataValue, Me.nm_Kurz.Value, iMeziskladova, iIDSkladZdroj)

    End Sub

    ''' <summary>
    ''' Raised by the item grid after an edit, with the current item count.
    ''' </summary>
    Private Sub Synaptic_Objednavky_Vydane_Polozky1_event_OnEdit(ByVal ItemsCount As Integer) Handles Synaptic_Objednavky_Vydane_Polozky1.OnEdit

        If Not Loaded Then Return

        ' Once the order has any items, currency and rate become read-only. They become editable
        ' again when the count drops to 0.
        If ItemsCount > 0 Then
            Me.nm_Kurz.ReadOnly = True
            Me.CboMena.ReadOnly = True
        Else
            Me.nm_Kurz.ReadOnly = False
            Me.CboMena.ReadOnly = False
        End If

        ' Sums the discounted line totals of this order. With no items, GROUP BY with HAVING
        ' returns no row, so ExecuteScalar has no value to pass to cSysnum.
        Dim cmd As New SqlClient.SqlCommand("SELECT SUM(isnull(Cena_Celkem_PoSleve,0)) as Castka FROM OBJEDNAVKY_Polozky GROUP BY  ID_Objednavka HAVING ID_Objednavka=" & Me.ID, Database.Connection)
        Me.nmCastkaCizi.Value = cSysnum(cmd.ExecuteScalar)

        ' RateDivide chooses how the rate converts the foreign total into the home currency. For
        ' example, 100 at rate 25 gives 2500 when multiplying and 4 when dividing.
        If Setting.SettingForMenaKurz.RateDivide = False Then
            Me.nmCastkaNase.Value = Me.nmCastkaCizi.Value * Me.nm_Kurz.Value
        Else
            Me.nmCastkaNase.Value = Me.nmCastkaCizi.Value / Me.nm_Kurz.Value
        End If

        Database.Close(cmd)

        ' The new totals are stored at once. The EDI panel is then refreshed, because the edit may
        ' have changed which items are locked.
        UlozitCenu()
        GetEDIInfo()
    End Sub

    Private Sub btnSendEDI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendEDI.Click
        NETCore.EDI.EDIOnline.GetInterface.OnlineExportOrder(Me, Me.ID, Me.ctlPartner1.IDKontakt)
    End Sub

    ''' <summary>
    ''' Sets the EDI panel from the header's EDISent column. A sent order shows the lock image,
    ''' enables state checking and disables the sending fields and the supplier's order number. An
    ''' unsent order shows the panel only if the supplier supports EDI.
    ''' </summary>
    Private Sub GetEDIInfo()


        Dim cmd As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT * FROM OBJEDNAVKY with (nolock) WHERE ID=" & Me.ID
            dr = cmd.ExecuteReader
            If dr.Read Then
                If Val(dr.Item("EDISent") & "") > 0 Then
                    Me.pnEDIAvailable.Visible = True
                    Me.imgEDIInfo.Visible = False
                    Me.imgEDILock.Visible = True
                    ' A sent order can still be sent again while any of its items are unlocked.
                    ' For example, with 5 items of which 2 have EDILocked 0 or NULL, the count is
                    ' 2, so the button stays enabled and the text reports a partial send.
                    If HaveNoEDISentItems() = True Then
                        Me.btnSendEDI.Enabled = True
                        Me.lblEDIInfo.Text = "Některé položky objednávky jsou odeslány prostřednictvím systému EDI (odeslal:" & _
                        Users.User.JmenoUzivatele(Val(dr.Item("EDISentUserID") & "")) & ", datum: " & _
                        Format(dr.Item("EDISentDate"), "dd.MM.yyyy HH:mm") & ")"
                    Else
                        Me.btnSendEDI.Enabled = False
                        Me.lblEDIInfo.Text = "Objednávka je odeslána prostřednictvím systému EDI (odeslal:" & _
                          Users.User.JmenoUzivatele(Val(dr.Item("EDISentUserID") & "")) & ", datum: " & _
                          Format(dr.Item("EDISentDate"), "dd.MM.yyyy HH:mm") & ")"
                    End If
                    Me.btnVerifyState.Enabled = True
                    Me.ChkOdeslano.Enabled = False
                    Me.DT_Odeslani.Enabled = False
                    Me.CboZpusobOdeslani.Enabled = False
                    Me.TxtObjedDodavatel.Enabled = False
                Else
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIAvailability(Me.ctlPartner1.IDKontakt) = True Then
                        Me.pnEDIAvailable.Visible = True
                    Else
                        Me.pnEDIAvailable.Visible = False
                    End If
                    Me.imgEDIInfo.Visible = True
                    Me.imgEDILock.Visible = False
                    Me.btnSendEDI.Enabled = True
                    Me.btnVerifyState.Enabled = False
                    Me.lblEDIInfo.Text = "Objednávka zatím nebyla odeslána prostřednictvím systému EDI"
                End If
            End If
            dr.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(dr, cmd)
        End Try

    End Sub

    'Indicates if order has items that are not yet locked by EDI sending
    Private Function HaveNoEDISentItems() As Boolean
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "SELECT Count(ID) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=" & Me.ID & " AND isnull(EDILocked,0)=0 "
            ' Any error is reported and treated as "no unlocked items", which disables sending and
            ' shows the fully-sent text.
            Return IIf(Val(cmd.ExecuteScalar & "") > 0, True, False)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Return False
        Finally
            Database.Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Only shows a message and does not query the supplier.
    ''' </summary>
    Private Sub btnVerifyState_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerifyState.Click
        MsgBoxTranslated("Systém dodavatele nepodporuje tuto funkci.", vbInformation)
    End Sub

    Private Sub btnPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrilohy.Click
        Core.NETCore.DMS.UI.ShowFiles(Me.ID, Core.IO.Files.Enums.AttachDocType.IO_Suppliers)
    End Sub

    Private Sub btnZmenitDodavatele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmenitDodavatele.Click
        ' A value of 0 or less means no new supplier was chosen, and nothing happens.
        Dim IDKontaktNew As Integer = Partner.GetNew.List()
        If IDKontaktNew > 0 Then
            If Objednavka.ZmenitDodavatele(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.ID, IDKontaktNew) = True Then
                MsgBoxTranslated("Změna dodavatele je provedena.", vbInformation)
                ' A successful change of supplier reloads the whole form from the database.
                Me.Nacist()
            End If
        End If
    End Sub

    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        EnableControls()
    End Sub
    ''' <summary>
    ''' When a child form closes with OK, the order is reloaded so that it shows any changes made
    ''' there. Other results leave the form unchanged.
    ''' </summary>
    Private Sub ObjednavkaDodavatel_ChildClose(ByRef f As IForm, r As System.Windows.Forms.DialogResult) Handles Me.ChildClose
        Select Case r
            Case Windows.Forms.DialogResult.OK
                Nacist()

        End Select

    End Sub

End Class
