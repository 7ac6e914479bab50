' Shows the technical properties attached to one product in a grid, and lets the user add, edit,
' delete, export and reload them. The public Nacist stores the product ID and loads the rows;
' every later action reads that stored ID. Toolbar clicks and grid double-clicks go to the add,
' edit and delete methods, which reload the grid after a confirmed change. Set_Tlacitka runs after
' loads, layout and mouse or key input, so Edit and Delete are enabled only while a row is
' selected.
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Core.NETCore.Exporting

Public Class Vlastnosti_Technicke

    ''' <summary>
    ''' Holds -1 until the public Nacist sets it, so the public Nacist must run before any load, add
    ''' or edit that uses the product.
    ''' </summary>
    Private iIDProdukt As Integer = -1
    ''' <summary>
    ''' Becomes True after the first public load even if that load failed, because the private
    ''' Nacist catches its own errors.
    ''' </summary>
    Public isInitialized As Boolean = False


    Sub Nacist(ByVal IDProdukt As Integer)
        iIDProdukt = IDProdukt
        Nacist()
        isInitialized = True
    End Sub
    ''' <summary>
    ''' Reads only rows with ID_Produkt_Typ 1 for the current product. The LEFT JOINs keep
    ''' properties whose name or unit is missing, and those cells show empty.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim str As String
            str = "SELECT		CROSS_Vlastnosti.ID,Hodnota_Cislo, " & _
                  "			SKLAD_CIS_Vlastnosti.Nazev, " & _
                  "			CROSS_Vlastnosti.Hodnota_Text, " & _
                  "			MerneJednotky.Val_3 " & _
                  " FROM		CROSS_Vlastnosti with (nolock) " & _
                  "			LEFT JOIN             SKLAD_CIS_Vlastnosti with (nolock) ON CROSS_Vlastnosti.ID_Vlastnost = SKLAD_CIS_Vlastnosti.ID " & _
                  "			LEFT JOIN 			a_Ciselnik MerneJednotky with (nolock) ON MerneJednotky.ID = CROSS_Vlastnosti.ID_MernaJednotka" & _
                  " WHERE		CROSS_Vlastnosti.ID_Produkt=" & iIDProdukt & " AND " & _
                  "           CROSS_Vlastnosti.ID_Produkt_Typ=" & 1
            ' Column order matters, because InitializeLayout hides columns 0 and 1 by position,
            ' and here those are ID and Hodnota_Cislo.
            Grd.LoadData(str, True)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs in Finally, so the buttons are updated even when the load throws.
            Set_Tlacitka()
        End Try

    End Sub
    Public Sub vls_Add()
        Try
            ' Add asks Database for a new ID and passes True, while vls_Edit passes the selected
            ' row's ID and False. The grid reloads only when the dialog returns OK.
            Using frm As New Add_Vlastnost(Database.NewID("CROSS_Vlastnosti"), iIDProdukt, True, Core.NETCore.Produkty.Enums.NumberType.Produkt)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                    Return
                End If
            End Using
        Catch
            ' Unlike the other actions, a failure here is shown as a message box with
            ' Err.Description rather than sent to ErrorHandler.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Public Sub vls_Edit()
        Try
            ' Uses the first selected row. With nothing selected the index throws, and the Catch
            ' below shows the message.
            Using frm As New Add_Vlastnost(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), iIDProdukt, False, Core.NETCore.Produkty.Enums.NumberType.Produkt)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                    Return
                End If
            End Using
        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Sub vls_Delete()
        ' The delete goes ahead only on an explicit Yes.
        If MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New Data.SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "DELETE CROSS_Vlastnosti where ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value)

            cmd.ExecuteNonQuery()
            Nacist()


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

            ' Runs in Finally, so it is called after both a successful delete and a failed one.
            Database.Close(cmd)

        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        ' With single selection, Selected.Rows(0) is the only row that edit and delete act on.
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(445)
        e.Layout.Bands(0).Columns("Hodnota_Text").Header.Caption = Translator.LocalizedString(446)
        e.Layout.Bands(0).Columns("Val_3").Header.Caption = Translator.LocalizedString(447)

        e.Layout.Bands(0).Columns("Hodnota_Text").CellAppearance.TextHAlign = HAlign.Right
        ' The 125 is the sum of the 75 and 50 given to the two other visible columns, so a
        ' 400-pixel grid gives Nazev 275. ExtendLastColumn then stretches Val_3 to fill any space
        ' left.
        e.Layout.Bands(0).Columns("Nazev").Width = Me.Grd.Width - 125
        e.Layout.Bands(0).Columns("Hodnota_Text").Width = 75
        e.Layout.Bands(0).Columns("Val_3").Width = 50
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        e.Layout.Bands(0).ColHeadersVisible = True

        ' Layout runs when data is loaded, so the buttons follow the new selection state.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' A DBNull or Nothing counts as 0. A missing number and a
            ' zero number are both grayed.
            If IsDBNull(e.Row.Cells("Hodnota_Cislo").Value) OrElse Convert.ToDouble(e.Row.Cells("Hodnota_Cislo").Value) = 0 Then
                e.Row.Cells("Hodnota_Text").Appearance.ForeColor = Color.Gray
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A click or a key press can change the selection, so the buttons are updated after each one.
    ''' </summary>
    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            TBMain.Tools("Edit").SharedProps.Enabled = False
            TBMain.Tools("Delete").SharedProps.Enabled = False
        Else
            TBMain.Tools("Edit").SharedProps.Enabled = True
            TBMain.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This and the next two handlers lead to the same actions as the toolbar keys.
    ''' </summary>
    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vls_Add()
    End Sub

    Private Sub mn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vls_Edit()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vls_Delete()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Edits only when exactly one row is selected; with single-row selection, that means
            ' any selection at all.
            If Grd.Selected.Rows.Count = 1 Then
                vls_Edit()
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Any error from the actions is reported through ErrorHandler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBMain.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add" : vls_Add()
                Case "Edit" : vls_Edit()
                Case "Delete" : vls_Delete()
                ' Exports the grid as it is shown now, with no reload first.
                Case "Export" : DataExporter.ExportGrid(Grd)
            End Select
            Select Case e.Tool.Key
                ' Reload is kept in its own Select, and it refreshes from the database using the
                ' stored product ID.
                Case "Aktualizovat" : Nacist()
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
