' A user control that lists e-shop visits in a grid: login and logout times, branch address, query
' count, IP, and whether that IP is on the block list. The public Nacist binds the control to a
' partner ID once and calls the private Nacist, which builds the SQL and loads the grid
' asynchronously. Grid events then set captions and formats, colour blocked rows red, and enable
' the toolbar buttons. Selecting a row raises OnSelect with its contact ID, and double-clicking
' opens the partner. Toolbar actions export the grid or add or remove the selected IPs on the
' block list, then reload with the same iIDPartner.
Imports System.Data.SqlClient
Imports System.Reflection
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics
Imports Ixleza.Controls.UI
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Eshop

Public Class ctlShopVisits

    ''' <summary>
    ''' Only the first call, made while iIDPartner is still -1, loads anything. After Nacist(5), a
    ''' call to Nacist(7) is ignored and the grid stays on partner 5.
    ''' </summary>
    Sub Nacist(ByVal IDPartner As Integer)
        If Me.iIDPartner = -1 Then
            Me.iIDPartner = IDPartner
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' -1 means no partner has been assigned yet. Any value of 0 or less loads every visit
    ''' unfiltered, because the filter is only added for values above 0.
    ''' </summary>
    Private iIDPartner As Integer = -1
    Private Sub Nacist()
        Try
            Dim qry As String

            ' The Blokovano flag comes from the LEFT JOIN on IP. With no block-list match,
            ' SHOP_BlackList.ID is NULL, isnull turns it into '' and the result is 'Ne'; otherwise
            ' it is 'Ano'. An IP with several block-list rows would repeat its visit row, because
            ' of the join.
            qry = "Select" & vbTab & vbTab & "shop_visits.id, " & _
           "           shop_visits.id_kontakt, " & _
           "           shop_visits.Datum_LogIn, " & _
           "           shop_visits.Datum_LogOut, " & _
           "           Provozovna.ADR_Ulice , " & _
           "           Provozovna.ADR_Mesto , " & _
           "           Provozovna.ADR_Stat,   " & _
           "           Queries, " & _
           "           shop_visits.IP, " & _
           "           CASE WHEN isnull(SHOP_BlackList.ID,'') = '' THEN 'Ne' Else 'Ano' END as Blokovano " & _
           " FROM       shop_visits  " & _
           "           Left Join " & _
           "           V_KONTAKTY_Nazev ON shop_visits.ID_Kontakt = V_KONTAKTY_Nazev.ID " & _
           "           Left Join " & _
           "           V_KONTAKTY_Nazev Provozovna ON shop_visits.ID_provozovna = Provozovna.ID " & _
           "           Left Join " & _
           "           v_UZIVATELE_Jmeno Uzivatele ON shop_visits.ID_Uzivatel = Uzivatele.ID " & _
           "           Left Join " & _
           "           SHOP_BlackList ON SHOP_BlackList.IPAdresa = shop_visits.IP "

            ' Wrapping the query in a derived table lets the filter use the selected column
            ' ID_Kontakt. For iIDPartner = 12 the text ends with "DTBL WHERE ID_Kontakt=12".
            If iIDPartner > 0 Then qry = "SELECT * FROM (" & qry & ") DTBL WHERE ID_Kontakt=" & Me.iIDPartner

            ' The sort is the outermost wrapper, so it applies to both the filtered and the
            ' unfiltered query and shows the highest visit ID first.
            qry = "SELECT * from (" & qry & ") DTBLORDER ORDER BY ID Desc "

            ' The load is asynchronous. When it finishes, OnAsyncLoadEnd calls Set_Tlacitka, so
            ' button state matches the new rows.
            Grd.LoadDataAsync(qry, True, Me.ParentForm)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

