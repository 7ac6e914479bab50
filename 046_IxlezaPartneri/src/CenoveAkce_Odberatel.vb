' Lists the price promotions whose date range covers today, and lets the user set each one as
' allowed, forbidden or left at its default for one customer. Nacist(IDOdberatel) picks the mode.
' A real customer ID loads the promotions joined with that customer's stored state, and the
' toolbar then writes the chosen state through StavAkce_Odberatel and reloads. An ID of -1 loads
' the promotions alone and turns the control into a picker: a toolbar click only stores the
' selected promotion in iIDAkce and the chosen state in iStavAkce, then raises Close, so the
' listener reads those fields afterwards. Set_Tlacitka keeps the state buttons enabled only while
' one row is selected.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Imports Ixleza.Controls
Imports Ixleza.Controls.UI

Imports Core.Shared.NETCore.Ceny.Prodejni.Zakaznika


Public Class CenoveAkce_Odberatel
    ''' <summary>
    ''' The value -1 means no customer, which makes ToolClick work in picker mode; Nacist(Integer)
    ''' leaves this field unchanged when it is given -1.
    ''' </summary>
    Public iIDOdberatel As Integer = -1
    ''' <summary>
    ''' Set only in picker mode, to the ID of the selected promotion, before Close is raised.
    ''' </summary>
    Public iIDAkce As Integer = -1
    ''' <summary>
    ''' Picker result: Povoleno for Unlock, Zakazano for Lock, and -1 for Default.
    ''' </summary>
    Public iStavAkce As StavAkce = -1

    ''' <summary>
    ''' Raised only in picker mode, after iIDAkce and iStavAkce are set.
    ''' </summary>
    Public Event Close()

    Public Sub Nacist(ByVal IDOdberatel As Integer)
        If IDOdberatel = -1 Then
            NacistWithoutPartner()
        Else
            Me.iIDOdberatel = IDOdberatel
            Nacist()
        End If
    End Sub

    Private Sub Nacist()
        Try
            Dim sSQLcommand As String
            Try
                ' The subquery narrows the customer table to this customer before the LEFT JOIN,
                ' so a promotion active today is still listed when the customer has no row for it;
                ' IDD is then -1 and Stav shows the default text, while a stored Stav of 1 or 2
                ' shows POVOLENO or ZAKÁZÁNO. Both bounds compare against today's midnight, so a
                ' promotion whose Datum_Do is exactly today 00:00 is still listed.
                sSQLcommand = "SELECT      SKLAD_Produkty_Akce.ID, " & _
                               "               isnull(SKLAD_Produkty_Akce_Odberatele.ID,-1) as IDD , " & _
                               "               CASE WHEN isnull(SKLAD_Produkty_Akce_Odberatele.Stav,-1) = 1 THEN 'POVOLENO' WHEN isnull(SKLAD_Produkty_Akce_Odberatele.Stav,-1) = 2 THEN 'ZAKÁZÁNO' ELSE '<výchozí nastavení akce>' END AS Stav, " & _
                               "           SKLAD_Produkty_Akce.Nazev, " & _
                               "           SKLAD_Produkty_Akce.Datum_Od, " & _
                               "           SKLAD_Produkty_Akce.Datum_Do" & _
                               " FROM       SKLAD_Produkty_Akce  " & _
                               "           LEFT OUTER JOIN " & _
                               "           (SELECT * FROM SKLAD_Produkty_Akce_Odberatele WHERE ID_Kontakt=" & Me.iIDOdberatel & ")SKLAD_Produkty_Akce_Odberatele ON SKLAD_Produkty_Akce.ID=SKLAD_Produkty_Akce_Odberatele.ID_Akce" & _
                               " WHERE      SKLAD_Produkty_Akce.Datum_Od<='" & Format(Now(), "dd.MM.yyyy") & " 00:00:00' AND " & _
                               "           SKLAD_Produkty_Akce.Datum_Do>='" & Format(Now(), "dd.MM.yyyy") & " 00:00:00' "

                ' Wrapped in an outer SELECT so the ordering by promotion ID applies to the whole
                ' joined result.
                sSQLcommand = "SELECT * from (" & sSQLcommand & ") DTBLORDER ORDER BY ID "

                Me.Grd.LoadData(sSQLcommand, True)

            Catch ex As Exception
                ' Load errors are shown to the user and not rethrown, and the Finally block still
                ' runs.
                MsgboxTranslated(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            End Try

        Finally
            ' Runs even after a failed load, so the buttons match the grid's current selection.
            Set_Tlacitka()
        End Try
    End Sub

    Private Sub NacistWithoutPartner()

        Try
            Dim sSQLcommand As String

            Try
                ' The unnamed '----' column fills the second position, so hiding columns 0 and 1
                ' in Grd_InitializeLayout hides the ID and this placeholder; no customer state
                ' column is loaded here, and unlike Nacist this method does not call Set_Tlacitka.
                sSQLcommand = "SELECT      SKLAD_Produkty_Akce.ID, " & _
                                "               '----' , " & _
                                "           SKLAD_Produkty_Akce.Nazev, " & _
                                "           SKLAD_Produkty_Akce.Datum_Od, " & _
                                "           SKLAD_Produkty_Akce.Datum_Do" & _
                                " FROM       SKLAD_Produkty_Akce  " & _
                                " WHERE      SKLAD_Produkty_Akce.Datum_Od<='" & Format(Now(), "dd.MM.yyyy") & " 00:00:00' AND " & _
                                "           SKLAD_Produkty_Akce.Datum_Do>='" & Format(Now(), "dd.MM.yyyy") & " 00:00:00' "

                Me.Grd.LoadData(sSQLcommand, True)

            Catch ex As Exception
                MsgboxTranslated(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            End Try
        Finally
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Bands(0).ColHeaderLines = 2

            ' Columns 0 and 1 are hidden by position, so both queries must put the promotion ID
            ' first and the IDD or placeholder second; Nazev, Datum_Od and Datum_Do are looked up
            ' by name and must exist in both queries.
            Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = "Akce"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Header.Caption = "Od"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Header.Caption = "Do"
            ' Clearing Format leaves these columns with no format string of their own.
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Format = ""

            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Od").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Do").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Width = 70
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Width = 70


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Set_Tlacitka()
        ' The buttons are enabled only when exactly one row is selected.
        If Me.Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools.Item("Unlock").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Lock").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Default").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Unlock").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Lock").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Default").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        ' Selection can change by keyboard or by mouse, so both events re-check the buttons.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        If Me.iIDOdberatel = -1 Then
            ' In picker mode the selected row is read before the tool key is checked; with no
            ' selected row no tool here does anything.
            Try
                Me.iIDAkce = Me.Grd.Selected.Rows.Item(0).Cells("ID").Value
                ' Each state key stores its state and raises Close; Refresh returns without
                ' reloading, and Export does nothing in this mode.
                Select Case e.Tool.Key
                    Case "Unlock"
                        Me.iStavAkce = StavAkce.Povoleno
                        RaiseEvent Close()

                    Case "Lock"
                        Me.iStavAkce = StavAkce.Zakazano
                        RaiseEvent Close()
                    Case "Default"
                        Me.iStavAkce = -1
                        RaiseEvent Close()
                    Case "Refresh"
                        Exit Sub
                    Case "Export"
                End Select
            Catch ex As Exception

            End Try
        Else

            Try
                ' Each state change writes through StavAkce_Odberatel for the selected promotion
                ' and this customer, then reloads so the Stav column shows the new value; if no
                ' row is selected, Item(0) throws and the error goes to ErrorHandler.
                Select Case e.Tool.Key
                    Case "Unlock"
                        StavAkce_Odberatel(CInt(Me.Grd.Selected.Rows.Item(0).Cells("ID").Value), Me.iIDOdberatel) = StavAkce.Povoleno
                        Nacist()
                        Set_Tlacitka()
                    Case "Lock"
                        StavAkce_Odberatel(CInt(Me.Grd.Selected.Rows.Item(0).Cells("ID").Value), Me.iIDOdberatel) = StavAkce.Zakazano
                        Nacist()
                        Set_Tlacitka()
                    Case "Default"
                        StavAkce_Odberatel(CInt(Me.Grd.Selected.Rows.Item(0).Cells("ID").Value), Me.iIDOdberatel) = -1
                        Nacist()
                        Set_Tlacitka()
                    Case "Refresh"
                        ' Nacist already calls Set_Tlacitka in its Finally block, so the buttons
                        ' are refreshed before leaving.
                        Nacist()
                        Exit Sub
                    Case "Export"
                        ' Export needs no selection and works on the whole grid as loaded.
                        Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
                End Select
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Writes the allowed state for the selected promotion and this customer, like the Unlock case
    ''' in ToolClick, but without reloading the grid.
    ''' </summary>
    Private Sub SetPovolit()
        StavAkce_Odberatel(CInt(Me.Grd.Selected.Rows.Item(0).Cells("ID").Value), Me.iIDOdberatel) = StavAkce.Povoleno


    End Sub

    Private Sub SetZakazat()
        StavAkce_Odberatel(CInt(Me.Grd.Selected.Rows.Item(0).Cells("ID").Value), Me.iIDOdberatel) = StavAkce.Zakazano
        ' After setting the forbidden state, deletes the customer row whose ID equals the selected
        ' row's IDD value, using a parameter rather than string concatenation.
        Dim cmd As New Data.SqlClient.SqlCommand("DELETE SKLAD_Produkty_Akce_Odberatele WHERE ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", Me.Grd.Selected.Rows.Item(0).Cells("IDD").Value)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub

    ''' <summary>
    ''' Reloads with whatever customer ID is already stored in iIDOdberatel, -1 included, always
    ''' using the customer query.
    ''' </summary>
    Private Sub AxFindBar1_Find()
        Nacist()
    End Sub
End Class
