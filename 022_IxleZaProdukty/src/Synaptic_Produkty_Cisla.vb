' Lists the reserved free product-card numbers from SKLAD_Produkty_Volnacisla in a grid and lets
' the user add them, set a description on them and delete them. Nacist is the single reload path.
' It builds the query, filters it by the find-bar text when there is any, rebinds the grid,
' selects the first row and refreshes the toolbar through Set_Tlacitka. Toolbar clicks, the find
' bar and a grid double-click all lead into Add, AddNavrhar, Edit, Delete or Nacist. Add, Edit and
' Delete reload with Nacist after writing, while AddNavrhar reloads only when its dialog returns
' OK. Reads use an ADO.NET adapter, and writes go through ADODB on the current connection.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports System.Reflection
Imports Core.NETCore.UI

Public Class Synaptic_Produkty_Cisla

    Public Sub Nacist()
        ' DoEvents runs around the cursor changes so the wait cursor is painted before the
        ' blocking query and the default cursor is painted after it.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try
            Dim Str As String = ""
            Str = "SELECT "
            Str = Str & "     ID, "
            Str = Str & "            Cislo, "
            Str = Str & "            Popis "
            Str = Str & "FROM "
            Str = Str & "      SKLAD_Produkty_Volnacisla with (nolock) "
            Str = Str & "           "
            ' With search text the base query becomes a derived table filtered by LIKE with
            ' wildcards on both sides, so typing 12 matches 120, 512 and A12B. The ordering
            ' wrapper below applies with or without the filter.
            If AxFindBar1.FindedText <> "" Then
                Str = "SELECT * FROM (" + Str + ") DTBL WHERE Cislo like '%' + @Cislo + '%' "
            End If
            Str = "SELECT * FROM (" + Str + ") DTBL Order by Cislo "

            Dim adp As New SqlClient.SqlDataAdapter(Str, Database.Connection)
            ' The parameter is added under the same condition that put @Cislo into the text, so
            ' the query and its parameters always agree.
            If AxFindBar1.FindedText <> "" Then
                adp.SelectCommand.Parameters.AddWithValue("@Cislo", AxFindBar1.FindedText)
            End If
            Dim ds As New DataSet
            Dim dv As New DataView

            adp.Fill(ds, "Tbl")
            dv.Table = ds.Tables(0)
            Grd.DataSource = dv.Table

            Database.Close(adp)

            ' Selecting the first row means Set_Tlacitka enables Edit and Delete whenever the
            ' result is not empty. An empty result leaves both disabled.
            If Grd.Rows.Count > 0 Then
                Grd.Rows.Item(0).Selected = True
            End If

            Set_Tlacitka()

        Catch ex As Exception
            ' Errors are reported here. The cursor reset after the Try still runs, so the wait
            ' cursor does not stay on.
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        End Try

        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Column 0 is ID, the first column of the SELECT, and it stays hidden. Cislo and Popis are
    ''' looked up by name, so they must match the query's column names.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.ExtendedAutoDrag
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn

        Grd.DisplayLayout.Bands(0).ColHeadersVisible = True
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("Cislo").CellAppearance.FontData.Name = "Tahoma"

        Grd.DisplayLayout.Bands(0).Columns("Cislo").Header.Caption = Translator.GetString(717)
        Grd.DisplayLayout.Bands(0).Columns("Popis").Header.Caption = Translator.GetString(718)

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub

    ''' <summary>
    ''' Edit and Delete act on the selected rows, so they are enabled only while at least one row is
    ''' selected. Key and mouse handlers call this because selection changes there.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Edit()
    End Sub

    ''' <summary>
    ''' Opens the designer form modally and reloads only when it returns OK.
    ''' </summary>
    Public Sub AddNavrhar()
        Dim Frm As New IxleZa.Produkty.FrmNavrhar
        Dim vr As DialogResult = Frm.ShowDialog
        If vr = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' An empty entry, which is also what Cancel gives, adds nothing. A number already used as
    ''' Kod_Zbozi in SKLAD_Produkty is skipped without a message. The description starts empty.
    ''' </summary>
    Public Sub Add()
        Dim Cislo As String = InputBox("Zadejte nové volné číslo produktové karty", "Nové volné číslo produktové karty")
        If Cislo <> "" Then
            If Not TestExist(Cislo) Then
                Add(Cislo, "")
                Nacist()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any product has the trimmed input as its code. Any exception also returns
    ''' True, so Add does no insert when the check cannot finish.
    ''' </summary>
    Private Function TestExist(ByVal Cislo As String) As Boolean
        Try
            Dim Rst As New ADODB.Recordset
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Core.CurrentConnection.mdCurrent.ADO
            Cmd.CommandText = "SELECT * from SKLAD_Produkty where Kod_Zbozi = ? "
            ' The size is at least 1, so an entry of only spaces still gets a valid parameter
            ' length.
            Cmd.Parameters.Append(Cmd.CreateParameter("Kod_Zbozi", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(Trim(Cislo)), 1), Trim(Cislo)))
            Rst.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Rst.EOF Then
                Rst.Close()
                Return True
            Else
                Rst.Close()
                Return False
            End If
        Catch
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Fills the row chosen by the ID from Database.NewID with the number, the description, the
    ''' current user and the server date, then saves it with Update. Cislo is stored as entered,
    ''' while TestExist compared the trimmed value.
    ''' </summary>
    Private Sub Add(ByVal Cislo As String, ByVal Popis As String)
        Dim Rst As New ADODB.Recordset
        Rst.Open("SELECT * from SKLAD_Produkty_Volnacisla where ID=" & Database.NewID("SKLAD_Produkty_Volnacisla"), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Rst.Fields("Cislo").Value = Cislo
        Rst.Fields("Popis").Value = Popis
        Rst.Fields("ID_Uzivatel").Value = Core.CurrentConnection.mdCurrent.User.ID
        Rst.Fields("Datum").Value = Core.DateTime.ServerDateTime.ServerDate
        Rst.Update()
        Rst.Close()
        Rst = Nothing
    End Sub

    ''' <summary>
    ''' One description is written to every selected row, each row by its hidden ID in its own
    ''' UPDATE. A blank or whitespace-only entry cancels, but a non-blank one is stored untrimmed.
    ''' </summary>
    Public Sub Edit()
        Dim Popis As String = InputBox("Popis (rezervace čísel)", "Popis (rezervace) čísel")
        If Trim(Popis) = "" Then Exit Sub

        Dim Rst As New ADODB.Recordset
        For y As Integer = 0 To Grd.Selected.Rows.Count - 1
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Core.CurrentConnection.mdCurrent.ADO
            Cmd.CommandText = "UPDATE SKLAD_Produkty_Volnacisla SET Popis=? where ID=" & Grd.Selected.Rows(y).Cells("ID").Value
            Cmd.Parameters.Append(Cmd.CreateParameter("Popis", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Len(Popis), Popis))
            Rst.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Next
        Rst = Nothing
        Nacist()
    End Sub

    Public Sub Delete()
        ' Nothing is deleted unless the translated confirmation returns Yes. Each selected row is
        ' then removed by its ID and the grid reloads.
        Dim tmp As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated(891, MsgBoxStyle.YesNo)
        If tmp <> MsgBoxResult.Yes Then Exit Sub
        Dim Rst As New ADODB.Recordset
        For y As Integer = 0 To Grd.Selected.Rows.Count - 1
            Rst.Open("DELETE SKLAD_Produkty_Volnacisla where ID=" & Grd.Selected.Rows(y).Cells("ID").Value, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Next
        Rst = Nothing
        Nacist()
    End Sub

    Private Sub TxtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys must match the toolbar's tool keys. An unmatched key does nothing.
        Select Case e.Tool.Key
            Case "Navrhar"
                AddNavrhar()
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Running a find reloads the grid, so the current find-bar text becomes the filter.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

End Class
