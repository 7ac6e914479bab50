' Runs the button and option logic of a wizard that creates supplier orders, whose steps are tabs
' of UltraTabControl1. SetTlacitka is the central routine that enables or disables options and
' sets the Prev and Next buttons; the checkbox, radio and tab handlers call it so the screen
' follows the current choices. BtnNext and BtnPrev only change the selected tab.
' SelectedTabChanging then checks the input or loads data for the target tab and can cancel the
' move, and SelectedTabChanged refreshes the buttons and calls Start when "VO" is reached. In
' empty-order mode, Next on any tab past the first creates the order at once and opens it.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinListView
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Core.infoControls
Imports Core.NETCore.UI
Imports System.Reflection
Imports Core.Shared.Tasks
Imports Core.Shared.WorldRegions

Partial Public Class Objednavka_Dodavatel_Pruvodce
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Recomputes enabled, checked and caption states from the current selections and the selected
    ''' tab index; it reads state and keeps none of its own, so it is safe to call repeatedly from
    ''' any handler. The blocks run in order, and the last block reads chkSamostatneObjednavky after
    ''' the empty-order block may have unchecked it.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            'nastavení konfigurace zobrazení
            If ChkObjSkladu.Checked = True Then
                ' Stock replenishment options (to minimum, to maximum, merge, warehouse list) are
                ' usable only while ordering for the warehouse is checked.
                OptDoplnitDo_Minima.Enabled = True
                OptDoplnitDo_Maxima.Enabled = True
                OptMaxPodMinim.Enabled = True
                ChkSloucit.Enabled = True
                lstSklady.Enabled = True
            Else
                OptDoplnitDo_Minima.Enabled = False
                OptDoplnitDo_Maxima.Enabled = False
                OptMaxPodMinim.Enabled = False
                ChkSloucit.Enabled = False
                lstSklady.Enabled = False
            End If

            If ChkObjOdberatelu.Checked = True Then
                OptObjOdber_Vsechny.Enabled = True
                OptObjOdber_Neobjednane.Enabled = True
            Else
                OptObjOdber_Vsechny.Enabled = False
                OptObjOdber_Neobjednane.Enabled = False
            End If

            ' Empty-order mode needs only the first step and one more tab, so any index above 0
            ' already counts as the end: Prev is disabled and Next becomes "Dokončit", which
            ' BtnNext_Click turns into creating the order.
            If OptPrazdna.Checked = True Then
                'volba prázdná objednávka
                If Me.UltraTabControl1.SelectedTab.Index > 0 Then
                    BtnPrev.Enabled = False
                    BtnNext.Enabled = True
                    BtnNext.Text = "Dokončit"


                    'schování samostatných objednávek
                    chkSamostatneObjednavky.Enabled = False
                    ' Unchecking it here means the last block of this method sees it unchecked,
                    ' re-enables chkRozdilovaObjednavkaDoklady and clears the warning.
                    chkSamostatneObjednavky.Checked = False
                Else
                    BtnPrev.Enabled = False
                    BtnNext.Enabled = True
                    BtnNext.Text = "Další"
                End If
            Else
                'průvodce tlačítka
                Dim IsFirst As Boolean = Me.UltraTabControl1.SelectedTab.Index = 0
                ' The tab at index Count - 2 is treated as the final step. With 7 tabs, indexes 1
                ' to 4 show "Další", index 5 shows "Dokončit", and index 6 matches none of the
                ' three cases, so the buttons keep their previous state.
                Dim IsLast As Boolean = Me.UltraTabControl1.SelectedTab.Index = Me.UltraTabControl1.Tabs.Count - 2
                Dim IsIn As Boolean = Me.UltraTabControl1.SelectedTab.Index < Me.UltraTabControl1.Tabs.Count - 2 And Me.UltraTabControl1.SelectedTab.Index > 0
                If IsFirst = True Then
                    BtnPrev.Enabled = False
                    BtnNext.Enabled = True
                    BtnNext.Text = "Další"
                ElseIf IsLast = True Then
                    BtnPrev.Enabled = True
                    BtnNext.Enabled = True
                    BtnNext.Text = "Dokončit"
                ElseIf IsIn = True Then
                    BtnPrev.Enabled = True
                    BtnNext.Enabled = True
                    BtnNext.Text = "Další"
                End If

                'zobrazení samostatných objednávek
                chkSamostatneObjednavky.Enabled = True


            End If

            'rozdílové objednávky
            If chkRozdilovaObjednavka.Checked = True Then
                lstObjednavkyOdecet.Enabled = True
                chkZobrazitVsechnyStrediska.Enabled = True
            Else
                lstObjednavkyOdecet.Enabled = False
                chkZobrazitVsechnyStrediska.Enabled = False
            End If

            'rozdílové objednávky podle dokladů
            If chkRozdilovaObjednavkaDoklady.Checked = True Then
                lstDoklady.Enabled = True
            Else
                lstDoklady.Enabled = False
            End If

            'výběr stř objednávek
            If chkVsechnaStrediska.Checked = True Then
                ' When all centres are chosen, the single-centre combo is disabled, so a stale
                ' selection in it cannot be edited while it is ignored.
                cboStrediskoObjednavek.Enabled = False
            Else
                cboStrediskoObjednavek.Enabled = True
            End If

            'zobrazení poznámky o nevolnosti souběhu
            If chkSamostatneObjednavky.Checked = True Then
                ' Separate orders per group and the document-based differential order cannot be
                ' combined, so the second is forced off and a warning explains why.
                chkRozdilovaObjednavkaDoklady.Enabled = False
                ' Unchecking it raises chkRozdilovaObjednavkaDoklady_CheckedChanged when the value
                ' actually changes, which re-enters this method with the new state.
                chkRozdilovaObjednavkaDoklady.Checked = False

                InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
                InfoLabel1.SetInfoText("Tuto volbu nelze použít pokud je nastaveno vytváření samostatných objednávek podle skupin.", 0)
            Else
                chkRozdilovaObjednavkaDoklady.Enabled = True
                InfoLabel1.ResetInfoText()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' These two handlers have no Handles clause, so they run only if wired up elsewhere; both just
    ''' refresh the button state.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub ChkObjOdberatelu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkObjOdberatelu.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub ChkObjSkladu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkObjSkladu.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        ' The empty-order shortcut applies only after the first tab, which matches where
        ' SetTlacitka shows "Dokončit" in that mode.
        If OptPrazdna.Checked = True And Me.UltraTabControl1.SelectedTab.Index > 0 Then
            ' The session info is built from the current session's centre and warehouse, so the
            ' new order belongs to where the user is logged in.
            Dim ssi As New Core.CurrentConnection.CurrentSessionInfo(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            ' Create takes the chosen supplier, the currency id taken from the combo's DataValue
            ' and the exchange rate from nm_Kurz. A positive result is the new order ID; anything
            ' else counts as failure.
            Dim ID As Integer = NETCore.Objednavky.Dodavatele.Objednavka.Create(ssi, AX_Zakaznik1.IDKontakt, CInt(CboMena.SelectedItem.DataValue), CDbl(nm_Kurz.Value), "")
            If ID > 0 Then
                'zavřít pruvodce
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
                ' The new order is opened after the wizard has closed with OK, passing this form
                ' as the owner.
                NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, ID)
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Objednávku se nepodařilo vytvořit.", MsgBoxStyle.Information, Nothing, "")
            End If
        Else
            ' From the "RO" tab, Next jumps straight to "VO" and skips any tabs between them;
            ' every other tab advances by one index. Either move still goes through
            ' SelectedTabChanging, which can cancel it.
            If Me.UltraTabControl1.SelectedTab.Key = "RO" Then
                UltraTabControl1.Tabs("VO").Selected = True
            Else
                'zobrazení další mapy
                UltraTabControl1.Tabs(Me.UltraTabControl1.SelectedTab.Index + 1).Selected = True
            End If
        End If
    End Sub

    Private Sub BtnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrev.Click
        ' Prev is disabled on the first tab by SetTlacitka, which keeps Index - 1 from going below
        ' 0 through the button.
        Me.UltraTabControl1.SelectedTab = Me.UltraTabControl1.Tabs(Me.UltraTabControl1.SelectedTab.Index - 1)
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OptPrazdna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptPrazdna.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptPruvodce_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptPruvodce.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' When the supplier changes, the currency list (code list 19) is refilled using the contact's
    ''' price-list currency, then the exchange rate is fetched for the selected currency with the
    ''' supplier usage type. Errors go to the common error handler.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        Try
            NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 2, Core.NETCore.Partneri.Partner.IDCurrencyPriceList(AX_Zakaznik1.IDKontakt), False, " ")
            'nast kurz
            nm_Kurz.Value = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.Dodavatel, CInt(CboMena.SelectedItem.DataValue), AX_Zakaznik1.IDKontakt).exRate
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub CboMena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMena.ValueChanged
        ' While Loaded is False the handler returns, so filling the combo during form setup does
        ' not fetch a rate; after that, each currency change overwrites nm_Kurz with a freshly
        ' fetched rate.
        If Loaded = False Then Exit Sub
        'nast kurz
        nm_Kurz.Value = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.Dodavatel, CInt(CboMena.SelectedItem.DataValue), AX_Zakaznik1.IDKontakt).exRate
    End Sub


    ''' <summary>
    ''' Fills lstObjednavkyOdecet with unresolved orders of type 2 for the selected supplier, newest
    ''' first. These are the candidates to subtract for a differential order. The wait cursor is
    ''' shown on this form and the main form for the duration of the query.
    ''' </summary>
    Private Sub NacistObjednavky()
        ' DoEvents before and after the cursor change lets the new cursor be painted before the
        ' blocking query starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Dim objednavkyReader As SqlClient.SqlDataReader = Nothing
        Dim SQLObjednavky As SqlCommand = Nothing
        Try
            lstObjednavkyOdecet.Items.Clear()
            ' The LEFT JOIN keeps orders that have no items; their Pocet is NULL. When the note is
            ' non-empty, the number is shown as "number (note)". The centre filter is added only
            ' when chkZobrazitVsechnyStrediska is unchecked.
            SQLObjednavky = New SqlCommand("SELECT     ID, " &
                                                "           CASE WHEN LEN(OBJEDNAVKY.Poznamka) > 0 THEN Cislo_Objednavky + ' (' + OBJEDNAVKY.Poznamka +')' ELSE Cislo_Objednavky END as Cislo_Objednavky, " &
                                                "           Datum, " &
                                                "           Datum_Odeslani, " &
                                                "           OBJEDNAVKY_Polozky.Pocet, " &
                                                "           Skupina_Objednavek " &
                                                "FROM       OBJEDNAVKY " &
                                                "           LEFT JOIN " &
                                                "           (SELECT Count(ID) as Pocet, ID_Objednavka FROM OBJEDNAVKY_Polozky with (nolock) GROUP BY ID_Objednavka) OBJEDNAVKY_Polozky " &
                                                "           ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka" &
                                                " WHERE      ID_Kontakt=@IDKontakt AND " &
                                                "           ID_Typ=" & 2 & " AND " &
                                                "           isnull(Je_Vyrizeno,0)=0 " & IIf(chkZobrazitVsechnyStrediska.Checked = False, " AND OBJEDNAVKY.ID_Stredisko=@IDStredisko", "") & " " &
                                                "ORDER BY   Datum Desc   " & " " _
                                                , NETCore.Database.Connection)
            SQLObjednavky.Parameters.AddWithValue("@IDKontakt", AX_Zakaznik1.IDKontakt)
            ' @IDStredisko is always added, even when the centre filter was left out of the SQL
            ' text.
            SQLObjednavky.Parameters.AddWithValue("@IDStredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            objednavkyReader = SQLObjednavky.ExecuteReader()
            While objednavkyReader.Read
                ' The item key is the order ID as text, so the checked items carry the IDs of the
                ' orders picked for subtraction.
                Dim I As New Infragistics.Win.UltraWinListView.UltraListViewItem(objednavkyReader("ID").ToString)
                lstObjednavkyOdecet.Items.Add(I)
                I.Value = Trim(objednavkyReader("Cislo_Objednavky") & "")
                I.SubItems(1).Value = Database.cStringDate(objednavkyReader("Datum"), "dd.MM.yyyy HH:mm", "<není>")
                I.SubItems(2).Value = Database.cStringDate(objednavkyReader("Datum_Odeslani"), "dd.MM.yyyy HH:mm", "<není>")
                ' Val of an empty string gives 0, so an order with no items shows "Položky: 0".
                I.SubItems(3).Value = "Položky: " & Val(objednavkyReader("Pocet") & "")
                I.SubItems(4).Value = Trim(objednavkyReader("Skupina_Objednavek") & "")
                ' Orders dated today, meaning the same year, month and day as Now, go into group
                ' "1H" and all others into "OLD". An order at 08:00 today lands in "1H", and one
                ' from yesterday at 23:59 lands in "OLD".
                If Year(CDate(objednavkyReader("Datum"))) = Now.Year And Month(CDate(objednavkyReader("Datum"))) = Now.Month And DateAndTime.Day(CDate(objednavkyReader("Datum"))) = Now.Day Then
                    I.Group = lstObjednavkyOdecet.Groups("1H")
                Else
                    I.Group = lstObjednavkyOdecet.Groups("OLD")
                End If
            End While
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' The reader and command are closed in Finally, so they are released even when the
            ' query or the filling of the list fails.
            If SQLObjednavky IsNot Nothing Then Database.Close(objednavkyReader, SQLObjednavky)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Fills lstDoklady with documents of type 1 and kinds 1, 6 or 15 that are not signed at level
    ''' 5 and are dated within the last year. Each must have at least one item with a positive
    ''' received quantity that is marked for receipt into stock but not yet received. The inner JOIN
    ''' drops documents without such items.
    ''' </summary>
    Private Sub NacistDoklady()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            lstDoklady.Items.Clear()
            Dim SQLObjednavky As New SqlCommand("SELECT     DOKLADY.ID , " &
                                                "           DOKLADY_CIS_Druhy.Zkratka as DruhDokladu, " &
                                                "           DOKLADY.Cislo_Dokladu , " &
                                                "           DOKLADY.Cislo_Interni , " &
                                                "           v_KONTAKTY_Nazev.Nazev as Dodavatel, " &
                                                "           DOKLADY.Datum , " &
                                                "           DOKLADY.Datum_Vytvoreni, " &
                                                "           Polozky.Pocet " &
                                                "FROM       (SELECT * FROM DOKLADY with (nolock) WHERE ID_DruhDokladu=" & 1 & " OR ID_DruhDokladu=" & 6 & " OR ID_DruhDokladu=" & 15 & ") DOKLADY " &
                                                "           JOIN " &
                                                "           (SELECT Count(ID) as Pocet, ID_Doklad FROM (SELECT * FROM DOKLADY_Polozky with (nolock) Where Mnozstvi_Prijem > 0.0 and isnull(PrijmoutNaSklad,0)=1 and isnull(PrijmutoNaSklad,0)=0) DOKLADY_Polozky GROUP BY ID_Doklad) Polozky " &
                                                "           ON DOKLADY.ID=Polozky.ID_Doklad " &
                                                "           LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " &
                                                "           LEFT JOIN v_KONTAKTY_Nazev ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID" &
                                                " WHERE      ID_TypDokladu=" & 1 & " AND " &
                                                "           isnull(Podpis_LEVEL5,0)=0 " &
                                                "           AND Polozky.Pocet>0 AND Datum>Dateadd(Year,-1,GetDate()) " &
                                                "ORDER BY   Datum Desc    " _
                                                , NETCore.Database.Connection)
            Dim objednavkyReader As SqlClient.SqlDataReader = SQLObjednavky.ExecuteReader()
            While objednavkyReader.Read
                ' The first column holds the kind abbreviation, and Tag keeps the document ID for
                ' later use.
                Dim I As ListViewItem = lstDoklady.Items.Add(Trim(objednavkyReader("DruhDokladu") & ""))
                I.Tag = objednavkyReader("ID")
                ' Six placeholder subitems are added so that indexes 1 to 6 exist (index 0 is the
                ' item text itself) before the real values are written into them.
                I.SubItems.Add("1")
                I.SubItems.Add("2")
                I.SubItems.Add("3")
                I.SubItems.Add("4")
                I.SubItems.Add("5")
                I.SubItems.Add("6")
                I.SubItems(1).Text = objednavkyReader("Cislo_Interni") & ""
                I.SubItems(2).Text = objednavkyReader("Cislo_Dokladu") & ""
                I.SubItems(3).Text = objednavkyReader("Dodavatel") & ""
                I.SubItems(4).Text = Database.cStringDate(objednavkyReader("Datum"), "dd.MM.yyyy HH:mm", "<není>")
                I.SubItems(5).Text = Database.cStringDate(objednavkyReader("Datum_Vytvoreni"), "dd.MM.yyyy HH:mm", "<není>")
                ' The item count goes through Val so that a NULL count shows as 0 rather than
                ' failing.
                I.SubItems(6).Text = CStr(Val(objednavkyReader("Pocet") & ""))
            End While
            Database.Close(objednavkyReader, SQLObjednavky)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        ' The buttons are refreshed after every tab change, because their state depends on the
        ' selected index.
        SetTlacitka()
        ' Arriving on "VO" by any route, Next, the RO shortcut or a direct click, triggers Start.
        If e.Tab.Key = "VO" Then Start()
    End Sub

    ''' <summary>
    ''' Runs before the target tab becomes active: it either blocks the move by setting e.Cancel or
    ''' loads that tab's data, so the list is filled by the time the tab is shown.
    ''' </summary>
    Private Sub UltraTabControl1_SelectedTabChanging(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles UltraTabControl1.SelectedTabChanging
        Select Case e.Tab.Key
            Case "DOD"

            Case "TO"
                'výběr dodavatele
                If AX_Zakaznik1.IDKontakt < 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Dodavatel je povinný.", MsgBoxStyle.Information, Nothing, "")
                    AX_Zakaznik1.TxtHledatFirmu.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
            Case "OO"

            Case "ROD"
                ' The documents and the open orders are reloaded on each entry to their tab, so
                ' they reflect the current supplier.
                NacistDoklady()
            Case "RO"
                NacistObjednavky()
            Case "VO"
                ' A differential order needs at least one checked order to subtract; otherwise the
                ' wizard stays on its current tab.
                If chkRozdilovaObjednavka.Checked = True AndAlso lstObjednavkyOdecet.CheckedItems.Count = 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Nejsou vybrány žádné objednávky dodavatele k vytvoření rozdílové objednávky.", MsgBoxStyle.Information, Nothing, "")
                    e.Cancel = True
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub chkRozdilovaObjednavka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRozdilovaObjednavka.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkRozdilovaObjednavkaDoklady_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRozdilovaObjednavkaDoklady.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkVsechnaStrediska_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVsechnaStrediska.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkZobrazitVsechnyStrediska_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZobrazitVsechnyStrediska.CheckedChanged
        ' Changing the centre scope reloads the list at once, which also clears any orders already
        ' checked in it.
        NacistObjednavky()
    End Sub

End Class
