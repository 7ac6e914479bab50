' Lists saved report definitions from the SESTAVY table in a tree and builds a grid preview of the
' chosen one. Double-clicking a tree node, or the Run menu, sets i_ID_Sestava and calls Nacist.
' Nacist loads the report's source into the grid through Generate, then applies the stored column
' order, visibility, per-column look, editors and summaries, and sets the context-menu links.
' Every later query depends on i_ID_Sestava and on the columns Generate has bound, so that order
' must hold. Columns marked editable get Tag = 1, which the mouse handler checks to allow editing,
' and each edited value is written back to the table and field named in the column's definition.
Imports Core
Imports Core.NetCore
Imports Ixleza.Controls
Imports Core.NetCore.Database
Imports System.Data.SqlClient

Public Class TestLayout
    Inherits IForm

    ''' <summary>
    ''' Stays zero until a tree node with a positive Tag is double-clicked; every query in the class
    ''' puts it straight into its WHERE clause.
    ''' </summary>
    Public i_ID_Sestava As Integer     'ID vybrané sestavy v TREE

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree in SortIndex order: one steel-blue node per report, each with a single
    ''' child "&lt;základní vzhled&gt;". Only that child carries the report ID in its Tag, so
    ''' double-clicking a top-level node loads nothing.
    ''' </summary>
    Sub nc()
        TreeSestavy.Nodes.Clear()
        Dim NewIdCom As SqlCommand = New SqlCommand("SELECT ID,Nazev from SESTAVY order by SortIndex", Database.Connection)
        Dim NewDadaReader As SqlDataReader = NewIdCom.ExecuteReader
        While NewDadaReader.Read
            ' Appending "" turns a DBNull name into an empty string before Trim.
            Dim TN As TreeNode = TreeSestavy.Nodes.Add(Trim(NewDadaReader("Nazev") & ""))
            TN.ForeColor = Color.SteelBlue

            Dim TN2 As TreeNode = TN.Nodes.Add("<základní vzhled>")
            ' Val returns a Double, so an ID of 7 is stored as 7.0; the double-click handler
            ' converts it back to Integer.
            TN2.Tag = Val(NewDadaReader("ID") & "")
        End While
        Database.Close(NewDadaReader, NewIdCom)

    End Sub

    Public Sub Nacist()
        ' There are five steps. After each one the bar advances and Application.DoEvents lets the
        ' form repaint, and the bar resets to 0 at the end.
        PBar1.Maximum = 5
        ' Nacteni dat
        Dim NewIdCom As SqlCommand = New SqlCommand("SELECT  qry from SESTAVY where ID=" & i_ID_Sestava, Database.Connection)
        Dim NewDadaReader As SqlDataReader = NewIdCom.ExecuteReader
        ' If no report has this ID, Generate is skipped and the grid keeps its previous data, but
        ' the later steps still run against it.
        If NewDadaReader.Read Then
            Generate(Trim(NewDadaReader("qry") & ""))
        End If
        Database.Close(NewDadaReader, NewIdCom)

        PBar1.Value = 1 : Application.DoEvents()
        ' These steps look up grid columns by key, so they only work after Generate has bound the
        ' data that creates those columns.
        SetColsPosition()                        'Nastavim pozice slouepu a tyto seradim
        PBar1.Value = 2 : Application.DoEvents()

        SetColsVisible()                        'Nastavim viditelnosti sloupcu
        PBar1.Value = 3 : Application.DoEvents()

        SetColOther()
        PBar1.Value = 4 : Application.DoEvents()

        'Nacte hyperlinky
        NacistOdkazy()
        PBar1.Value = 5 : Application.DoEvents()

        Grd.ContextMenu = ContextMenu1

        PBar1.Value = 0 : Application.DoEvents()
    End Sub

    Public Sub Generate(ByVal Qry As String)
        ' The stored qry text is placed after FROM, so it must be a table, a view or an aliased
        ' subquery; "X" becomes "SELECT TOP 10 * from X ". Only ten rows are loaded, which is
        ' enough for a layout preview.
        Qry = "SELECT TOP 10 * from " & Qry & " "
        '
        ' Nastaveni adapteru nad tabulkou. dodani datasetu a aktualizace grtidu
        '
        Dim Ds As New DataSet
        Dim DataAdapter As SqlDataAdapter
        DataAdapter = New SqlDataAdapter(Qry, Database.Connection)
        DataAdapter.Fill(Ds, "Tbl")
        ' Binding raises InitializeLayout, which clears the band's summaries before
        ' Internal_ColSummary adds them again.
        Grd.SetDataBinding(Ds, "Tbl")
        ' Zavreni spojeni
        Database.Close(DataAdapter)
    End Sub

    ''' <summary>
    ''' Sets defaults whenever the grid builds its layout: cell selection on click, sorting on
    ''' several columns via header clicks, light gray borders and row filtering.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.RowAppearance.BorderColor = Color.LightGray
        e.Layout.Override.CellAppearance.BorderColor = Color.LightGray

        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        '
        ' Odstranim jiz jednou nastavene  COUNT
        '
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
    End Sub

    ''' <summary>
    ''' Cols_Index holds "key=position" pairs separated by semicolons, e.g. "Nazev=0;Cena=1" puts
    ''' Nazev first and Cena second.
    ''' </summary>
    Private Sub SetColsPosition()
        '
        ' Nastaveni pozice a serazeni true pozic . Jinak nejsou vysunuty na index s realnou velikosti
        Try


            ' The whole row is read, but only Cols_Index is used.
            Dim NewIdCom As SqlCommand = New SqlCommand("SELECT * from SESTAVY where ID=" & i_ID_Sestava, Database.Connection)
            Dim NewDadaReader As SqlDataReader = NewIdCom.ExecuteReader
            Try

            If NewDadaReader.Read Then
                ' A pair without "=" (for example the empty piece after a trailing semicolon) or
                ' an unknown column key throws. The outer Catch then ends the loop, so any later
                ' pairs are not applied, while Finally still closes the reader.
                Dim _Array As Array = Split(Trim(NewDadaReader("Cols_Index") & ""), ";")
                For xx As Integer = 0 To _Array.Length - 1
                    Dim aRow As Array = Split(_Array(xx), "=")
                    Grd.DisplayLayout.Bands(0).Columns(Trim(aRow(0))).Header.VisiblePosition = Val(Trim(aRow(1)))
                Next
            End If

            Finally
                Database.Close(NewDadaReader, NewIdCom)
            End Try

        Catch ex As Exception
            '
            ' Pokud dojde k chybe (napr. sloupec jiz neexistuje - smazan v DB udajich)
            '
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same "key=value" list format. A value of 1 shows the column and any other value
    ''' hides it, e.g. "Cena=0" hides Cena. An error stops the remaining pairs, as in
    ''' SetColsPosition.
    ''' </summary>
    Public Sub SetColsVisible()
        ' Nastaveni viditelnosti sloupcu
        Try
            Dim NewIdCom As SqlCommand = New SqlCommand("SELECT Cols_Visible from SESTAVY where ID=" & i_ID_Sestava, Database.Connection)
            Dim NewDadaReader As SqlDataReader = NewIdCom.ExecuteReader
            Try
            If NewDadaReader.Read Then
                Dim _Array As Array = Split(Trim(NewDadaReader("Cols_Visible") & ""), ";")
                For XX As Integer = 0 To _Array.Length - 1
                    Dim aRow As Array = Split(_Array(XX), "=")
                    '
                    ' Sloupec je videt ? krome texti v Hiden je ve vetem bool
                    '
                    If Val(Trim(aRow(1))) = 1 Then
                        Grd.DisplayLayout.Bands(0).Columns(Trim(aRow(0))).Hidden = False
                    Else
                        Grd.DisplayLayout.Bands(0).Columns(Trim(aRow(0))).Hidden = True
                    End If
                Next
            End If
            Finally
                Core.NetCore.Database.Close(NewDadaReader, NewIdCom)
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Visits every bound column and looks up its definition twice, once for display and editor
    ''' settings and once for its summary. A column with no row in SESTAVY_Sloupce keeps the grid's
    ''' defaults.
    ''' </summary>
    Public Sub SetColOther()
        For X As Integer = 0 To Grd.DisplayLayout.Bands(0).Columns.Count - 1
            Internal_ColProperty(Grd.DisplayLayout.Bands(0).Columns(X).Key)
            Internal_ColSummary(Grd.DisplayLayout.Bands(0).Columns(X).Key)
        Next
    End Sub

    Public Sub Internal_ColProperty(ByVal Key As String)
        ' The report ID is concatenated into the text, while the column key goes in as a
        ' parameter.
        Dim newIdcom As SqlCommand = New SqlCommand("SELECT * from SESTAVY_Sloupce WHERE      ID_Sestava=" & i_ID_Sestava & " AND            ID_Sloupec=@Key ", Database.Connection)
        newIdcom.Parameters.AddWithValue("@Key", Key)
        Dim DataReader As SqlDataReader = newIdcom.ExecuteReader
        If DataReader.Read Then
            Grd.DisplayLayout.Bands(0).Columns(Key).Header.Caption = Trim(DataReader("Nazev") & "")
            Grd.DisplayLayout.Bands(0).Columns(Key).Format = Trim(DataReader("Format") & "")
            ' Align is a number cast straight to the horizontal alignment enum.
            Grd.DisplayLayout.Bands(0).Columns(Key).CellAppearance.TextHAlign = Val(DataReader("Align") & "")

            ' The colors are stored as ARGB integers. A null or 0 value gives Color.FromArgb(0),
            ' which has alpha 0 and is therefore fully transparent.
            Grd.DisplayLayout.Bands(0).Columns(Key).CellAppearance.BackColor = Color.FromArgb(Val(DataReader("Color_1") & ""))
            Grd.DisplayLayout.Bands(0).Columns(Key).CellAppearance.ForeColor = Color.FromArgb(Val(DataReader("Color_2") & ""))

            ' Tag = 1 is the marker Grd_MouseDown reads to switch the grid into edit-on-click mode
            ' for this column.
            If Val(DataReader("Editor") & "") = 1 Then
                '
                ' Nacti IndexField do tagu grid.column.tag
                ' Pokud indexfield je nadstavena, pak povol edit
                '
                Grd.DisplayLayout.Bands(0).Columns(Key).Tag = 1

                ' Editor_Type 0 gives a borderless text editor, 1 a drop-down combo, 2 a masked
                ' numeric spinner and 3 a date editor. Any other value attaches no editor, but the
                ' column still gets the always-visible button below.
                Select Case Val(DataReader("Editor_Type") & "")
                    Case 0
                        Dim _se As New Ixleza.Controls.ITextEditor
                        _se.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                        Grd.DisplayLayout.Bands(0).Columns(Key).EditorControl = _se
                    Case 1
                        Dim se As New Infragistics.Win.UltraWinEditors.UltraComboEditor
                        se.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
                        Grd.DisplayLayout.Bands(0).Columns(Key).EditorControl = se
                    Case 2
                        ' Nastavíme formát podle Format Cells
                        Grd.DisplayLayout.Bands(0).Columns(Key).MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludePromptChars
                        Grd.DisplayLayout.Bands(0).Columns(Key).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludePromptChars
                        Grd.DisplayLayout.Bands(0).Columns(Key).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludePromptChars
                        ' Builds the input mask from Format: every "#" and "0" becomes "n" and
                        ' spaces are removed, so "# ##0.00" becomes "nnnn.nn".
                        Dim _mi As String = Replace(Replace(Replace(Trim(DataReader("Format") & ""), "#", "n"), "0", "n"), " ", "")
                        Grd.DisplayLayout.Bands(0).Columns(Key).MaskInput = _mi
                        ' Char.MinValue as the prompt character means no visible placeholder is
                        ' shown in empty mask positions.
                        Grd.DisplayLayout.Bands(0).Columns(Key).PromptChar = Char.MinValue
                        Dim se As New Infragistics.Win.UltraWinEditors.UltraNumericEditor
                        se.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
                        se.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
                        se.AlwaysInEditMode = True

                        Try
                        Catch
                        End Try
                        Grd.DisplayLayout.Bands(0).Columns(Key).EditorControl = se


                    Case 3
                        Dim se As New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
                        Grd.DisplayLayout.Bands(0).Columns(Key).EditorControl = se
                End Select
                Grd.DisplayLayout.Bands(0).Columns(Key).ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            End If
        End If

        Database.Close(DataReader, newIdcom)
    End Sub

    ''' <summary>
    ''' When Summary = 1, this adds a summary keyed by the column key. Summary_Type is a number cast
    ''' to the grid's summary type, and the stored align, format and ARGB colors style it. It relies
    ''' on InitializeLayout having cleared older summaries, because a duplicate key would clash.
    ''' </summary>
    Public Sub Internal_ColSummary(ByVal Key As String)
        Dim newIdcom As SqlCommand = New SqlCommand("SELECT TOP 10 * from SESTAVY_Sloupce WHERE      ID_Sestava=" & i_ID_Sestava & " AND            ID_Sloupec=@Key ", Database.Connection)
        newIdcom.Parameters.AddWithValue("@Key", Key)
        Dim DataReader As SqlDataReader = newIdcom.ExecuteReader
        If DataReader.Read Then
            If Val(DataReader("Summary") & "") = 1 Then
                '
                ' Nastaveni ColumnSumatotu
                '

                Grd.DisplayLayout.Bands(0).Summaries.Add(Key, Val(DataReader("Summary_Type") & ""), Grd.DisplayLayout.Bands(0).Columns(Key), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
                Grd.DisplayLayout.Bands(0).Summaries.Item(Key).Appearance.TextHAlign = Val(DataReader("Summary_Align") & "")
                Grd.DisplayLayout.Bands(0).Summaries.Item(Key).DisplayFormat = Trim(DataReader("Summary_Format") & "")

                Grd.DisplayLayout.Bands(0).Summaries.Item(Key).Appearance.BackColor = Color.FromArgb(Val(DataReader("Summary_Color_1") & ""))

                Grd.DisplayLayout.Bands(0).Summaries.Item(Key).Appearance.ForeColor = Color.FromArgb(Val(DataReader("Summary_Color_2") & ""))


                ' These border settings apply to the whole band, so they are simply set again for
                ' each summarized column.
                Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
                Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
                Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None

            End If
        End If
        Database.Close(DataReader, newIdcom)
    End Sub

    Private Sub Grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.CellChange
        Grd.Update()
    End Sub
#Region " Funkce pro Editace, nastavovani, Update radku,, Delete "
    ''' <summary>
    ''' The first selected cell decides the mode. If its column has Tag = 1, clicks switch to
    ''' editing. Otherwise clicks select rows, and edit mode is toggled before and after the change.
    ''' With no selected cell, Cells(0) throws and the Catch restores plain cell selection.
    ''' </summary>
    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        '
        ' Povoli upravy v gridu. Umozni v nem editace. Krome toho, pripadne operace si zakaze.
        '
        Try
            If Grd.Selected.Cells(0).Column.Tag = 1 Then
                Grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ToggleCellSel)
            Else
                Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ToggleEditMode)
                Grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ToggleEditMode)
            End If
        Catch
            Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ToggleEditMode)
            Grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
            Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ToggleEditMode)
        End Try


    End Sub

    ''' <summary>
    ''' The returned row ID is not used here; the call is made for the database write it performs.
    ''' </summary>
    Private Sub Grd_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.AfterCellUpdate
        Dim ID_Adr As Integer = internalGetIndexFiledValue(e.Cell.Column.Key, e.Cell.Row, (e.Cell.Value))
    End Sub

    Private Function internalGetIndexFiledValue(ByVal Col As String, ByVal Row As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal Value As Object) As Integer
        Dim newIdcom As SqlCommand = New SqlCommand("SELECT * from SESTAVY_Sloupce WHERE  ID_Sloupec=@Col AND        ID_Sestava=" & i_ID_Sestava, Database.Connection)
        newIdcom.Parameters.AddWithValue("@Col", Col)
        Dim DataReader As SqlDataReader = newIdcom.ExecuteReader
        Dim vrat As Integer
        If DataReader.Read Then
            ' A missing or non-numeric index cell gives Val = 0, so the update targets ID 0.
            vrat = Val(Row.Cells(Trim(DataReader("Editor_IndexField") & "")).Value)

            UpdateData(vrat, Trim(DataReader("Editor_Table") & ""), Trim(DataReader("Editor_TableField") & ""), Value)
        Else
            vrat = -1

        End If
        Database.Close(DataReader, newIdcom)
        Return vrat
    End Function

    Private Sub UpdateData(ByVal ID As Integer, ByVal Table As String, ByVal Field As String, ByVal Value As Object)
        Try


            Dim newIdcom As SqlCommand
            ' Table and field names cannot be SQL parameters, so they are concatenated from the
            ' column definition; only the new value is passed as a parameter. The target table
            ' must have an ID column.
            newIdcom = New SqlCommand("UPDATE " & Table & " SET " & Field & "=@Value WHERE ID=" & ID, Core.NetCore.Database.Connection)
            newIdcom.Parameters.AddWithValue("@Value", Value)
            newIdcom.ExecuteNonQuery()
            Core.NetCore.Database.Close(newIdcom)
        Catch
            ' On failure the message shows the ID, table, field, value and error text, and the
            ' grid keeps the edited value.
            Ixleza.Controls.UI.MsgboxTranslated("Chyba při aktualizaci položky : " & vbCrLf & "ID=" & ID & vbCrLf & "Table=" & Table & vbCrLf & "Field=" & Field & vbCrLf & "Value=" & Value.ToString & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Each Ext_ flag equal to 1 shows the matching context-menu item, and any other value hides
    ''' it. If the report row is missing, the items keep their previous visibility.
    ''' </summary>
    Public Sub NacistOdkazy()
        Dim NewIdCom As SqlCommand = New SqlCommand("SELECT * from SESTAVY where ID=" & i_ID_Sestava, Database.Connection)
        Dim NewDadaReader As SqlDataReader = NewIdCom.ExecuteReader
        If NewDadaReader.Read Then
            If Val(NewDadaReader("Ext_SkladKarta") & "") = 1 Then
                mn_SK.Visible = True
            Else
                mn_SK.Visible = False
            End If

            If Val(NewDadaReader("Ext_ProdKarta") & "") = 1 Then
                mn_PK.Visible = True
            Else
                mn_PK.Visible = False
            End If

            If Val(NewDadaReader("Ext_AdresKarta") & "") = 1 Then
                mn_AK.Visible = True
            Else
                mn_AK.Visible = False
            End If

            If Val(NewDadaReader("Ext_Prijemka") & "") = 1 Then
                MN_Prijemka.Visible = True
            Else
                MN_Prijemka.Visible = False
            End If

            If Val(NewDadaReader("Ext_Vydejka") & "") = 1 Then
                mn_Vydejka.Visible = True
            Else
                mn_Vydejka.Visible = False
            End If

            If Val(NewDadaReader("Ext_PrijDoklad") & "") = 1 Then
                mn_PrijDoklad.Visible = True
            Else
                mn_PrijDoklad.Visible = False
            End If

            If Val(NewDadaReader("Ext_VydDoklad") & "") = 1 Then
                mn_VydDoklad.Visible = True
            Else
                mn_VydDoklad.Visible = False
            End If
        End If

        Database.Close(NewDadaReader, NewIdCom)
    End Sub
    Private Sub mn_SK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_SK.Click

    End Sub

    Private Sub mn_PK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_PK.Click

    End Sub

    Private Sub mn_AK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_AK.Click

    End Sub

    Private Sub MN_Prijemka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN_Prijemka.Click

    End Sub

    Private Sub mn_Vydejka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Vydejka.Click

    End Sub

    Private Sub mn_PrijDoklad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_PrijDoklad.Click

    End Sub

    Private Sub mn_VydDoklad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_VydDoklad.Click

    End Sub

    ''' <summary>
    ''' Reloads the current report using the same i_ID_Sestava.
    ''' </summary>
    Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Refresh.Click
        Nacist()
    End Sub

    Private Sub TreeSestavy_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeSestavy.AfterSelect
    End Sub

    Private Sub TreeSestavy_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeSestavy.DoubleClick
        Try
            ' Only child nodes carry a positive ID. A missing selection or Tag throws, and the
            ' empty Catch ignores it.
            If Val(TreeSestavy.SelectedNode.Tag) > 0 Then
                i_ID_Sestava = TreeSestavy.SelectedNode.Tag

                Nacist()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the report list, which collapses the tree and drops any selection.
    ''' </summary>
    Private Sub mn_RefreshTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_RefreshTree.Click
        nc()
    End Sub

    Private Sub mn_Run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Run.Click
        ' Reuses the double-click logic on the currently selected node; the sender and arguments
        ' are not used.
        TreeSestavy_DoubleClick(New Object, New EventArgs)
    End Sub
End Class
