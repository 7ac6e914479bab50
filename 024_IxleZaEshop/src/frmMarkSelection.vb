' Lets a user mark, for one partner and for each assembly-group node of a catalogue tree, which
' brands are preferred, hidden or just shown. The tree's top level comes from the
' Ixleza.Tecdoc.TecDoc web service when the form is built, and deeper levels are fetched only when
' a node is expanded, using a child with DataKey -2 as a placeholder. Selecting a node fills the
' brand grid from TECDOC_Brands joined to the SHOP_BrandsConfiguration rows for that partner,
' group and level. It also gathers the settings of the node and its ancestors into
' iParentBrandsConfig, and InitializeRow shows those on rows that have no setting of their own.
' Editing a State cell writes straight to SHOP_BrandsConfiguration, while RefreshCurrentNode
' recounts the preferred and hidden totals shown on the selected tree node; the iLoaded flag keeps
' grid filling and inherited values from being written back.
Imports System.Data.SqlClient
Imports Core
Imports Core.Misc
Imports Core.NETCore
Imports Core.Enums
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Exporting
Imports Ixleza
Imports Ixleza.Controls
Imports Ixleza.Tecdoc
Imports Ixleza.Controls.UI

Public Class frmMarkSelection
    ''' <summary>
    ''' Partner whose rows are read and written in SHOP_BrandsConfiguration; it is spliced into
    ''' every query, and the parameterless constructor leaves it at -1, the same partner value
    ''' GetMarkSelection uses for its fallback rows.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Chains to the main constructor with partner -1.
    ''' </summary>
    Public Sub New()
        Me.New(-1)
    End Sub

    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner
        ' The web service is initialised once per process, with a task window shown meanwhile,
        ' because LoadTecDocTree calls TecDoc.TecDocWebService right after.
        If Not Ixleza.Tecdoc.TecDoc.Initialized Then
            UserInterface.UI.TaskShow(Me, "Příprava rozhraní TecDoc", "Probíhá příprava rozhraní TecDoc...", "")
            Ixleza.Tecdoc.TecDoc.Init()
            UserInterface.UI.TaskHide()
        End If
        Dim TecDocService As Core.TecDocProxy.TecdocToCatService
        TecDocService = Ixleza.Tecdoc.TecDoc.TecDocWebService
        ' Runs after iIDPartner is set, since GetNodeConfiguration puts the partner into its count
        ' queries for every node added.
        LoadTecDocTree()
    End Sub

    ''' <summary>
    ''' Načte strom konstrukčních skupin TecDoc
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadTecDocTree()
        ' DoEvents before and after the cursor change lets the wait cursor paint before the
        ' blocking web call; the same pattern closes the method.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            treeStructure.Nodes.Clear()

            ' IEngineID is a field with an initializer, so it is already set when the constructor
            ' calls this; only -1 stops the web request and leaves one "není" node with DataKey
            ' -1.
            If Me.IEngineID = -1 Then
                Dim zaznam As New Infragistics.Win.UltraWinTree.UltraTreeNode
                zaznam.Text = "není"
                zaznam.DataKey = -1
                treeStructure.Nodes.Add(zaznam)
                Exit Try
            End If

            ' No parentNodeId is set, so the request asks for the top level of the assembly-group
            ' tree, with linking target type "C" and without nested child nodes.
            Dim Request As New Core.TecDocProxy.ChildNodesAllLinkingTarget2Request
            Dim Response As New Core.TecDocProxy.ChildNodesAllLinkingTarget2Response
            Request.provider = Core.Setting.SettingForTecDoc.Provider
            Request.lang = Core.Setting.SettingForTecDoc.Lang
            Request.linkingTargetType = "C"
            Request.childNodes = False

            Response = Ixleza.Tecdoc.TecDoc.TecDocWebService.getChildNodesAllLinkingTarget2(Request)

            Dim Node As Core.TecDocProxy.ChildNodesAllLinkingTarget2Record
            ' Top-level groups without children are skipped; each group kept gets its own node
            ' plus a -2 placeholder child so the tree shows an expander and LoadSubNodes knows the
            ' real children are still to be fetched.
            For Each Node In Response.data.array
                If Node.hasChilds Then

                    Dim odvetvi As String = ""
                    Dim NovyZaznam As New Infragistics.Win.UltraWinTree.UltraTreeNode


                    odvetvi = Node.assemblyGroupName
                    NovyZaznam.Text = odvetvi
                    NovyZaznam.DataKey = Node.assemblyGroupNodeId
                    ' Added to the tree before Level is read, so the level passed to
                    ' GetNodeConfiguration is that of a root node.
                    treeStructure.Nodes.Add(NovyZaznam)
                    NovyZaznam.Cells("Name").Value = odvetvi
                    ' Preferred and hidden counts for this group, level and partner; a count above
                    ' zero is shown in bold so configured groups stand out.
                    Dim KonfInfo As NodeConfInfo = GetNodeConfiguration(NovyZaznam.DataKey, NovyZaznam.Level, False)
                    NovyZaznam.Cells("Prefered").Value = KonfInfo.Preffered
                    NovyZaznam.Cells("Hidden").Value = KonfInfo.Hidden
                    If KonfInfo.Preffered > 0 Then NovyZaznam.Cells("Prefered").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    If KonfInfo.Hidden > 0 Then NovyZaznam.Cells("Hidden").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                    Dim loadNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    loadNode.Text = "Načítání..."
                    loadNode.DataKey = -2
                    NovyZaznam.Nodes.Add(loadNode)
                End If
            Next

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Progress is raised on the main form after every tree load, even when the load failed and
        ' the error was handled.
        MainForm.GetNew.RaiseProgress()
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Načte subnodes pro node, který je rozbalovaný
    ''' </summary>
    ''' <param name="ParentNode"></param>
    ''' <remarks></remarks>
    Private Sub LoadSubNodes(ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            ' Lazy loading: only a node whose single child is the -2 placeholder still has its
            ' children to load; the placeholder is removed first. Any other node is left as it is.
            If ParentNode.Nodes.Count <> 1 OrElse ParentNode.Nodes(0).DataKey <> -2 Then Exit Try
            If ParentNode.Nodes(0).DataKey = -2 Then ParentNode.Nodes.Remove(ParentNode.Nodes(0))

            Dim Request As New Core.TecDocProxy.ChildNodesAllLinkingTarget2Request
            Dim Response As New Core.TecDocProxy.ChildNodesAllLinkingTarget2Response
            Request.provider = Core.Setting.SettingForTecDoc.Provider
            Request.lang = Core.Setting.SettingForTecDoc.Lang
            Request.linkingTargetType = "C"
            Request.childNodes = False
            ' The expanded node's DataKey is the assembly-group id of the parent whose children
            ' are requested.
            Request.parentNodeId = ParentNode.DataKey
            Response = Ixleza.Tecdoc.TecDoc.TecDocWebService.getChildNodesAllLinkingTarget2(Request)

            Dim Node As New Core.TecDocProxy.ChildNodesAllLinkingTarget2Record
            ' Unlike the top level, every child is added, leaves included; only children reporting
            ' hasChilds get the -2 placeholder for their own lazy load.
            For Each Node In Response.data.array
                Dim odvetvi As String = ""
                Dim NovyZaznam As New Infragistics.Win.UltraWinTree.UltraTreeNode


                odvetvi = Node.assemblyGroupName
                NovyZaznam.Text = odvetvi
                NovyZaznam.DataKey = Node.assemblyGroupNodeId
                ' Added before Level is read, so each child's level is one deeper than its
                ' parent's and matches the level LoadBrands later stores with its settings.
                ParentNode.Nodes.Add(NovyZaznam)
                NovyZaznam.Cells("Name").Value = odvetvi
                Dim KonfInfo As NodeConfInfo = GetNodeConfiguration(NovyZaznam.DataKey, NovyZaznam.Level, False)
                NovyZaznam.Cells("Prefered").Value = KonfInfo.Preffered
                NovyZaznam.Cells("Hidden").Value = KonfInfo.Hidden
                If KonfInfo.Preffered > 0 Then NovyZaznam.Cells("Prefered").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                If KonfInfo.Hidden > 0 Then NovyZaznam.Cells("Hidden").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                If Node.hasChilds Then
                    Dim loadNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    loadNode.Text = "Načítání"
                    loadNode.DataKey = -2
                    NovyZaznam.Nodes.Add(loadNode)
                End If
            Next

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    Private Sub LoadArticles(ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)
    End Sub


    ''' <summary>
    ''' Vrací konfiguraci pro danou konstrukční skupinu
    ''' </summary>
    ''' <param name="IDConstGroup"></param>
    ''' <param name="IDLevel"></param>
    ''' <param name="GenericArticle"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNodeConfiguration(ByVal IDConstGroup As Integer, ByVal IDLevel As Integer, ByVal GenericArticle As Boolean) As NodeConfInfo
        ' Counts SHOP_BrandsConfiguration rows for the group, level and partner: ID_Status 1 gives
        ' Preffered and 2 gives Hidden, the same values as BrandPreferences. Example: two brands
        ' preferred and one hidden in group 100 at level 1 for the partner return Preffered 2 and
        ' Hidden 1. Appending "" before Val turns a null result into 0; if a query fails the error
        ' is handled and the counts stay 0 from that point on.
        Dim cmd As New SqlClient.SqlCommand
        Dim myval As New NodeConfInfo
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "SELECT Count(*) FROM [SHOP_BrandsConfiguration] WHERE ID_ConstGroup=" & IDConstGroup & _
                " AND ID_Level=" & IDLevel & " AND ID_Status=1 AND ID_Partner=" & iIDPartner
            myval.Preffered = Val(cmd.ExecuteScalar & "")

            cmd.CommandText = "SELECT Count(*) FROM [SHOP_BrandsConfiguration] WHERE ID_ConstGroup=" & IDConstGroup & _
                " AND ID_Level=" & IDLevel & " AND ID_Status=2  AND ID_Partner=" & iIDPartner
            myval.Hidden = Val(cmd.ExecuteScalar & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
        Return myval
    End Function

    ''' <summary>
    ''' Načtení podřízených node, událost po Expand
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ut_Sortimenty_AfterExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treeStructure.AfterExpand
        ' Children are loaded after the expand event and the node is then scrolled into view,
        ' because the new children change the visible layout.
        Try
            Call LoadSubNodes(e.TreeNode)
            e.TreeNode.BringIntoView(True)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Group and level of the brands now shown in the grid; AfterCellUpdate writes with them and
    ''' the Aktualizovat and ResetAll tools reload with them.
    ''' </summary>
    Dim iIDConstGroup As Integer = -1
    Dim iIDLevel As Integer = 0
    ''' <summary>
    ''' Only compared with -1 in LoadTecDocTree; any other value lets the tree load.
    ''' </summary>
    Dim IEngineID As Integer = 7909

    ''' <summary>
    ''' False while the grid is being filled, so AfterCellUpdate does not write the loaded or
    ''' inherited values back to the database.
    ''' </summary>
    Private iLoaded As Boolean = False
    Private Sub LoadBrands(ByVal IDConstGroup As Integer, ByVal IDLevel As Integer)
        ' Stored first so later cell edits are written against the group and level now shown.
        iIDConstGroup = IDConstGroup
        iIDLevel = IDLevel

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            iLoaded = False
            ' Lists every brand with TecDoc_ID above 0, left-joined to this partner's row for the
            ' group and level. Nastaveno is 1 when an own row exists, State is its status or 0,
            ' and ParentState is an empty column that InitializeRow fills with text.
            Dim SQL As String = "Select " & _
                "     TECDOC_Brands.ID , " & _
                "               CASE WHEN BrandsConfig.ID_Status is null THEN 0 ELSE 1 END as Nastaveno , " & _
                "               isnull(TECDOC_Brands.TecDoc_ID,-1) as TecDoc_ID , " & _
                "               TECDOC_Brands.Name as BrandName , " & _
                "               isnull(BrandsConfig.ID_Status,0) as State , " & _
                "                '' as ParentState " & _
                "FROM      TECDOC_Brands " & _
                "               LEFT JOIN " & _
                "               (SELECT * FROM SHOP_BrandsConfiguration WHERE  ID_Partner=" & iIDPartner & " AND ID_ConstGroup=" & IDConstGroup & " AND ID_Level=" & iIDLevel & ") BrandsConfig ON BrandsConfig.ID_Brand=TECDOC_Brands.TecDoc_ID " & _
                "WHERE    TECDOC_Brands.TecDoc_ID > 0 "

            ' Wrapped in an outer query only to sort by brand name, descending.
            SQL = "SELECT * from (" & SQL & ") DTBLORDER ORDER BY BrandName Desc "
            'Set bezprostředně nadřízené větvě
            'Může být vlastní, nebo podle nadřízené větve
            'Podle nadřízené větve - určuje zda je nadřízena větev nastavena výrobce v Preferované, Hidden, View nebo nenastavena, pak platí stejně jaka parent
            Dim ListOfParents As New List(Of Integer)
            ' Takes the tree's current selection; the list starts with that node and walks up to
            ' the root, so in GetMarkSelection a nearer group wins over a farther one.
            Dim CurNode As Infragistics.Win.UltraWinTree.UltraTreeNode = treeStructure.SelectedNodes(0)
            ListOfParents.Add(CurNode.DataKey)

            While CurNode.Parent IsNot Nothing
                CurNode = CurNode.Parent
                ListOfParents.Add(CurNode.DataKey)
            End While

            ' Computed before the grid is bound, because InitializeRow fires while binding and
            ' reads iParentBrandsConfig for rows without their own setting.
            iParentBrandsConfig = GetMarkSelection(ListOfParents, iIDPartner)

            Dim da As SqlDataAdapter = New System.Data.SqlClient.SqlDataAdapter(SQL, Database.Connection)
            Dim ds As DataSet = New DataSet
            Dim dv As New DataView
            da.Fill(ds, "Tbl")
            dv.Table = ds.Tables(0)
            ' Binding the table raises InitializeRow for each row while iLoaded is still False.
            Grd.DataSource = dv.Table
            Database.Close(da)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Set in Finally so edits are written again even if the load failed.
            iLoaded = True
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Commits the row to the bound table as soon as a value is picked from the State list, then
    ''' recounts the totals on the selected tree node.
    ''' </summary>
    Private Sub Grd_AfterCellListCloseUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.AfterCellListCloseUp
        e.Cell.Row.Update()

        'Okamžitý refresh aktuálně vybrané node kvůli "Podle nadřízené větve"
        RefreshCurrentNode()
    End Sub

    ''' <summary>
    ''' Only State edits are saved. View (0) deletes the brand's row, so an own "show" setting is
    ''' stored as no row at all; any other value deletes and inserts in one batch, keeping at most
    ''' one row per partner, group, level and brand. Example: choosing Skrýt for TecDoc_ID 33 in
    ''' group 100 at level 1 replaces that brand's row with one having ID_Status 2.
    ''' </summary>
    Private Sub Grd_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.AfterCellUpdate
        If iLoaded = False Then Exit Sub
        If e.Cell.Column.Key = "State" Then
            Dim val As Integer = e.Cell.Value
            If val = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.View Then
                Dim DelCmd As New SqlClient.SqlCommand
                Try
                    DelCmd.CommandText = "DELETE SHOP_BrandsConfiguration WHERE  ID_Partner=" & iIDPartner & " " & _
                        " AND ID_ConstGroup=" & iIDConstGroup & " AND ID_Level=" & iIDLevel & " AND ID_Brand=@IDBrand"
                    DelCmd.Parameters.AddWithValue("@IDBrand", e.Cell.Row.Cells("TecDoc_ID").Value)
                    DelCmd.Connection = Database.Connection
                    DelCmd.ExecuteNonQuery()
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Database.Close(DelCmd)
                End Try
            Else
                Dim cmd As New SqlClient.SqlCommand
                Try
                    cmd.CommandText = "DELETE SHOP_BrandsConfiguration WHERE  ID_Partner=" & iIDPartner & " " & _
                        " AND ID_ConstGroup=" & iIDConstGroup & " AND ID_Level=" & iIDLevel & " AND ID_Brand=@IDBrand "
                    ' Both statements run in the same ExecuteNonQuery, so the old row is removed
                    ' before the new one is inserted.
                    cmd.CommandText &= "INSERT INTO SHOP_BrandsConfiguration (ID_Level,ID_ConstGroup,ID_Brand,ID_Status,ID_Partner) " & _
                        "SELECT " & iIDLevel & ",  " & iIDConstGroup & " , @IDBrand, @IDStatus, " & iIDPartner
                    cmd.Parameters.AddWithValue("@IDBrand", e.Cell.Row.Cells("TecDoc_ID").Value)
                    cmd.Parameters.AddWithValue("@IDStatus", e.Cell.Value)
                    cmd.Connection = Database.Connection
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Database.Close(cmd)
                End Try
            End If
        End If
    End Sub

    Private Sub Grd_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles Grd.BeforeCellUpdate

    End Sub


    ''' <summary>
    ''' The value list shows the stored 0, 1 and 2 as Zobrazit, Preferovat and Skrýt, matching View,
    ''' Preffered and Hide; the first two hidden columns are ID and Nastaveno in the SELECT's column
    ''' order.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Dim valList As New Infragistics.Win.ValueList
        valList.ValueListItems.Add("0", "Zobrazit")
        valList.ValueListItems.Add("1", "Preferovat")
        valList.ValueListItems.Add("2", "Skrýt")
        With e.Layout.Bands(0)
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns("State").ValueList = valList
            .Columns("State").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
            .Columns("TecDoc_ID").Header.Caption = "Brand ID" & vbNewLine & "(TecDoc)"
            .Columns("BrandName").Header.Caption = "Výrobce" & vbNewLine & "(TecDoc)"
            .Columns("State").Header.Caption = "Preference"
            .Columns("ParentState").Header.Caption = "Nastavení"
            .Columns("TecDoc_ID").Width = 100
            .Columns("BrandName").Width = 250
            .Columns("State").Width = 150
            .Columns("ParentState").Width = 300
        End With
    End Sub

    ''' <summary>
    ''' The node's DataKey is the group id and its Level becomes ID_Level, the same pair
    ''' GetNodeConfiguration counts, so the grid and the node totals describe the same rows.
    ''' </summary>
    Private Sub ut_Sortimenty_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treeStructure.AfterSelect
        If e.NewSelections.Count > 0 Then
            LoadBrands(Val(e.NewSelections(0).DataKey), e.NewSelections(0).Level)
            LoadArticles(e.NewSelections(0))
        End If
    End Sub

    ''' <summary>
    ''' The set tools mark each row as its own setting (Nastaveno 1) and set State. Row.Update
    ''' commits the row, and AfterCellUpdate writes it because iLoaded is True outside a load. The
    ''' node totals are recounted afterwards.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "setView"
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In Grd.Selected.Rows
                    row.Cells("Nastaveno").Value = 1
                    row.Cells("State").Value = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.View
                    row.Update()
                Next
                RefreshCurrentNode()
            Case "SetPreffered"
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In Grd.Selected.Rows
                    row.Cells("Nastaveno").Value = 1
                    row.Cells("State").Value = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.Preffered
                    row.Update()
                Next
                RefreshCurrentNode()
            Case "SetHidden"
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In Grd.Selected.Rows
                    row.Cells("Nastaveno").Value = 1
                    row.Cells("State").Value = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.Hide
                    row.Update()
                Next
                RefreshCurrentNode()
            ' Hides every row in the grid, not only the selected ones.
            Case "HideAll"
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In Grd.Rows
                    row.Cells("Nastaveno").Value = 1
                    row.Cells("State").Value = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.Hide
                    row.Update()
                Next
                RefreshCurrentNode()
            ' Setting View deletes the brand's row, and Nastaveno 0 makes the row count as
            ' inherited again.
            Case "Reset"
                'Resetuje nastavení pro vybrané výrobce
                If MsgboxTranslated("Obnovit nastavení pro označené výrobce v této skupině?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In Grd.Selected.Rows
                    row.Cells("State").Value = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.View
                    row.Cells("Nastaveno").Value = 0
                    row.Update()
                Next
                RefreshCurrentNode()
            ' Writing View to every row deletes all rows of this group, level and partner; the
            ' reload then rebuilds Nastaveno and the inherited states from the database.
            Case "ResetAll"
                'Resetuje nastavení pro všechny výrobce
                If MsgboxTranslated("Obnovit nastavení pro všechny výrobce v této skupině?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In Grd.Rows
                    row.Cells("Nastaveno").Value = 1
                    row.Cells("State").Value = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.View
                    row.Update()
                Next
                RefreshCurrentNode()
                LoadBrands(iIDConstGroup, iIDLevel)
            Case "Aktualizovat"
                LoadBrands(iIDConstGroup, iIDLevel)
            Case "Export"
                DataExporter.ExportGrid(Grd)
        End Select
    End Sub
    ''' <summary>
    ''' Recounts the totals of the selected tree node after grid edits; the node's Tag value 1
    ''' becomes the third argument of GetNodeConfiguration.
    ''' </summary>
    Private Sub RefreshCurrentNode()
        If treeStructure.SelectedNodes.Count > 0 Then
            Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = treeStructure.SelectedNodes(0)
            Dim KonfInfo As NodeConfInfo = GetNodeConfiguration(node.DataKey, node.Level, IIf(Val(node.Tag & "") = 1, True, False))
            node.Cells("Prefered").Value = KonfInfo.Preffered
            node.Cells("Hidden").Value = KonfInfo.Hidden
            If KonfInfo.Preffered > 0 Then node.Cells("Prefered").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            If KonfInfo.Hidden > 0 Then node.Cells("Hidden").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree from the top level, so every loaded child level is dropped and is
    ''' fetched again on expand.
    ''' </summary>
    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Select Case e.Tool.Key
            Case "Aktualizovat"
                LoadTecDocTree()
        End Select
    End Sub


    ''' <summary>
    ''' Inherited brand settings for the selected node and its ancestors, set by LoadBrands and read
    ''' by InitializeRow.
    ''' </summary>
    Private iParentBrandsConfig As BrandPreferenceConfiguration = Nothing

    ''' <summary>
    ''' Vrací označení výrobce pro zadanou konstrukční skupinu a partnera. Prohledává nejprve prvky v seznamu ListOfIDs a pokud se nenajde, tak vrací hodnoty pro Partnera pro -1 (tj. pro všechny partnery)
    ''' </summary>
    ''' <param name="ListOfIDs"></param>
    ''' <param name="IDPartner"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetMarkSelection(ByVal ListOfIDs As List(Of Integer), ByVal IDPartner As Integer) As BrandPreferenceConfiguration
        ' Two passes over the group ids in list order: first the given partner's rows, then the
        ' rows of partner -1, adding a brand only on its first appearance, so the partner's own
        ' rows at any depth beat partner -1. Queries filter by group and partner, not by level.
        ' Example: list [120, 100, 10], partner row brand 33 = 2 in 100, partner -1 rows 33 = 1 in
        ' 120 and 40 = 1 in 10, gives 33 -> 2 and 40 -> 1.
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim reader As SqlClient.SqlDataReader
        Dim ReturnValue As New BrandPreferenceConfiguration
        ' An empty list yields an empty configuration, so every row then falls back to View.
        If ListOfIDs.Count = 0 Then Return ReturnValue
        Try
            'Projde seznam identifikátorů skupin v rodokmenu a vrací první nastavení konstrukční skupiny
            For Each IDConstGroup As Integer In ListOfIDs
                cmd.CommandText = "SELECT     ID_Brand, ID_Status  FROM SHOP_BrandsConfiguration with (nolock)  where ID_ConstGroup=" & IDConstGroup & " AND ID_Partner=" & IDPartner
                reader = cmd.ExecuteReader
                While reader.Read
                    If Not ReturnValue.BrandsList.ContainsKey(reader("ID_Brand")) Then
                        Dim config As New BrandPreferenceConfiguration.BrandConfiguration
                        config.IDBrand = reader("ID_Brand")
                        config.Configuration = Val(reader("ID_Status") & "")
                        ReturnValue.BrandsList.Add(config.IDBrand, config)
                    End If
                End While
                ' Each reader is closed before the command runs its next query on the same
                ' connection.
                reader.Close()
            Next
            For Each IDConstGroup As Integer In ListOfIDs
                ' When IDPartner is itself -1, this pass repeats the first one and adds nothing.
                cmd.CommandText = "SELECT     ID_Brand, ID_Status  FROM SHOP_BrandsConfiguration with (nolock)  where ID_ConstGroup=" & IDConstGroup & " AND ID_Partner=" & -1
                reader = cmd.ExecuteReader
                While reader.Read
                    If Not ReturnValue.BrandsList.ContainsKey(reader("ID_Brand")) Then
                        Dim config As New BrandPreferenceConfiguration.BrandConfiguration
                        config.IDBrand = reader("ID_Brand")
                        config.Configuration = Val(reader("ID_Status") & "")
                        ReturnValue.BrandsList.Add(config.IDBrand, config)
                    End If
                End While
                reader.Close()
            Next
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Nastavení preferencí výrobců
    ''' </summary>
    ''' <remarks></remarks>
    Public Class BrandPreferenceConfiguration
        ''' <summary>
        ''' Sada nastavovaných preferencí (hodnoty jsou stejné jako ID_Status v SHOP_BrandsConfiguration)
        ''' </summary>
        ''' <remarks></remarks>
        Public Class BrandConfiguration
            ''' <summary>
            ''' Values equal the ID_Status stored in SHOP_BrandsConfiguration; GetNodeConfiguration
            ''' counts 1 and 2.
            ''' </summary>
            Enum BrandPreferences
                View = 0
                Preffered = 1
                Hide = 2
            End Enum
            Public Property IDBrand As Integer = -1
            Public Property BrandName As String = ""
            Public Property Configuration As BrandPreferences = BrandPreferences.View
        End Class
        ''' <summary>
        ''' Brand settings keyed by brand id, so ContainsKey lets GetMarkSelection keep only the
        ''' first setting found for each brand.
        ''' </summary>
        Public Property BrandsList As New SortedList(Of Integer, BrandConfiguration)
    End Class

    ''' <summary>
    ''' Holds counts of configured brands, not yes/no flags; a value above zero makes the tree cell
    ''' bold.
    ''' </summary>
    Private Class NodeConfInfo
        Public Property Preffered As Integer = 0
        Public Property Hidden As Integer = 0
    End Class


    ''' <summary>
    ''' Rows with their own setting get a bold black State and the text "Vlastní nastavení". Other
    ''' rows show the inherited State in grey: iLoaded is cleared while State is overwritten, so
    ''' AfterCellUpdate does not store the inherited value as an own row, and it is then restored.
    ''' Example: a brand hidden in a parent group shows Skrýt with "Podle nadřízené větve".
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        If e.Row.Cells("Nastaveno").Value = 1 Then
            e.Row.Cells("State").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Row.Cells("State").Appearance.ForeColor = Color.Black
            e.Row.Cells("ParentState").Value = "Vlastní nastavení"
        Else
            e.Row.Cells("State").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            e.Row.Cells("State").Appearance.ForeColor = Color.DimGray
            Dim wasLoaded As Boolean = iLoaded
            iLoaded = False
            If iParentBrandsConfig IsNot Nothing Then
                ' A brand missing from the inherited list shows View.
                If iParentBrandsConfig.BrandsList.ContainsKey(e.Row.Cells("TecDoc_ID").Value) Then
                    e.Row.Cells("State").Value = iParentBrandsConfig.BrandsList.Item(e.Row.Cells("TecDoc_ID").Value).Configuration
                Else
                    e.Row.Cells("State").Value = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.View
                End If
            Else
                e.Row.Cells("State").Value = BrandPreferenceConfiguration.BrandConfiguration.BrandPreferences.View
            End If
            iLoaded = wasLoaded
            e.Row.Cells("ParentState").Value = "Podle nadřízené větve"
        End If
    End Sub
End Class
