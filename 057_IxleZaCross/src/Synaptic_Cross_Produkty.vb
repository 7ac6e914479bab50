' Shows the products linked to one OEM record through CROSS_Connection rows and lets the user open
' or unlink them. Nacist queries the products whose connection matches iIDoem, renames two columns
' for display and binds the result to Grd, whose layout handler hides the ID columns. Set_Tlacitka
' enables detail and delete only while a grid row is selected, and runs after loading, grid key
' and mouse releases, and toolbar clicks. iIDoem must be set before Nacist is called.
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports System.Environment
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinTabControl

Public Class Synaptic_Cross_Produkty

    ''' <summary>
    ''' Filters CROSS_Connection.ID_OEM in Nacist's query.
    ''' </summary>
    Public iIDoem As Integer = -1

    Public Sub Nacist()

        Try

            ' Column order matters elsewhere: 0 is the product ID, 1 the connection ID, 2 ID_OEM,
            ' 3 the code, 4 the name and 5 Popis. The layout hides columns by these indexes, and
            ' delete and detail read Cells(1) and Cells(0). The LEFT JOIN keeps products with no
            ' name row, leaving Nazev empty.
            Dim sSQL As String = "SELECT " & _
            "     dbo.SKLAD_Produkty.ID, " & _
            "            dbo.CROSS_Connection.ID as CN_ID, " & _
            "            dbo.CROSS_Connection.ID_OEM, " & _
            "            dbo.SKLAD_Produkty.Kod_Zbozi, " & _
            "            dbo.SKLAD_CIS_Nazvy.Nazev, " & _
            "           dbo.SKLAD_Produkty.Popis " & _
            " FROM       " & _
            "dbo.SKLAD_Produkty INNER JOIN " & _
            "           dbo.CROSS_Connection ON dbo.SKLAD_Produkty.ID = dbo.CROSS_Connection.ID_Produkt LEFT OUTER JOIN " & _
            "            dbo.SKLAD_CIS_Nazvy ON dbo.SKLAD_Produkty.ID_Nazev = dbo.SKLAD_CIS_Nazvy.ID " & _
            "WHERE      (dbo.CROSS_Connection.ID_OEM = " & iIDoem & ")"


            Dim da1 As System.Data.SqlClient.SqlDataAdapter
            Dim ds1 As New DataSet

            da1 = New SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)

            ds1.Clear()
            da1.Fill(ds1, "Produkty")

            ' Renaming after Fill changes only the headers. The layout handler hides columns by
            ' index, so it is unaffected.
            ds1.Tables(0).Columns("Kod_Zbozi").ColumnName = "Kód zboží"
            ds1.Tables(0).Columns("Nazev").ColumnName = "Název položky"

            Me.Grd.SetDataBinding(ds1, "Produkty")
            Core.NETCore.Database.Close(da1)

            ' A fresh binding can change the selection, so the button states are recomputed.
            Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


    Private Sub Grd_Ukoly_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        ' Hides both IDs, ID_OEM and Popis, leaving the code and name visible. Reordering the
        ' SELECT shifts these indexes.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True


        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

    End Sub

    Private Sub Grd_Ukoly_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
    End Sub

    Private Sub Grd_Ukoly_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Cells(0) is the product ID. With no row selected, the double-click does nothing.
            If Grd.Selected.Rows.Count = 0 Then Exit Sub
            Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells(0).Text))
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Public Sub Set_Tlacitka()

        Me.UltraToolbarsManager1.Tools("add").SharedProps.Enabled = True

        If Not Me.Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("detail").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("detail").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keys can move the selection, so the buttons are refreshed after each key release.
    ''' </summary>
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp

        Set_Tlacitka()

    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp

        Set_Tlacitka()

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Add"

            ' With extended selection, only the first selected row's connection is removed. Val
            ' turns non-numeric text into 0.
            Case "delete"

                If UI.MsgboxTranslated("Opravdu odstranit spojení na vlastní číslo (produktovou kartu) ?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If

                Dim rsData As New ADODB.Recordset
                rsData.Open("DELETE CROSS_Connection where ID=" & Val(Grd.Selected.Rows(0).Cells(1).Text), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' Reloading rebinds the grid, so the Set_Tlacitka call below sees the new
                ' selection state.
                Nacist()

            Case "detail"
                ' Opens the product card by product ID, the same as the grid double-click.
                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells(0).Text))


        End Select

        ' Skipped when the delete confirmation is declined, because Exit Sub leaves first.
        Set_Tlacitka()

    End Sub

End Class
