' Lists, for one supplier and the current session's centre, the customer basket items and open
' customer-order lines that reserve that supplier's goods, and lets the user open, move or delete
' them. The constructor stores the supplier ID and calls Nacist, which builds one UNION query,
' loads it into the grid and then calls Set_Tlacitka to enable the toolbar buttons. The hidden
' OzveSe column is the shared marker: basket rows carry their basket state, and order lines carry
' the fixed value -2. Set_Tlacitka, the toolbar handler and OnEdit all branch on that marker.
' Every action that changes data ends by calling Nacist to reload the grid.
Imports Core
Imports Ixleza.Controls

Public Class frmRezervaceDodavatel
    ''' <summary>
    ''' Supplier whose goods are listed; it stays -1 until the constructor assigns it, and every
    ''' query branch filters on it.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Stores the supplier before calling Nacist, because the query needs it; the grid is therefore
    ''' filled before the form is shown. ShowConfirmNutton only controls whether the base form shows
    ''' its accept button.
    ''' </summary>
    Public Sub New(ByVal IDDodavatel As Integer, ByVal ShowConfirmNutton As Boolean)
        InitializeComponent()

        iIDDodavatel = IDDodavatel
        AcceptButtonVisible = ShowConfirmNutton
        Nacist()
    End Sub
    ''' <summary>
    ''' Rebuilds the query from the current toggle state and the session centre, then reloads the
    ''' grid; it runs at construction, on refresh, on the expired toggle and after each change.
    ''' </summary>
    Private Sub Nacist()
        Try

            Dim SQL As String = ""
            ' Reads the ViewExpired toolbar toggle now, so the expired filter matches the toggle's
            ' state at the moment of loading.
            Dim ViewExpired As Boolean = CType(Me.UltraToolbarsManager1.Tools("ViewExpired"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked

            ' The form's description shows the supplier's abbreviation and name joined by a dash.
            Me.TextDescription = NETCore.Partneri.Partner.ZkratkaDodavatele(iIDDodavatel) & "-" & NETCore.Partneri.Partner.Nazev(iIDDodavatel)

            ' Three SELECTs with the same column order are joined by UNION, so identical rows
            ' collapse into one. Translated labels have their quotes doubled so they can sit
            ' inside SQL literals. Branch one lists waiting basket items. Branch two lists basket
            ' reservations, with expired ones only when the toggle is on, and its quantity is
            ' requested plus ordered, e.g. 2 + 3 = 5. Branch three lists customer-order lines
            ' whose remaining quantity is positive, e.g. 10 − 6 delivered − 1 cancelled = 3. For
            ' inter-warehouse orders, Odberatel shows the source centre and warehouse instead of
            ' the contact.
            SQL = "SELECT         SKLAD_Kosik.ID as ID, " & _
                    "						Skupiny.ID as ID_Skupina, " & _
                    "						SKLAD_Kosik.OzveSe, " & _
                    "						'" & TSaver.TranslateObject("Položka košíku").Replace("'", "''") & "' as Typ , " & _
                    "						Skupiny.Kod_Zbozi , " & _
                    "						Skupiny.TecDoc_BrandName as Vyrobce , " & _
                    "						isnull(SKLAD_CIS_Nazvy.Nazev,'') + isnull(Skupiny.Nazev_2,'') as Nazev , " & _
                    "						SKLAD_Kosik.Datum , " & _
                    "						SKLAD_Kosik.Mnozstvi_Pozadavek as Mnozstvi ,  " & _
                    "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                    "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                    "						NULL as ValidTo " & _
                    "FROM				SKLAD_Kosik with (nolock) " & _
                    "						JOIN " & _
                    "						SKLAD_Produkty with (nolock) ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " & _
                    "						LEFT JOIN " & _
                    "						SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent  = Skupiny.ID " & _
                    "						LEFT JOIN " & _
                    "						SKLAD_CIS_Nazvy  with (nolock) ON SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev " & _
                    "						LEFT JOIN " & _
                    "						v_KONTAKTY_Nazev ON SKLAD_Kosik.ID_Zakaznik=v_KONTAKTY_Nazev.ID " & _
                    "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                    "WHERE          ISNULL(SKLAD_Kosik.ID_Stav, 0) <> 2 AND  " & _
                    "						ISNULL(SKLAD_Kosik.Mnozstvi_Pozadavek, 0) > 0 AND " & _
                    "						isnull(IS_Deleted,0)=0 AND " & _
                    "						isnull(Nerezervovat,0)=0 AND  " & _
                    "						isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.WaitForAnswer & " AND  " & _
                    "						SKLAD_Produkty.ID_Dodavatel = " & iIDDodavatel & " AND SKLAD_Kosik.ID_Stredisko=" & _
                    CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                    "UNION          " & _
                    "SELECT        SKLAD_Kosik.ID, " & _
                    "						Skupiny.ID as ID_Skupina, " & _
                    "						SKLAD_Kosik.OzveSe, " & _
                    "						'" & TSaver.TranslateObject("Rezervace v košíku").Replace("'", "''") & "' as Typ , " & _
                    "						Skupiny.Kod_Zbozi , " & _
                    "						Skupiny.TecDoc_BrandName as Vyrobce , " & _
                    "						isnull(SKLAD_CIS_Nazvy.Nazev,'') + isnull(Skupiny.Nazev_2,'') as Nazev , " & _
                    "						SKLAD_Kosik.Datum , " & _
                    "						isnull(SKLAD_Kosik.Mnozstvi_Pozadavek,0.0) + isnull(SKLAD_Kosik.Mnozstvi_Objednavka,0.0) as Mnozstvi ,  " & _
                    "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                    "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                    "						Datum_Rezervace as ValidTo " & _
                    "FROM				SKLAD_Kosik with (nolock) " & _
                    "						JOIN " & _
                    "						SKLAD_Produkty with (nolock) ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " & _
                    "						LEFT JOIN " & _
                    "						SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent  = Skupiny.ID " & _
                    "						LEFT JOIN " & _
                    "						SKLAD_CIS_Nazvy  with (nolock) ON SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev " & _
                    "						LEFT JOIN " & _
                    "						v_KONTAKTY_Nazev ON SKLAD_Kosik.ID_Zakaznik=v_KONTAKTY_Nazev.ID " & _
                    "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                    "WHERE           isnull(SKLAD_Kosik.ID_Stav, 0) <> 2 AND  " & _
                    "						isnull(SKLAD_Kosik.Mnozstvi_Pozadavek,0.0) + isnull(SKLAD_Kosik.Mnozstvi_Objednavka,0.0) > 0 AND " & _
                    "						isnull(IS_Deleted,0)=0 AND " & _
                    "						(isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.BasketReservation & _
                    IIf(ViewExpired, " OR isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.ReservationExpired & " ", "") & ") AND  " & _
                    "						SKLAD_Produkty.ID_Dodavatel = " & iIDDodavatel & " AND SKLAD_Kosik.ID_Stredisko=" & _
                     CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                     "UNION          " & _
                     "SELECT         OBJEDNAVKY_Polozky.ID, " & _
                     "						Skupiny.ID as ID_Skupina, " & _
                     "						-2 as OzveSe, " & _
                     "						'" & TSaver.TranslateObject("Objednávka").Replace("'", "''") & ": ' + OBJEDNAVKY.Cislo_Objednavky as Typ , " & _
                    "						Skupiny.Kod_Zbozi , " & _
                    "						Skupiny.TecDoc_BrandName as Vyrobce , " & _
                    "						isnull(SKLAD_CIS_Nazvy.Nazev,'') + isnull(Skupiny.Nazev_2,'') as Nazev , " & _
                    "						OBJEDNAVKY.Datum as Datum ,  " & _
                    "						isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) as Mnozstvi, " & _
                    "						CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN v_KONTAKTY_Nazev.Nazev ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')' END as Odberatel,  " & _
                    "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                    "						NULL as ValidTo " & _
                    "FROM				(SELECT * FROM OBJEDNAVKY with (nolock) WHERE ID_Typ=" & NETCore.Objednavky.Enums.TypObjednavky.Odberatelska & ") OBJEDNAVKY " & _
                    "						JOIN " & _
                    "						OBJEDNAVKY_Polozky ON OBJEDNAVKY_Polozky.ID_Objednavka = OBJEDNAVKY.ID " & _
                    "						JOIN " & _
                    "						SKLAD_Produkty with (nolock) ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                    "						LEFT JOIN " & _
                    "						SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent  = Skupiny.ID " & _
                    "						LEFT JOIN " & _
                    "						SKLAD_CIS_Nazvy  with (nolock) ON SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev " & _
                    "						LEFT JOIN " & _
                    "						v_KONTAKTY_Nazev ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                    "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                    "						LEFT JOIN " & _
                    "						PROVOZOVNY_CIS_Strediska StrediskoZdroj ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & _
                    "						LEFT JOIN " & _
                    "						PROVOZOVNY_CIS_Sklady SkladZdroj ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj " & _
                    "WHERE          (isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0)) > 0 AND isnull(Nerezervovat,0)=0 AND  " & _
                    "						SKLAD_Produkty.ID_Dodavatel = " & iIDDodavatel & " AND OBJEDNAVKY.ID_Stredisko=" & _
                    CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko


            ' Row filtering is switched on for the first band after the data is loaded.
            Grd.LoadData(SQL, True)
            Grd.DisplayLayout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' The first row is selected and activated so that SelectedID and the toolbar buttons
            ' have a row to act on right after loading; an empty result leaves nothing selected.
            If Grd.Rows.Count > 0 Then
                Grd.Rows(0).Selected = True
                Grd.Rows(0).Activate()
            End If


        Catch ex As Exception
            ' Errors go to the shared handler together with the current method; execution then
            ' continues to the Finally block.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Runs in Finally so the button states follow whatever the grid holds, even when
            ' loading failed.
            Set_Tlacitka()
        End Try

        ' The cursor is reset on both the form and the main window after success or a handled
        ' error; DoEvents lets pending painting happen around the reset.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()


    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

    End Sub

    ''' <summary>
    ''' Configures the grid when its layout initializes: one row is selected per click, and the
    ''' columns are auto-fitted, captioned, sized and formatted.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeadersVisible = True


        ' Columns are hidden by position, which follows the SELECT order: ID, ID_Skupina, OzveSe.
        ' Reordering the query would hide different columns.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns("Typ").Hidden = False

        e.Layout.Bands(0).Columns("ValidTo").Hidden = True

        e.Layout.Bands(0).Columns("Typ").Header.Caption = "Typ" & vbNewLine & "rezervace"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Ze dne"
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = "Odběratel"
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & vbNewLine & "(kat. číslo)"
        e.Layout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Značka"

        e.Layout.Bands(0).Columns("Typ").Width = 180
        e.Layout.Bands(0).Columns("ValidTo").Width = 110
        e.Layout.Bands(0).Columns("Mnozstvi").Width = 70
        e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 130

        e.Layout.Bands(0).Columns("ValidTo").Header.Caption = "Platnost"

        ' A NULL ValidTo, as produced by the waiting-item and order branches, is displayed as this
        ' text.
        e.Layout.Bands(0).Columns("ValidTo").NullText = "bez omezení"
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0.00"
        e.Layout.Bands(0).Columns("ValidTo").Format = "dd.MM.yyyy HH:mm"

        e.Layout.Bands(0).Columns("Typ").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Typ").CellAppearance.FontData.Name = "Tahoma"

        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

    End Sub

    ''' <summary>
    ''' Rows whose marker equals ReservationExpired are drawn in gray. Any exception from the
    ''' comparison is swallowed, so such a row keeps the default colours.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If (e.Row.Cells("OzveSe").Value = NETCore.Manager.Enums.BasketOperation.ReservationExpired) Then
                e.Row.CellAppearance.ForeColor = Drawing.Color.Gray

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enables buttons by selection. With no row, MoveToToday, OpenOrder and Delete are all off.
    ''' With one row, a marker of -2 (an order line) enables OpenOrder and disables MoveToToday, and
    ''' any other marker does the reverse; Delete is on either way. With several rows, only Delete
    ''' is enabled.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If (Grd.Selected.Rows.Count = 0) Then

            Me.UltraToolbarsManager1.Tools("MoveToToday").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("OpenOrder").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

        ElseIf Grd.Selected.Rows.Count = 1 Then
            If (Grd.SelectedID("OzveSe") = -2) Then
                Me.UltraToolbarsManager1.Tools("OpenOrder").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("MoveToToday").SharedProps.Enabled = False
            Else
                Me.UltraToolbarsManager1.Tools("OpenOrder").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("MoveToToday").SharedProps.Enabled = True
            End If
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("MoveToToday").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("OpenOrder").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without any check.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key; each action that changes data reloads the grid
    ''' afterwards.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "MoveToToday"
                ' A non-negative marker is treated as a basket row; negative markers, such as -2
                ' on order lines, only get an information message.
                If (Grd.SelectedID("OzveSe") >= 0) Then
                    If UI.MsgboxTranslated("Přesunout rezervovanou položku do dnešního košíku zákazníka?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        ' After the user confirms, the selected basket item is moved to today's
                        ' basket, and the grid is reloaded to show the new state.
                        NETCore.Manager.Kosik.PresunoutNaDnes(Grd.SelectedID)
                        Nacist()
                    End If
                Else
                    UI.MsgboxTranslated("Tato volba je platná pouze u položek košíku. Nelze ji použít v případě objednávky.", MsgBoxStyle.Information, Nothing, "")
                End If

            Case "OpenOrder"
                ' Resolves the order that owns the selected line and opens it only when the lookup
                ' returns a positive ID.
                Dim IDObjednavka As Integer = NETCore.Objednavky.Odberatele.Polozka.IDObjednavka(Grd.SelectedID)
                If IDObjednavka > 0 Then
                    NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(IDObjednavka)
                End If
            ' Reloads the grid so that the expired filter, read inside Nacist, follows the
            ' toggle's new state.
            Case "ViewExpired"
                Nacist()
            ' Both branches ask for confirmation. Basket rows are deleted through the basket
            ' manager with the session info, and order lines through the order-line API.
            Case "Delete"
                If (Grd.SelectedID("OzveSe") >= 0) Then
                    If UI.MsgboxTranslated("Odstranit vybranou položku?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        NETCore.Manager.Kosik.Delete(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Grd.SelectedID)
                        Nacist()
                    End If
                Else
                    If UI.MsgboxTranslated("Odstranit vybranou položku?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        NETCore.Objednavky.Odberatele.Polozka.Delete(Grd.SelectedID, False, False)
                        Nacist()
                    End If
                End If
        End Select

    End Sub


    ''' <summary>
    ''' Editing a row opens its order, but only for order lines (marker -2); basket rows get an
    ''' information message instead.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        If (Grd.SelectedID("OzveSe") = -2) Then
            Dim IDObjednavka As Integer = NETCore.Objednavky.Odberatele.Polozka.IDObjednavka(Grd.SelectedID)
            If IDObjednavka > 0 Then
                NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(IDObjednavka)
            End If
        Else
            UI.MsgboxTranslated("Tato volba je platná pouze u objednávek. Nelze ji použít v případě položky košíku.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Keeps the toolbar in step with the selection every time it changes.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Blocks confirmation of the form while no row is selected and shows a translated message;
    ''' Valid is left unchanged otherwise.
    ''' </summary>
    Private Sub frmRezervaceDodavatel_OnValidateForm(ByRef Valid As Boolean) Handles MyBase.OnValidateForm
        If Grd.Selected.Rows.Count = 0 Then
            UI.MsgboxTranslated(TSaver.LoadObject(Me, "Msg1", "Není vybrána žádná položka."), MsgBoxStyle.Information, Nothing, "")
            Valid = False
        End If

    End Sub

End Class
