' Shows each salesman's monthly plan (turnover, margin and services turnover per year and month)
' in a grid, with a toolbar to add, edit and delete plans. Nacist loads the grid from
' BI_MonthPlanSalesman. Toolbar clicks and grid events open the AddMonthPlanSalesman dialog for a
' new or existing ID, or delete the selected rows. After an OK result or a deletion, Nacist
' reloads the grid, and its Finally calls SetTlacitka so the Edit and Delete buttons match the
' selection again. The layout handler renames and formats columns by the aliases the query gives
' them.
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Public Class ctlMonthPlanSalesman


#Region "Funkce"

    ''' <summary>
    ''' Načte data do gridu
    ''' </summary>
    Public Sub Nacist()
        ' The same user view is joined twice: once under the alias Obchodnik for the salesman and
        ' once unaliased for the creator. Because both joins are LEFT, a plan whose user ID has no
        ' match still appears, with an empty name. Rows come out newest year first, then newest
        ' month. ID must stay the first column, because the layout hides column 0.
        Dim s As String = "SELECT   " &
                          "BI_MonthPlanSalesman.ID , 						" &
                          "Obchodnik.Uzivatel as ObchodniZastupce, 						" &
                          "BI_MonthPlanSalesman.[Year] ,  						" &
                          "BI_MonthPlanSalesman.[Month] ,  						" &
                          "BI_MonthPlanSalesman.[PlanValue] as Castka,  						" &
                          "BI_MonthPlanSalesman.[PlanProfit] as Marze,  						" &
                          "BI_MonthPlanSalesman.[PlanServices] as Sluzby,  						" &
                          "v_Uzivatele_Jmeno.Uzivatel as Zadal" & _
                          " FROM				" &
                          "BI_MonthPlanSalesman  						" &
                          "LEFT JOIN v_Uzivatele_Jmeno ON v_Uzivatele_Jmeno.ID = BI_MonthPlanSalesman.CreationIDUser 						" &
                          "LEFT JOIN v_Uzivatele_Jmeno Obchodnik ON Obchodnik.ID = BI_MonthPlanSalesman.ID_Salesman" & _
                          " ORDER BY		year desc , month desc "
        ' Declared outside Try so Finally can reach it; it is still Nothing if the adapter
        ' constructor throws.
        Dim adp As SqlClient.SqlDataAdapter = Nothing
        Try

            Dim dsData As DataSet
            dsData = New DataSet
            adp = New SqlClient.SqlDataAdapter(s, NETCore.Database.Connection)

            ' A new DataSet is filled on every call, and the table name "dTables" must match the
            ' data member used in SetDataBinding.
            adp.Fill(dsData, "dTables")
            grd.SetDataBinding(dsData, "dTables")

        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(adp)
            ' Runs even after a failed load, so the toolbar state always follows the grid's
            ' current selection.
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Smaže plán dle položky v gridu
    ''' </summary>
    ''' <param name="ID">Id položky v gridu</param>
    Public Sub Delete(ID As Integer)
        Dim sq As New SqlClient.SqlCommand

        Try

            ' An ID that no longer exists deletes nothing and raises no error. Exceptions are
            ' handled here and not rethrown, so a calling loop carries on with the next row.
            sq.CommandText = "DELETE BI_MonthPlanSalesman WHERE ID=" & ID

            sq.Connection = Database.Connection
            sq.ExecuteNonQuery()

        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(sq)
        End Try

    End Sub

    ''' <summary>
    ''' Nastaví tlačítka v toolbarech
    ''' </summary>
    Public Sub SetTlacitka()

        ' Any selection, even several rows, enables both tools.
        If grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If

    End Sub

#Region "Eventy"

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "New"
                ' A new ID is obtained before the dialog opens, and True is passed with it, while
                ' Edit passes False with an existing ID. A cancelled dialog skips the reload.
                Dim f As New AddMonthPlanSalesman(NETCore.Database.NewID("BI_MonthPlanSalesman"), True)
                If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call Nacist()
                End If
            Case "Edit"
                Dim f As New AddMonthPlanSalesman(grd.SelectedID, False)
                If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call Nacist()
                End If
            Case "Delete"
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                    ' Each selected row is deleted by its own command, and the grid is reloaded
                    ' once after the whole loop.
                    For Each row In grd.Selected.Rows
                        Delete(CInt(row.Cells("ID").Value))
                    Next
                    Call Nacist()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Nastavení gridu
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            With .Bands(0)
                ' Index 0 is the ID column, going by the SELECT order.
                .Columns(0).Hidden = True
                .Columns("Year").Header.Caption = "Rok"
                .Columns("Month").Header.Caption = "Měsíc"
                .Columns("Castka").Header.Caption = "Obrat"
                .Columns("Marze").Header.Caption = "Marže"
                .Columns("Sluzby").Header.Caption = "Obrat" & vbCrLf & "(služby)"
                .Columns("Zadal").Header.Caption = "Zadal"
                .Columns("ObchodniZastupce").Header.Caption = "Obchodník"

                .Columns("Year").Format = ""
                ' "#00" pads the month to two digits, so 3 shows as "03". The amount formats group
                ' thousands with spaces, so 1234567 shows as "1 234 567".
                .Columns("Month").Format = "#00"
                .Columns("Castka").Format = "# ### ##0"
                .Columns("Marze").Format = "# ### ##0"
                .Columns("Sluzby").Format = "# ### ##0"
                .Columns("Zadal").Format = ""

                .Columns("Year").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Month").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Zadal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
        End With
    End Sub

    ''' <summary>
    ''' Otevření řádku
    ''' </summary>
    Private Sub grd_OnEdit() Handles grd.OnEdit
        ' Opens the first selected row's ID as an existing record.
        Dim f As New AddMonthPlanSalesman(CInt(grd.Selected.Rows(0).Cells("ID").Value), False)
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Změna výběru v gridu
    ''' </summary>
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Same path as the toolbar's New tool: a freshly obtained ID, then a reload only on OK.
    ''' </summary>
    Private Sub GrdAdd() Handles grd.OnAddClick
        Dim f As New AddMonthPlanSalesman(NETCore.Database.NewID("BI_MonthPlanSalesman"), True)
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call Nacist()
        End If
    End Sub

#End Region

#End Region

End Class