#Region "Select"
    ''' <summary>
    ''' Carries the first selected row's id_kontakt, or -1 when the selection becomes empty.
    ''' </summary>
    Public Event OnSelect(ByVal IDPartner As Integer)
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        If Grd.Selected.Rows.Count > 0 Then
            If Grd.Selected.Rows(0).IsDataRow Then
                ' Only the first selected row counts. If it is not a data row, no event is raised
                ' at all.
                RaiseEvent OnSelect(Grd.Selected.Rows(0).Cells("id_kontakt").Value)
            End If
        Else
            RaiseEvent OnSelect(-1)
        End If
    End Sub
#End Region

#Region "Grd"
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Columns 0 and 1 are id and id_kontakt only because of the column order in the
            ' SELECT. Reordering the query would hide different columns.
            Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_LogIn").Header.Caption = "Datum přihlášení"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_LogOut").Header.Caption = "Datum odhlášení"
            Me.Grd.DisplayLayout.Bands(0).Columns("ADR_Ulice").Header.Caption = "Ulice"
            Me.Grd.DisplayLayout.Bands(0).Columns("ADR_Mesto").Header.Caption = "Město"
            Me.Grd.DisplayLayout.Bands(0).Columns("ADR_Stat").Header.Caption = "Stát"
            Me.Grd.DisplayLayout.Bands(0).Columns("Queries").Header.Caption = "Počet dotazů"
            Me.Grd.DisplayLayout.Bands(0).Columns("IP").Header.Caption = "IP adresa"
            Me.Grd.DisplayLayout.Bands(0).Columns("Blokovano").Header.Caption = "Přístup zablokován"

            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_LogIn").Format = "dd.MM.yyyy HH:mm"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_LogOut").Format = "dd.MM.yyyy HH:mm"

            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_LogIn").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_LogOut").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("ADR_Ulice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("ADR_Mesto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("ADR_Stat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Queries").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_LogIn").Width = 75
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_LogOut").Width = 75
            Me.Grd.DisplayLayout.Bands(0).Columns("Queries").Format = "#0"

            With e.Layout.Bands(0).Columns("Datum_LogIn")
                .MinWidth = 110
            End With

            With e.Layout.Bands(0).Columns("Datum_LogOut")
                .MinWidth = 110
            End With

            ' Called last, after the default captions, formats and widths have been set in this
            ' method.
            CtlVzhled1.LoadVzhled(Me.Grd, "PRHLED_NAVSTEV_WEBPORTAL_V_7_2016_009")

        Catch ex As Exception
            ' Reports Err.Description rather than ex, so a layout failure shows a message and the
            ' grid keeps whatever was set before the error.
            MsgboxTranslated(Err.Description)
        End Try
    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try


            ' Compares against the literal 'Ano' produced by the query's CASE, so the two strings
            ' must change together. Exceptions are swallowed, so a failing row never interrupts
            ' loading.
            If e.Row.Cells("Blokovano").Value = "Ano" Then
                e.Row.Appearance.ForeColor = Color.Red
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Both block-list buttons are enabled whenever any row is selected; the current Blokovano
    ''' value is not checked. This runs from the constructor, key and mouse events, selection change
    ''' and load end.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("AddToBlackList").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("RemoveFromBlackList").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("AddToBlackList").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("RemoveFromBlackList").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

#Region "Grd Edit"
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim grid As UltraGrid = sender

        ' The element under the mouse decides whether the double-click was on a row or inside one.
        ' Clicks elsewhere, such as on headers or empty space, exit without editing.
        Dim rowE As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        Dim row As RowUIElement
        If TypeOf rowE Is RowUIElement Then
            row = rowE
        Else
            row = rowE.GetAncestor(GetType(RowUIElement))
            If row Is Nothing Then Exit Sub
        End If

        Try
            ' Edit uses the first selected row; since clicks select whole rows, that is normally
            ' the row that was clicked.
            Edit()
        Catch ex As Exception

        End Try

    End Sub

    Sub Edit()
        Try

            ' Appending "" turns the cell value into a string, so a null contact becomes an empty
            ' string. The second argument is the module name joined to this method's name with
            ' "_".
            Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "", MethodBase.GetCurrentMethod.Module.Name.ToString & "_" & MethodBase.GetCurrentMethod.Name.ToString)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub


#End Region

#End Region

#Region "Načtení Stavu"
    Private Sub ChkCastka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub ChkDatum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
#End Region

#Region "Menu"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Keys not listed here are ignored.
            Select Case e.Tool.Key
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
                Case "AddToBlackList"
                    Blokovat()
                Case "RemoveFromBlackList"
                    Odblokovat()
            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Blokovat()
        If MsgboxTranslated("Blokovat přístup do Eshopu pro vybrané IP adresy ? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' Each selected row's IP is sent separately, so an IP shared by several selected
            ' visits is added more than once.
            For i = 0 To Grd.Selected.Rows.Count - 1
                BlackList.AddToBlackList(Grd.Selected.Rows(i).Cells("IP").Value)
            Next

            ' Reloading with the unchanged iIDPartner refreshes Blokovano and the red row
            ' colouring.
            Nacist()

        End If

    End Sub

    Private Sub Odblokovat()
        If MsgboxTranslated("Povolit přístup do Eshopu pro vybrané IP adresy ? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            For i = 0 To Grd.Selected.Rows.Count - 1
                ' Mirrors Blokovat, removing each selected row's IP one call at a time.
                BlackList.RemoveFromBlackList(Grd.Selected.Rows(i).Cells("IP").Value)
            Next

            ' Reloads so rows whose IP is no longer listed lose their red colour.
            Nacist()

        End If
    End Sub

#End Region

    Private Sub btnLock_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Uses the first selected row and expects at least one to be selected.
        Core.NETCore.Partneri.UI.ShowUI_TurnoverTrend(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value)
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent so the toolbar tools exist. With an empty grid, both
        ' block-list buttons start disabled.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Set_Tlacitka()
    End Sub

End Class
