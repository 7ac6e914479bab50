' A user control that loads a folder hierarchy from the SKLAD_Produkty_EshopStructure table into
' an Infragistics tree and reports the selected folder's ID through OnSelect. LoadTopFolder clears
' the tree, adds a fixed root keyed -1 and calls LoadSubFolders. LoadSubFolders queries children
' by ID_Parent and recurses into each one, so the whole hierarchy is built in one pass.
' DeleteSubFolder removes a node's descendants first, then its own rows. Every query runs on the
' shared Core.NETCore.Database.Connection.
Imports Core.NETCore.UI.ErrorHandler
Imports Infragistics.Win.UltraWinTree
Imports Core.NETCore
Imports System.Data.SqlClient
Public Class ctlEshopStructureSelector
    Inherits UserControl
    Public isInitialized As Boolean = False
    Private iInitialized As Boolean = False
#Region "Strmov vzhled"

    
    Private Sub LoadTopFolder()
        UltraTree1.Nodes.Clear()
        ' The root key -1 is what LoadSubFolders sends as @ID_Parent, so top-level folders are the
        ' rows whose ID_Parent is -1.
        Dim mainnode As UltraTreeNode = UltraTree1.Nodes.Add(-1, "Univerzální díly")
        mainnode.LeftImages.Add(My.Resources.Monitor_Configuration)
        LoadSubFolders(mainnode)
        mainnode.Expanded = True
        mainnode.Selected = True
        mainnode.Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.OptionTree
    End Sub
    Private Sub LoadSubFolders(ByVal ParentNode As UltraTreeNode)
        Try
            ' A node that already has children is not queried again, so a repeated call on a
            ' loaded node adds no duplicates.
            If ParentNode.Nodes.Count > 0 Then Exit Sub
            ' The grouped subquery counts connection rows per folder, and ISNULL gives 0 for
            ' folders with none. Siblings are ordered by SortIndex, with null treated as 0, and
            ' then by name.
            Dim mSCommand As New SqlCommand("SELECT     SKLAD_Produkty_EshopStructure.ID, " & _
           "           SKLAD_Produkty_EshopStructure.ID_Parent , " & _
           "           SKLAD_Produkty_EshopStructure.Nazev, " & _
           "           isnull(SKLAD_Produkty_EshopStructure_Connection.Pocet,0) as PocetPolozek" & _
           " FROM       SKLAD_Produkty_EshopStructure " & _
           "           LEFT JOIN " & _
           "           (SELECT count(ID) as Pocet , ID_Slozka FROM SKLAD_Produkty_EshopStructure_Connection GROUP BY ID_Slozka) " & _
           " SKLAD_Produkty_EshopStructure_Connection " & _
           "           ON SKLAD_Produkty_EshopStructure.ID=SKLAD_Produkty_EshopStructure_Connection.ID_Slozka WHERE " & _
           "     ID_Parent=@ID_Parent ORDER BY isnull(SortIndex,0),Nazev ", Core.NETCore.Database.Connection)
            mSCommand.Parameters.AddWithValue("@ID_Parent", ParentNode.Key)


            Dim sDr As SqlDataReader = mSCommand.ExecuteReader
            While sDr.Read

                ' The database ID becomes the node key, which the recursive child query and
                ' OnSelect both read back.
                Dim CurrNode As UltraTreeNode = ParentNode.Nodes.Add(sDr("ID"), sDr("Nazev"))
                CurrNode.LeftImages.Add(My.Resources.Folder)
                LoadSubFolders(CurrNode)

            End While
            Core.NETCore.Database.Close(sDr, mSCommand)
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region
#Region "Vlastnosti"
    Public ReadOnly Property Initialized() As Boolean
        Get
            Return iInitialized
        End Get
    End Property
    Private Sub UltraTree1_BeforeExpand(ByVal sender As Object, ByVal e As CancelableNodeEventArgs) Handles UltraTree1.BeforeExpand
    End Sub

#End Region
#Region "Udlosti"
    Public Event OnSelect(ByVal ID As Integer)
    Private Sub UltraTree1_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTree1.AfterSelect
        Try
            SetTlacitka()
            If e.NewSelections.Count Then
                ' Concatenating "" before Val turns a missing key into 0 instead of an error. A
                ' key of "12" raises 12, and the root raises -1.
                RaiseEvent OnSelect(Val(e.NewSelections(0).Key & ""))
            Else
                ' A cleared selection raises -1, the same value as the root node.
                RaiseEvent OnSelect(-1)
            End If
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region
#Region "Pomocn subroutiny"
    Private Sub SetTlacitka()
    End Sub
    ''' <summary>
    ''' Deletion is depth first, so a folder's rows go only after all its descendants' rows. For
    ''' folder 5 with child 7, the order is: connections of 7, row 7, connections of 5, row 5. The
    ''' tree nodes themselves are left in place.
    ''' </summary>
    Private Sub DeleteSubFolder(ByVal Node As UltraTreeNode)
        If Node.Nodes.Count > 0 Then
            For Each CurrNode As UltraTreeNode In Node.Nodes
                DeleteSubFolder(CurrNode)
            Next
        End If
        Dim mSqlCommand As New SqlCommand("DELETE SKLAD_Produkty_EshopStructure_Connection WHERE ID_Slozka=@ID", Core.NETCore.Database.Connection)
        mSqlCommand.Parameters.AddWithValue("@ID", Val(Node.Key & ""))
        mSqlCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(mSqlCommand)
        mSqlCommand = New SqlCommand("DELETE SKLAD_Produkty_EshopStructure WHERE ID=@ID", Core.NETCore.Database.Connection)
        mSqlCommand.Parameters.AddWithValue("@ID", Val(Node.Key & ""))
        mSqlCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(mSqlCommand)
    End Sub
#End Region
#Region "Veejn subroutiny"
    Public Sub RenameFolder()
        ' The count is used as a Boolean, so any selection starts in-place editing of the first
        ' selected node.
        If UltraTree1.SelectedNodes.Count Then
            UltraTree1.SelectedNodes(0).BeginEdit()
        End If
    End Sub
    Public Sub ShowProperties()
        If UltraTree1.SelectedNodes.Count Then
            Select Case UltraTree1.SelectedNodes(0).Key
                Case -1, -2, -3
                Case Else
            End Select
        End If
    End Sub
#End Region
End Class
