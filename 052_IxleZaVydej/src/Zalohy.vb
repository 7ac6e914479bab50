' Shows the DOKLADY_VAZBY_Zalohy rows linked to one document in a grid, and lets the user add,
' edit, delete, export or open them. The public Nacist stores the IDs and loads the rows. Each
' change goes through a modal AddZaloha dialog or direct SQL. After a change the control reloads
' the grid and raises OdEdit with both amount sums recomputed from the database. The enabled
' toolbar buttons follow the grid selection through Set_Tlacitka, which runs after each load and
' after selection, key and mouse events, while iReadOnly blocks Add, Edit and Delete alike.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Doklady

Public Class Zalohy

    ''' <summary>
    ''' When True, Add, Edit and Delete each show a localized message and return before opening a
    ''' dialog or touching the database; loading, export and opening a row still work.
    ''' </summary>
    Public iReadOnly As Boolean = False

    ''' <summary>
    ''' These hold -1 until the public Nacist assigns them, and the SQL and dialogs use them as they
    ''' stand.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    Private iIDPartner As Integer = -1
    Private iIDMenaCizi As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Public entry point: it stores the three IDs first, because the private Nacist and the sum
    ''' functions read iIDDoklad from the fields rather than taking parameters.
    ''' </summary>
    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal IDPartner As Integer, ByVal IDMenaCizi As Integer)
        iIDDoklad = IDDoklad
        iIDPartner = IDPartner
        iIDMenaCizi = IDMenaCizi
        Nacist()
    End Sub

    ''' <summary>
    ''' Nahlásí počet načtených položek
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)
    ''' <summary>
    ''' Raised after each successful add, edit or delete with sums over every row stored for
    ''' iIDDoklad, queried afresh rather than read from the grid.
    ''' </summary>
    Public Event OdEdit(ByVal Castka As Double, ByVal CastkaCizi As Double)
    Private Sub Nacist()


        Try

            ' SUBSTRING in SQL Server is 1-based, so each account value yields its characters 9 to
            ' 14. For example, "ABCDEFGH123456" gives "123456", and a NULL account becomes
            ' '000000'.
            Dim VYRAZ As String = "SELECT " & _
                        "     DOKLADY_VAZBY_Zalohy.ID,  " & _
                        "     DOKLADY_VAZBY_Zalohy.ID_Doklad, " & _
                        "  	  DOKLADY_VAZBY_Zalohy.ID_Zaloha, " & _
                        " 	  DOKLADY.Datum,  " & _
                        " 	  DOKLADY.Cislo_Dokladu , " & _
                        " 	  DOKLADY_VAZBY_Zalohy.Castka, " & _
                        " 	  Mena.Val_2 as Mena, " & _
                        " 	  DOKLADY_VAZBY_Zalohy.Castka_Cizi, " & _
                        " 	  MenaCizi.Val_2 as Mena_Cizi, " & _
                        " 	  DOKLADY_VAZBY_Zalohy.Poznamka ,  " & _
                        "     isnull(SUBSTRING(UCT_Ucet_MD,9,6),'000000') as UcetMD , " & _
                        "     isnull(SUBSTRING(UCT_Ucet_DL,9,6),'000000') as UcetDL  " & _
                        " FROM " & _
                        "       DOKLADY_VAZBY_Zalohy " & _
                        "           LEFT OUTER JOIN " & _
                        "           DOKLADY ON DOKLADY_VAZBY_Zalohy.ID_Zaloha=DOKLADY.ID " & _
                        "           LEFT OUTER JOIN " & _
                        "           a_Ciselnik Mena ON DOKLADY_VAZBY_Zalohy.ID_Mena=Mena.ID " & _
                        "           LEFT OUTER JOIN " & _
                        "           a_Ciselnik MenaCizi ON DOKLADY_VAZBY_Zalohy.ID_Mena_Cizi=MenaCizi.ID" & _
                        " WHERE " & _
                        "      ID_Doklad=" & iIDDoklad


            Grd.LoadData(VYRAZ, True)

            ' The buttons are refreshed after the reload because the earlier selection may no
            ' longer exist. OnLoadItems then reports the number of grid rows after the load.
            Set_Tlacitka()
            RaiseEvent OnLoadItems(Grd.Rows.Count)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Formats the loaded grid. Column names must match the aliases in Nacist's SELECT, and a
    ''' missing name throws into the catch below.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.White
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.White
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(0).ColHeaderLines = 1
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            ' The hidden positions 0 to 2 follow the SELECT order: ID, ID_Doklad and ID_Zaloha.
            ' The code still reads them by name elsewhere.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True
            e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(467)
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(468)
            e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(469)
            e.Layout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(470)
            e.Layout.Bands(0).Columns("UcetMD").Header.Caption = Translator.LocalizedString(471)
            e.Layout.Bands(0).Columns("UcetDL").Header.Caption = Translator.LocalizedString(472)

            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("UcetMD").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("UcetDL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            e.Layout.Bands(0).Columns("Datum").Format = ""
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""
            ' A value such as 1234567.8 is displayed as "1 234 567.80".
            e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Mena").Format = ""
            e.Layout.Bands(0).Columns("Mena").Width = 45
            e.Layout.Bands(0).Columns("UcetMD").Width = 60
            e.Layout.Bands(0).Columns("UcetDL").Width = 60

            ' Poznamka is hidden as a column but shown as a crimson preview of up to four lines
            ' under each row.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 4
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White


        Catch
            ' Layout errors only show a message, so the grid stays usable with whatever settings
            ' were applied before the failure.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the toolbar to the selection count. No rows disables everything, one row enables Edit
    ''' and Delete, and several rows allow only Delete, which works on all selected IDs.
    ''' </summary>
    Private Sub Set_Tlacitka()

        Select Case Grd.Selected.Rows.Count

            Case 0
                UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("mnDoklad").SharedProps.Enabled = False

            Case 1
                UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
                ' Appending "" turns a null ID_Zaloha into an empty string, which Val reads as 0.
                ' mnDoklad is therefore enabled only when the row has a positive linked document
                ' ID.
                If Val(Grd.Selected.Rows(0).Cells("ID_Zaloha").Value & "") > 0 Then

                    UltraToolbarsManager1.Tools.Item("mnDoklad").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools.Item("mnDoklad").SharedProps.Enabled = False
                End If

            Case Else
                UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("mnDoklad").SharedProps.Enabled = False

        End Select
    End Sub
    ''' <summary>
    ''' A new ID is reserved from the database before the dialog opens. The grid reloads and OdEdit
    ''' fires only when the dialog returns OK.
    ''' </summary>
    Public Sub Add()

        If iReadOnly Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1091), MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The True flag, set to False in Edit, is the only argument that tells AddZaloha whether
        ' it is creating a row or editing one.
        Dim frm As New AddZaloha(Database.NewID("DOKLADY_VAZBY_Zalohy"), iIDDoklad, iIDPartner, True)
        If frm.ShowDialog() = DialogResult.OK Then

            Nacist()
            RaiseEvent OdEdit(CastkaCelkem(), CastkaCelkemCizi())

        End If

    End Sub
    ''' <summary>
    ''' Requires at least one selected row, otherwise Selected.Rows(0) throws. The toolbar enables
    ''' Edit only for exactly one row, and the double-click handler checks the same count.
    ''' </summary>
    Private Sub Edit()
        If iReadOnly Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1091), MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim frm As New AddZaloha(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDDoklad, iIDPartner, False)
        If frm.ShowDialog() = DialogResult.OK Then

            Nacist()
            RaiseEvent OdEdit(CastkaCelkem(), CastkaCelkemCizi())
        End If

    End Sub

    ''' <summary>
    ''' Asks for Yes/No confirmation and then deletes every selected ID, one at a time, with a
    ''' single command object.
    ''' </summary>
    Private Sub Delete()

        If iReadOnly Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1091), MsgBoxStyle.Information)
            Exit Sub
        End If

        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1092), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try

            ' Each ID gets its own DELETE statement. If one fails, the rows already deleted stay
            ' deleted, and the reload and OdEdit are skipped because control jumps to the catch.
            For Each ID As Integer In Grd.SelectedIDs
                cmd.CommandText = "DELETE DOKLADY_VAZBY_Zalohy WHERE ID=" & ID
                cmd.ExecuteNonQuery()

            Next

            Nacist()
            RaiseEvent OdEdit(CastkaCelkem(), CastkaCelkemCizi())

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Database.Close runs whether the loop succeeded or failed.
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Sends toolbar keys to their actions. Exceptions from these actions, including Edit's, end up
    ''' in this single handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Edit" : Edit()
                Case "Delete" : Delete()
                Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "mnRefresh" : Nacist()
                Case "mnDoklad"
                    ' Opens the document named by the selected row's ID_Zaloha. Set_Tlacitka
                    ' enables this only when that ID is positive and exactly one row is selected.
                    Vydane.Doklad.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Zaloha").Value))
            End Select


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Opens Edit only when the double-click landed on a row or inside one, so clicks on headers or
    ''' empty grid space do nothing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = sender

        Dim UIElement As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim RowElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf UIElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            RowElement = UIElement
        Else
            RowElement = UIElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If RowElement Is Nothing Then Exit Sub
        End If

        ' A double-click also selects the row, but the count check keeps Edit away from empty or
        ' multi-row selections.
        If Grd.Selected.Rows.Count = 1 Then Edit()
    End Sub

    ''' <summary>
    ''' Selection, key and mouse handlers all refresh the buttons, because some selection changes
    ''' may not raise AfterSelectChange alone.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Sums Castka over all links of iIDDoklad in the database. With no rows, SUM returns NULL.
    ''' </summary>
    Private Function CastkaCelkem() As Double

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT Sum(Castka) as Castka from DOKLADY_VAZBY_Zalohy with (nolock) where ID_Doklad=" & iIDDoklad
            ' Appending "" turns a DBNull result into an empty string before Database.cSysnum
            ' converts it to a Double.
            Return Database.cSysnum(cmd.ExecuteScalar & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            ' On a query error the sum is reported as 0, and OdEdit still fires with that value.
            Return 0
        Finally
            Database.Close(cmd)
        End Try

    End Function
    ''' <summary>
    ''' Same as CastkaCelkem, but it sums Castka_Cizi.
    ''' </summary>
    Private Function CastkaCelkemCizi() As Double

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT Sum(Castka_Cizi) as Castka from DOKLADY_VAZBY_Zalohy with (nolock) where ID_Doklad=" & iIDDoklad
            Return Database.cSysnum(cmd.ExecuteScalar & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return 0
        Finally
            Database.Close(cmd)
        End Try
    End Function


End Class
