' Shows the advance-payment links stored in DOKLADY_VAZBY_Zalohy for one document in a grid, and
' lets the user add, edit, delete or export them, or open the linked advance document. The public
' Nacist must run first: it stores the document, supplier and foreign-currency IDs, then calls the
' private Nacist, which queries, binds Grd, updates the toolbar and raises OnLoadItems. Add, Edit
' and Delete work through the AddZaloha dialog or a direct DELETE. After a change they reload and
' raise OdEdit with totals that CastkaCelkem and CastkaCelkemCizi read from the same table.
' Set_Tlacitka recomputes which tools are enabled after each load and after every selection
' change, key release and mouse release on the grid.
Imports Core.NETCore

Public Class Zalohy

    ''' <summary>
    ''' When True, Add and Delete show a message and stop. Edit still opens the dialog but passes
    ''' True as its last argument.
    ''' </summary>
    Public iReadOnly As Boolean = False

    ''' <summary>
    ''' These stay -1 until the public Nacist stores the caller's values. iIDDoklad filters both the
    ''' grid query and the two totals, and iIDDodavatel is handed to every AddZaloha dialog.
    ''' </summary>
    Dim iIDDoklad As Integer = -1
    Dim iIDDodavatel As Integer = -1
    Dim iIDMenaCizi As Integer = -1

    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal IDDodavatel As Integer, ByVal IDMenaCizi As Integer)

        ' The fields are assigned before reloading because the private Nacist and the totals read
        ' iIDDoklad.
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel
        iIDMenaCizi = IDMenaCizi

        Nacist()

    End Sub

    ''' <summary>
    ''' OnLoadItems carries the grid row count after each successful load. OdEdit carries the summed
    ''' Castka and Castka_Cizi of the document after a change.
    ''' </summary>
    Public Event OnLoadItems(ByVal Sender As Object, ByVal e As EventArgs, ByVal Items As Integer)
    Public Event OdEdit(ByVal sender As Object, ByVal e As EventArgs, ByVal Castka As Double, ByVal CastkaCizi As Double)

    Private Sub Nacist()

        Try

            ' The LEFT joins keep a link row even when its advance document or currency entry is
            ' missing; Datum, Cislo_Dokladu or the currency codes are then null. UcetMD and UcetDL
            ' take six characters starting at position 9 of the account values, so
            ' 'AAAAAAAABBBBBB' yields 'BBBBBB'. A null account becomes '000000'.
            Dim sSQL As String = "SELECT " & _
                       "     DOKLADY_VAZBY_Zalohy.ID," & _
                       "            DOKLADY_VAZBY_Zalohy.ID_Doklad," & _
                       "             DOKLADY_VAZBY_Zalohy.ID_Zaloha," & _
                       "             DOKLADY.Datum," & _
                       "              DOKLADY.Cislo_Dokladu ," & _
                       "             DOKLADY_VAZBY_Zalohy.Castka," & _
                       "             Mena.Val_2 as Mena," & _
                       "             DOKLADY_VAZBY_Zalohy.Castka_Cizi," & _
                       "             MenaCizi.Val_2 as Mena_Cizi," & _
                       "             DOKLADY_VAZBY_Zalohy.Poznamka ," & _
                       "            isnull(SUBSTRING(UCT_Ucet_MD,9,6),'000000') as UcetMD ," & _
                       "            isnull(SUBSTRING(UCT_Ucet_DL,9,6),'000000') as UcetDL " & _
                       " FROM" & _
                       "       DOKLADY_VAZBY_Zalohy" & _
                       "            LEFT OUTER JOIN" & _
                       "            DOKLADY ON DOKLADY_VAZBY_Zalohy.ID_Zaloha=DOKLADY.ID" & _
                       "            LEFT OUTER JOIN" & _
                       "            a_Ciselnik Mena ON DOKLADY_VAZBY_Zalohy.ID_Mena=Mena.ID" & _
                       "            LEFT OUTER JOIN" & _
                       "            a_Ciselnik MenaCizi ON DOKLADY_VAZBY_Zalohy.ID_Mena_Cizi=MenaCizi.ID" & _
                       " WHERE " & _
                       "     ID_Doklad=" & iIDDoklad

            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sSQL, Database.Connection)
            Dim dt As New DataTable
            ' DataTable.Load reads every row into memory, so the grid keeps its data after the
            ' command is closed below.
            dt.Load(cmd.ExecuteReader)

            Grd.DataSource = dt

            Database.Close(cmd)

            ' Any failure above skips the toolbar update and the OnLoadItems event and goes to the
            ' error handler.
            dt.Columns("Datum").ReadOnly = True

            Set_Tlacitka()

            RaiseEvent OnLoadItems(Me, New System.EventArgs, Grd.Rows.Count)

        Catch ex As Exception

            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            e.Layout.Bands(0).ColHeadersVisible = True

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            e.Layout.Bands(0).ColHeaderLines = 2

            ' Columns 0 to 2 are hidden by position, which matches ID, ID_Doklad and ID_Zaloha in
            ' the SELECT order. Reordering the query would hide different columns.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True

            e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum" & vbNewLine & "zavedení"
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Číslo" & vbNewLine & "dokladu"
            e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(976)
            e.Layout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(977)
            e.Layout.Bands(0).Columns("Castka_Cizi").Header.Caption = "Částka" & vbNewLine & "(cizí)"
            e.Layout.Bands(0).Columns("Mena_Cizi").Header.Caption = "Měna" & vbNewLine & "(cizí)"
            e.Layout.Bands(0).Columns("UcetMD").Header.Caption = Translator.LocalizedString(978)
            e.Layout.Bands(0).Columns("UcetDL").Header.Caption = Translator.LocalizedString(979)

            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Mena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("UcetMD").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("UcetDL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


            ' The amount format groups thousands with literal spaces, so 1234567.5 displays as "1
            ' 234 567.50".
            e.Layout.Bands(0).Columns("Datum").Format = ""
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""
            e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Mena").Format = ""

            e.Layout.Bands(0).Columns("Mena").Width = 50
            e.Layout.Bands(0).Columns("Mena_Cizi").Width = 50
            e.Layout.Bands(0).Columns("UcetMD").Width = 55
            e.Layout.Bands(0).Columns("UcetDL").Width = 55

            ' Poznamka is hidden as a column but shown as a preview of up to four crimson lines
            ' under each row.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 4

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

        Catch

            ' Layout errors are shown to the user as a translated message box instead of going
            ' through the error handler.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    Private Sub Set_Tlacitka()

        ' With no selection every tool is off. With one row, Edit and Delete are on. With several
        ' rows only Delete stays on, because Edit works on a single row.
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False

            Case 1
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

                ' Appending "" turns a null ID_Zaloha into an empty string, which Val reads as 0.
                ' A link without an advance document therefore cannot be opened.
                If Val(Grd.Selected.Rows(0).Cells("ID_Zaloha").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False
                End If

            Case Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' The new record's ID comes from Database.NewID before the dialog opens, and True as the
    ''' fourth argument separates this path from Edit. The grid is reloaded and OdEdit raised only
    ''' when the dialog returns OK.
    ''' </summary>
    Public Sub Add()

        If iReadOnly = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(921), MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim frm As New AddZaloha(Database.NewID("DOKLADY_VAZBY_Zalohy"), iIDDoklad, iIDDodavatel, True)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
            RaiseEvent OdEdit(Me, New System.EventArgs, CastkaCelkem, CastkaCelkemCizi)
        End If

    End Sub

    ''' <summary>
    ''' The code reads Grd.Selected.Rows(0), so exactly one row must be selected. The toolbar
    ''' enables Edit only in that case, and the double-click handler checks the count first. Both
    ''' branches differ only in the read-only flag passed to AddZaloha.
    ''' </summary>
    Private Sub Edit()

        Select Case iReadOnly

            Case False
                Dim frm As New AddZaloha(Grd.Selected.Rows(0).Cells("ID").Value, iIDDoklad, iIDDodavatel, False, False)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                    RaiseEvent OdEdit(Me, New System.EventArgs, CastkaCelkem, CastkaCelkemCizi)
                End If

            Case True
                Dim frm As New AddZaloha(Grd.Selected.Rows(0).Cells("ID").Value, iIDDoklad, iIDDodavatel, False, True)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                    RaiseEvent OdEdit(Me, New System.EventArgs, CastkaCelkem, CastkaCelkemCizi)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' A single confirmation covers all selected rows.
    ''' </summary>
    Private Sub Delete()

        If iReadOnly = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(922), MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim c As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(923), MsgBoxStyle.YesNo)

        If c <> MsgBoxResult.Yes Then Exit Sub

        ' c, which held the dialog answer, now serves as the row index. OdEdit fires after each
        ' deletion, so deleting three rows gives listeners three successive totals. The grid
        ' reloads only after the loop, so the selected rows stay valid while they are read.
        For c = 0 To Grd.Selected.Rows.Count - 1
            DeleteVazbyZalohy(Grd.Selected.Rows(c).Cells("ID").Value)

            RaiseEvent OdEdit(Me, New System.EventArgs, CastkaCelkem, CastkaCelkemCizi)

        Next c

        Nacist()

    End Sub

    ''' <summary>
    ''' Removes one link row by its primary key. An error is reported and the caller's loop moves on
    ''' to the next row, and the command is closed in either case.
    ''' </summary>
    Private Sub DeleteVazbyZalohy(ByVal ID As Integer)

        Dim c As New SqlClient.SqlCommand
        c.Connection = Database.Connection

        Try

            c.CommandText = "DELETE DOKLADY_VAZBY_Zalohy WHERE ID=" & ID
            c.ExecuteNonQuery()

        Catch ex As Exception

            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally

            Database.Close(c)

        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            ' Exceptions from any tool action end here and are reported through the error handler.
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Edit" : Edit()
                Case "Delete" : Delete()
                Case "Export" : Exporting.DataExporter.ExportGrid(Grd)
                Case "mnRefresh" : Nacist()
                ' Opens the advance document whose ID is in ID_Zaloha of the first selected row,
                ' passing -1 converted to the OpenType enum.
                Case "mnDoklad" : Doklady.Prijate.Doklad.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Zaloha").Value, CType(-1, Doklady.Prijate.Enums.OpenType))
            End Select

        Catch ex As Exception

            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub

    ''' <summary>
    ''' Edit runs only when the double-click landed on a row or inside one. Clicks on headers or
    ''' empty space find no RowUIElement ancestor and are ignored. This path has no Try, unlike the
    ''' toolbar path.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim ThisG As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim el As Infragistics.Win.UIElement = ThisG.DisplayLayout.UIElement.LastElementEntered
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf el Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            row = el
        Else
            row = el.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If row Is Nothing Then Exit Sub
        End If

        If Grd.Selected.Rows.Count = 1 Then Edit()

    End Sub

    ''' <summary>
    ''' Selection, key release and mouse release all refresh the toolbar, so the tool states follow
    ''' every way the selection can change.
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
    ''' Sums Castka over all links of the document straight from the database, so the total does not
    ''' depend on grid filtering. With no links SUM returns NULL, which becomes an empty string
    ''' before cSysnum converts it.
    ''' </summary>
    Private Function CastkaCelkem() As Double

        Dim c As New SqlClient.SqlCommand("SELECT Sum(Castka) as Castka from DOKLADY_VAZBY_Zalohy with (nolock) where ID_Doklad=" & iIDDoklad, Database.Connection)
        CastkaCelkem = Database.cSysnum(c.ExecuteScalar & "")
        Database.Close(c)

    End Function

    ''' <summary>
    ''' Same as CastkaCelkem but sums the foreign-currency column Castka_Cizi.
    ''' </summary>
    Private Function CastkaCelkemCizi() As Double

        Dim c As New SqlClient.SqlCommand("SELECT Sum(Castka_Cizi) as Castka from DOKLADY_VAZBY_Zalohy with (nolock) where ID_Doklad=" & iIDDoklad, Database.Connection)
        CastkaCelkemCizi = Database.cSysnum(c.ExecuteScalar & "")
        Database.Close(c)

    End Function

End Class
