' Lazily fills a discount tree with sortiment nodes and keeps their total discounts consistent.
' Expanding a level-1 node runs LoadSortiments, which queries the sortiments under that node's
' level-2 groups together with base, reference, partner and global pricing. It attaches each
' sortiment under its group node, taking base discount, minimum margin, base margin and discount
' type from the parent when the row has none. A node's total discount is its base discount plus
' its own extra discount or, failing that, the nearest ancestor's; RecountSubnodes reapplies this
' rule below a node after each update. The Loaded flag gates the update, selection and edit
' handlers.
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Core.NETCore.UCObjects
Imports Ixleza.Controls

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree


Partial Public Class frmSlevy
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Starts from the parent, so the node's own RabatNavic is never read. The first ancestor with
    ''' a non-null extra discount wins: for example item null, group 5, top 7 gives 5. Returns 0
    ''' when no ancestor has one.
    ''' </summary>
    Private Function GetFirstSpecialRabat(ByVal nd As UltraTreeNode) As Double
        While nd.Parent IsNot Nothing
            nd = nd.Parent
            If Not IsDBNull(nd.Cells("RabatNavic").Value) Then Return nd.Cells("RabatNavic").Value
        End While
        'No special discount
        Return 0
    End Function

    Private Sub treeStructure_AfterExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treeStructure.AfterExpand
        Try
            ' Only level-1 nodes trigger loading. Their sortiments are hung two levels down, under
            ' level-2 group nodes that must already be in the tree.
            If e.TreeNode.Level = 1 Then LoadSortiments(e.TreeNode)
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Loads each level-1 node at most once, using its Tag as the loaded marker. Every row becomes
    ''' a grey-named child of its group node, with discount, margin, date and type cells filled from
    ''' the row or inherited from that group.
    ''' </summary>
    Private Sub LoadSortiments(ByVal ndtop As UltraTreeNode)
        'Is loaded?
        If Val(ndtop.Tag & "") = 1 Then Exit Sub
        'sql commands
        Dim sqlComm As New SqlCommand
        ' Starts as Nothing so the Finally block can close it even when the failure happens before
        ' ExecuteReader assigns it.
        Dim sqlRead As SqlDataReader = Nothing
        Try
            ' Level is 1 only when the supplier has its own sortiment-level price row for the
            ' chosen price level and area. RabatZaklad falls back to the global price level's
            ' rabat and then to 0.0. Area filters compare isnull(ID_Area,-1), so rows with no area
            ' match an area value of -1. The SQL RabatCelkem is not read by the loop, which
            ' computes its own total.
            sqlComm.CommandText = "SELECT " & _
            "          SKLAD_CIS_Sortimenty.ID, " & _
            "                 SKLAD_CIS_ProduktoveSkupiny.ID as IDPodskupina ,                  " & _
             Core.Translator.TSQLDynamic("SKLAD_CIS_Sortimenty.Nazev") & "  as Nazev, " & _
             "                 CASE WHEN  MarzeZaklad.ID_Skupina is null THEN 0 ELSE 1 END as Level , " & _
            "                 isnull(MarzeZaklad.Rabat_Procenta,isnull(MarzeGlobal.Rabat_Procenta,0.0)) as RabatZaklad, " & _
             "                 MarzeNavic.Rabat_Procenta as RabatNavic, " & _
             "                 MarzeNavic.Marze_Procenta_Min as MarzeMin, " & _
             "                 MarzeZaklad.Marze_Procenta_Min as MarzeMinZaklad, " & _
             "                 MarzeZakladRef.Marze_Procenta_Min as MarzeMinRef, " & _
            "                 isnull(MarzeZaklad.Rabat_Procenta,isnull(MarzeGlobal.Rabat_Procenta,0.0)) + MarzeNavic.Rabat_Procenta as RabatCelkem, " & _
            "                 MarzeNavic.Marze_Procenta as MarzeZakladni, " & _
            "                 MarzeNavic.Marze_Procenta as Marze, " & _
            "                 MarzeNavic.Rabat_Procenta_Min as RabatMin, " & _
            "                 MarzeNavic.Rabat_Eshop as Rabat_Eshop, " & _
            "                 MarzeNavic.ValidTo as ValidTo, " & _
            vbTab & vbTab & vbTab & vbTab & "  MarzeNavic.EndPriceCharge , " & _
            "                 TypySlev.TypSlevy  " & _
             "FROM             (SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Parent=@IDParent AND ID_Level=2) SKLAD_CIS_ProduktoveSkupiny " & _
            "                 LEFT JOIN " & _
            "                 SKLAD_CIS_Sortimenty ON SKLAD_CIS_ProduktoveSkupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina " & _
                "                               LEFT JOIN " & _
            "                               (SELECT Rabat_Procenta, Marze_Procenta_Min , Marze_Procenta, ID_Skupina FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@IDDodavatel AND ID_Hladina=@IDHladina AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & Produkty.Enums.UrovenSkladu.Sortiment & ") MarzeZaklad " & _
                "                               ON SKLAD_CIS_Sortimenty.ID = MarzeZaklad.ID_Skupina " & _
             "               LEFT JOIN " & _
             "               (SELECT Marze_Procenta_Min , ID_Skupina FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@IDDodavatel AND ID_Hladina=@IDHladinaRef AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & Produkty.Enums.UrovenSkladu.Sortiment & ") MarzeZakladRef " & _
             "               ON SKLAD_CIS_Sortimenty.ID = MarzeZakladRef.ID_Skupina " & _
            "                               LEFT JOIN " & _
            "                               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min, Rabat_Procenta_Min,Rabat_Eshop,  ID_Skupina,ValidTo, EndPriceCharge FROM SYSTEM_Kontakty_Slevy WHERE ID_Zakaznik=@IDPartner AND ID_Dodavatel=@IDDodavatel  AND ID_Hladina=@IDHladina AND ID_Skupina_Typ=" & Produkty.Enums.UrovenSkladu.Sortiment & ") MarzeNavic " & _
                "                               ON SKLAD_CIS_Sortimenty.ID = MarzeNavic.ID_Skupina " & _
                "                               LEFT JOIN " & _
                "                               (SELECT Rabat_Procenta, Marze_Procenta ,ID  FROM GLOBAL_CenoveHladiny ) MarzeGlobal " & _
                "                               ON MarzeGlobal.ID = @IDHladina " & _
                "                               LEFT JOIN " & _
                "                               (SELECT TypSlevy, ID_Skupina FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=@IDDodavatel AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & Produkty.Enums.UrovenSkladu.Sortiment & ")  TypySlev " & _
                "                               ON SKLAD_CIS_Sortimenty.ID = TypySlev.ID_Skupina " & _
                "WHERE           SKLAD_CIS_Sortimenty.ID > 0 " & _
                "ORDER BY       SKLAD_CIS_Sortimenty.Nazev "
            ' Val turns the node key into the numeric parent group ID; a non-numeric key gives 0.
            sqlComm.Parameters.AddWithValue("@IDParent", Val(ndtop.Key))
            sqlComm.Parameters.AddWithValue("@IDDodavatel", Me.iIDDodavatel)
            ' Both combo selections must be set; a missing selection throws here, the catch block
            ' handles it, and the node stays unloaded.
            sqlComm.Parameters.AddWithValue("@IDHladina", Me.CboCenovaSkupina.SelectedItem.DataValue)
            sqlComm.Parameters.AddWithValue("@IDArea", Me.cboRegionlaniCenik.SelectedItem.DataValue)
            ' The reference price level feeds only MarzeZakladRef, whose minimum margin ends up in
            ' the MinMarze cell's Tag.
            sqlComm.Parameters.AddWithValue("@IDHladinaRef", Me.iIDHladinaReferencni)
            sqlComm.Parameters.AddWithValue("@IDPartner", Me.iIDPartner)
            sqlComm.Connection = Database.Connection
            sqlRead = sqlComm.ExecuteReader
            Dim ndth As UltraTreeNode
            Dim ndthItem As UltraTreeNode
            Do While sqlRead.Read
                'Read the parent group node
                ndth = Me.treeStructure.GetNodeByKey(sqlRead("IDPodskupina") & "")
                If ndth IsNot Nothing AndAlso Val(sqlRead("ID") & "") > 0 Then
                    'Create item node
                    ndthItem = New UltraTreeNode(sqlRead("ID") & "_Sort")
                    ndth.Nodes.Add(ndthItem)
                    ndthItem.Cells("Nazev").Appearance.BackColor = Drawing.Color.Gainsboro
                    ndthItem.SetCellValue(Me.treeStructure.ColumnSettings.RootColumnSet.Columns("Nazev"), sqlRead("Nazev") & "")
                    ndthItem.Cells("RabatZaklad").Value = sqlRead("RabatZaklad")
                    ' Level 0 means no sortiment-level price row, so the global fallback from SQL
                    ' is replaced by the parent group's base discount and shown lighter grey.
                    If Val(sqlRead("Level") & "") = 0 Then
                        'Je to zaklad
                        ndthItem.Cells("RabatZaklad").Value = ndthItem.Parent.Cells("RabatZaklad").Value
                        ndthItem.Cells("RabatZaklad").Appearance.ForeColor = Drawing.Color.DarkGray
                    Else
                        ndthItem.Cells("RabatZaklad").Appearance.ForeColor = Drawing.Color.DimGray
                    End If
                    ndthItem.Cells("RabatNavic").Value = sqlRead("RabatNavic")
                    ndthItem.Cells("RabatEshop").Value = sqlRead("Rabat_Eshop")
                    'Set Rabat Celkem
                    If Not IsDBNull(sqlRead("RabatNavic")) Then
                        ' Own extra discount: for example base 10 plus extra 3 gives a total of
                        ' 13.
                        ndthItem.Cells("RabatCelkem").Value = ndthItem.Cells("RabatZaklad").Value + sqlRead("RabatNavic")
                    Else
                        ' No own extra discount, so the nearest ancestor's is used. The node is
                        ' already attached, so the walk starts at its group: base 10 with group
                        ' extra 5 gives 15.
                        ndthItem.Cells("RabatCelkem").Value = ndthItem.Cells("RabatZaklad").Value + GetFirstSpecialRabat(ndthItem)
                    End If

                    ndthItem.Cells("DatumDo").Value = sqlRead("ValidTo")
                    'allow edit date when discount is being set
                    If IsDBNull(sqlRead("RabatNavic")) And IsDBNull(sqlRead("Rabat_Eshop")) Then
                        ' The validity date is locked while the row has neither a partner discount
                        ' nor an e-shop discount.
                        ndthItem.Cells("DatumDo").AllowEdit = AllowCellEdit.ReadOnly
                    Else
                        ndthItem.Cells("DatumDo").AllowEdit = AllowCellEdit.Full
                    End If

                    'Get min marze
                    ' ---- Bugfix 531:  snizeni mozneho prisotu pod minimalni povolenu hodnotu (MarzeMinZaklad) => MarzeCelkemMin
                    ndthItem.Cells("IMinMarze").Value = sqlRead("MarzeMinZaklad")
                    ' Without a sortiment-level minimum margin, the parent group's value is
                    ' inherited.
                    If IsDBNull(ndthItem.Cells("IMinMarze").Value) Then ndthItem.Cells("IMinMarze").Value = ndthItem.Parent.Cells("IMinMarze").Value
                    '--------
                    ndthItem.Cells("MinMarze").Value = sqlRead("MarzeMin")
                    ' GetTopLevelRefMarze reads this Tag later. Rows without a reference price row
                    ' store DBNull here, so that search moves on to the parent.
                    ndthItem.Cells("MinMarze").Tag = sqlRead("MarzeMinRef") 'Store ref marze to the MinMarze's tag
                    'Is new marze rule->
                    ndthItem.Cells("MarzeZakladni").Value = sqlRead("MarzeZakladni")
                    If IsDBNull(ndthItem.Cells("MarzeZakladni").Value) Then
                        ' Inherits the parent's base margin and greys it. SetCellValue is used
                        ' here, while direct Value assignment is used for most other cells.
                        ndthItem.SetCellValue(Me.treeStructure.ColumnSettings.RootColumnSet.Columns("MarzeZakladni"), ndthItem.Parent.Cells("MarzeZakladni").Value)
                        ndthItem.Cells("MarzeZakladni").Appearance.ForeColor = Drawing.Color.DarkGray
                    Else
                        ndthItem.Cells("MarzeZakladni").Appearance.ForeColor = Drawing.Color.Black
                    End If
                    'What is the old marze->
                    ndthItem.SetCellValue(Me.treeStructure.ColumnSettings.RootColumnSet.Columns("Marze"), sqlRead("Marze"))

                    ndthItem.Cells("MinRabat").Value = sqlRead("RabatMin")
                    ndthItem.Cells("EndPriceCharge").Value = sqlRead("EndPriceCharge")


                    ' Code 1 shows the ratio label. Any other code, including null (Val of an
                    ' empty string is 0), copies the parent's displayed type.
                    If Val(sqlRead("TypSlevy") & "") = 1 Then
                        ndthItem.Cells("TypSlevy").Value = "Poměr"
                    Else
                        ndthItem.Cells("TypSlevy").Value = ndthItem.Parent.Cells("TypSlevy").Value
                    End If
                    ndthItem.Cells("TypSlevy").Appearance.ForeColor = Drawing.Color.Crimson

                End If
            Loop
            'Is loaded
            ndtop.Tag = 1
        Catch ex As Exception
            ' The Tag is set only after the whole loop succeeds, so after an error the next
            ' expansion runs the load again.
            HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Closes the reader and command whether the load succeeded or failed.
            Database.Close(sqlRead, sqlComm)
        End Try
    End Sub

    Private Sub treeStructure_AfterNodeUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treeStructure.AfterNodeUpdate
        ' Ignores updates raised while the form is still being filled.
        If Not Loaded Then Exit Sub
        ' Changing a node's extra discount can change the totals of every descendant that inherits
        ' it, so the whole subtree is recomputed. The updated node itself is not.
        RecountSubnodes(e.TreeNode)
    End Sub

    Private Sub treeStructure_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treeStructure.AfterSelect
        If Not Loaded Then Exit Sub

        If e.NewSelections.Count = 1 Then
        End If
    End Sub

    ''' <summary>
    ''' Depth-first recount of all descendants of nd. Each child gets base discount plus its own
    ''' RabatNavic, or the nearest ancestor's when its own is null. The inherited value comes from
    ''' ancestors' RabatNavic, not their totals, so the visiting order does not affect results.
    ''' </summary>
    Private Sub RecountSubnodes(ByVal nd As UltraTreeNode)
        Dim ndsub As UltraTreeNode
        ' we're going to iterate thru the 
        ' nodes of the treeView
        Dim myNodeEnumerator As Infragistics.Win.UltraWinTree.NodeEnumerator = nd.Nodes.GetEnumerator

        ' loop thru each node
        While myNodeEnumerator.MoveNext
            ndsub = myNodeEnumerator.Current
            If IsDBNull(ndsub.Cells("RabatNavic").Value) Then
                ndsub.Cells("RabatCelkem").Value = ndsub.Cells("RabatZaklad").Value + GetFirstSpecialRabat(ndsub)
            Else
                ndsub.Cells("RabatCelkem").Value = ndsub.Cells("RabatZaklad").Value + ndsub.Cells("RabatNavic").Value
            End If
            ' Recurses into grandchildren so that the whole subtree is covered, not only direct
            ' children.
            If ndsub.Nodes.Count > 0 Then Me.RecountSubnodes(ndsub)
        End While
    End Sub

    Private Sub treeStructure_BeforeCellEnterEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeCellEnterEditModeEventArgs) Handles treeStructure.BeforeCellEnterEditMode
        If Not Loaded Then Exit Sub
        ' Sets the editor's ceiling before an extra-discount cell is edited.
        If e.Cell.Key = "RabatNavic" Then
            'Nastav maxima pokud jde o procentualni editaci
            If Val(e.Node.Cells("Changed").Tag & "") = 0 Then
                'Store old value
                e.Cell.Tag = Database.cSysnum(e.Cell.Value & "")
            End If
            ' The Tag keeps the value from before the node's first change, because it is only
            ' refreshed while the Changed cell's Tag reads as 0. Repeated edits therefore cannot
            ' raise the ceiling.
            Dim dSpecialis = Database.cSysnum(e.Cell.Tag & "")
            ' The ceiling is the larger of the stored value and MaxAdditionalRabat. With a maximum
            ' of 5, a stored 8 allows up to 8 and a stored 3 allows up to 5, so an existing higher
            ' discount can be kept but not raised.
            If dSpecialis > MaxAdditionalRabat Then
                'Nastav max na specifikovanou hodnotu
                Me.nmRabat.MaxValue = dSpecialis
            Else
                Me.nmRabat.MaxValue = MaxAdditionalRabat
            End If
        End If


        ' Applies the same ceiling rule to the e-shop discount editor, using that cell's own Tag.
        If e.Cell.Key = "RabatEshop" Then
            'Nastav maxima pokud jde o procentualni editaci
            If Val(e.Node.Cells("Changed").Tag & "") = 0 Then
                'Store old value
                e.Cell.Tag = Database.cSysnum(e.Cell.Value & "")
            End If
            Dim dSpecialis = Database.cSysnum(e.Cell.Tag & "")
            If dSpecialis > MaxAdditionalRabat Then
                'Nastav max na specifikovanou hodnotu
                Me.nmRabatEshop.MaxValue = dSpecialis
            Else
                Me.nmRabatEshop.MaxValue = MaxAdditionalRabat
            End If
        End If
    End Sub

    Private Sub treeStructure_BeforeCellExitEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeCellExitEditModeEventArgs) Handles treeStructure.BeforeCellExitEditMode
    End Sub

    Private Sub treeStructure_AfterCellExitEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.AfterCellExitEditModeEventArgs) Handles treeStructure.AfterCellExitEditMode
    End Sub

    ''' <summary>
    ''' Unlike GetFirstSpecialRabat, the node itself is checked first. The search then recurses
    ''' through the parents and gives 0 at the root when no non-DBNull Tag is found.
    ''' </summary>
    Private Function GetTopLevelRefMarze(ByVal nd As UltraTreeNode) As Double
        'Returns the first reference marze stored in the MinMarze tag, walking up to the top level item
        If Not IsDBNull(nd.Cells("MinMarze").Tag) Then Return nd.Cells("MinMarze").Tag
        If nd.Parent IsNot Nothing Then Return GetTopLevelRefMarze(nd.Parent)
        Return 0
    End Function



End Class
