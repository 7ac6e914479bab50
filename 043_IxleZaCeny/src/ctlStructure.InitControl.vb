' Rebuilds the price-structure tree for the current iIDDodavatel and the area picked in
' cboRegionlaniCenik, and loads more rows when a node below the root is expanded. InitControl runs
' three queries in a fixed order on one command, and all three share the @IDArea parameter. The
' first fills a single root row. The second adds level-1 product groups under that root. The third
' hangs level-2 groups under parents that are already in the tree. Each node carries the margin
' percentages, end price charge, reference-price rules, discount type and an "X" where discount
' rows exist.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.Setting
Imports Core.Shared.NETCore.Ceny
Imports Core.NETCore.UI
Imports Core.Shared.Produkty
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports Ixleza.Controls.Grid
Imports Ixleza.Controls
Imports Core.NETCore.Produkty
Imports Core.NETCore.Produkty.Enums
Imports Core.NETCore.Partneri
Imports Core.NETCore.Ceny.Nakupni
Imports Core.Shared.NETCore.Ceny.Prodejni
Imports Core.Shared.NETCore.Ceny.Enums

Partial Public Class ctlStructure
    Inherits System.Windows.Forms.UserControl
    Implements IFormControlInterface

#Region " Windows Form Designer generated code "

#End Region

#Region "Declarations"

#End Region

#Region "Subs"

    ''' <summary>
    ''' Shadows hides any inherited member named InitControl, so only calls made through a
    ''' ctlStructure reference reach this version.
    ''' </summary>
    Private Shadows Sub InitControl()

        ' Loaded stays False for the whole rebuild and is set back to True only in Finally, so it
        ' returns to True even when a query throws.
        Loaded = False

        ' Both reference-rule combos are filled by the same call with the same arguments, so they
        ' offer identical rule lists.
        Skupinove.GetList_RCRules(cboRefPriceRule, -1, False)
        Skupinove.GetList_RCRules(cboRefPriceRule2, -1, False)

        ' An id of -1 also makes the root row show the global caption below; the RCRule column is
        ' shown only in that case, while the GenerateRefPrices tool is made visible in both
        ' branches.
        If iIDDodavatel = -1 Then
            treeStructure.ColumnSettings.RootColumnSet.Columns("RCRule").Visible = True
            tbMainTools.Tools("GenerateRefPrices").SharedProps.Visible = True
        Else
            treeStructure.ColumnSettings.RootColumnSet.Columns("RCRule").Visible = False
            tbMainTools.Tools("GenerateRefPrices").SharedProps.Visible = True
        End If

        ' Only a positive supplier id enables the supplier buttons and reads the global-pricing
        ' flag; for 0 or any negative id, chkGlobalPricing keeps whatever value it already had.
        If iIDDodavatel > 0 Then
            Me.btnManageSupplier.Enabled = True
            Me.btnPriceOptions.Enabled = True
            Me.chkGlobalPricing.Checked = Zakaznika.GlobalniCenovaPolitika(iIDDodavatel)
        Else
            Me.btnManageSupplier.Enabled = False
            Me.btnPriceOptions.Enabled = False
        End If

        SetSupplierLaout()
        ' One command is reused for all three queries, so its @IDArea parameter is added once. The
        ' reader starts as Nothing so that Finally can pass it to Database.Close even if no query
        ' ran.
        Dim SQLCommand As New SqlCommand
        Dim SQLReader As SqlDataReader = Nothing
        SQLCommand.Connection = Database.Connection
        Try
            ' BeginUpdate holds off repainting while nodes are added; the matching EndUpdate is in
            ' Finally, so painting resumes after an error too.
            treeStructure.Nodes.Clear()
            treeStructure.BeginUpdate()
            treeStructure.AllowAutoDragScrolling = False

            ' The root key "-1" matches the ID -1 of the synthetic row from the first query; the
            ' later GetNodeByKey checks also keep any group row with that key from being added
            ' twice.
            Dim newNode As New UltraTreeNode(-1)
            treeStructure.Nodes.Add(newNode)

            ' The queries compare isnull(ID_Area,-1) with this value, so a DataValue of -1 matches
            ' rows whose ID_Area is NULL or -1. If no item is selected, this line throws, and the
            ' tree is left with just the empty root.
            SQLCommand.Parameters.AddWithValue("@IDArea", cboRegionlaniCenik.SelectedItem.DataValue)

            ' The derived table always yields one row: ID -1, an empty name, UseRC taken as 1 or 0
            ' from the OchranaMinimalniMarzeSkupiny setting, and rule ids taken from the
            ' group-level settings. The left joins attach this contact's whole-group margin row
            ' and discount count for the area, and they keep the row even when neither exists.
            SQLCommand.CommandText = "SELECT			SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                               "                SKLAD_CIS_ProduktoveSkupiny.Nazev, " & _
                                               "                SKLAD_CIS_ProduktoveSkupiny.IDRCRule, " & _
                                               "                SKLAD_CIS_ProduktoveSkupiny.IDRCRule2, " & _
                                                "				SKLAD_CIS_ProduktoveSkupiny.UseRC, " & _
                                               "                Marze_Procenta, " & _
                                                "				Marze_Procenta_Min,  " & _
                                               "                Marze_Procenta_Max, " & _
                                                "				EndPriceCharge, " & _
                                               "                TypSlevy, " & _
                                               "                isnull(InfoRabaty.Pocet,0) as Pocet" & _
                                               " FROM           (SELECT -1 as ID, '' as Nazev, " & IIf(SettingForSkladProdukty.OchranaMinimalniMarzeSkupiny = Setting.SettingForSkladProdukty.OchranaMinMarzeSkupiny.Dodavatel, 1, 0) & " as UseRC,  " & SettingForSkladProdukty.PravidloReferencniCenySkupiny(RefferencePriceLevel.GroupLevel1) & " as IDRCRule, " & SettingForSkladProdukty.PravidloReferencniCenySkupiny(RefferencePriceLevel.GroupLevel2) & " as IDRCRule2   ) SKLAD_CIS_ProduktoveSkupiny " & _
                                               "               LEFT JOIN " & _
                                               "               (SELECT * FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=" & iIDDodavatel & " AND ID_Skupina_Typ=" & CInt(UrovenSkladu.Cela_skupina) & " AND isnull(ID_Area,-1)=@IDArea) SYSTEM_Kontakty_Ceny_Marze ON SKLAD_CIS_ProduktoveSkupiny.ID = SYSTEM_Kontakty_Ceny_Marze.ID_Skupina " & _
                                               "               LEFT JOIN " & _
                                               "               (SELECT Count (ID) as Pocet, ID_Skupina, ID_Skupina_Typ FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=" & iIDDodavatel & " AND isnull(ID_Area,-1)=@IDArea AND ID_Skupina_Typ=" & CInt(UrovenSkladu.Cela_skupina) & " " & _
                                               " GROUP BY ID_Kontakt, ID_Area, ID_Skupina, ID_Skupina_Typ) InfoRabaty " & _
                                               "               ON InfoRabaty.ID_Skupina=SKLAD_CIS_ProduktoveSkupiny.ID " & _
                                               " "
            SQLReader = SQLCommand.ExecuteReader

            ' Only the first row is read. It supplies the root node's values, and without a row
            ' the root keeps empty cells.
            If SQLReader.Read Then
                With treeStructure.ColumnSettings.RootColumnSet
                    If iIDDodavatel = -1 Then
                        newNode.Cells("Nazev").Value = "<GLOBÁLNÍ NASTAVENÍ>"
                    Else
                        newNode.Cells("Nazev").Value = Partner.ZkratkaDodavatele(iIDDodavatel) & " - " & Partner.Nazev(iIDDodavatel)
                    End If
                    ' Pocet comes from isnull(...,0), so it is never DBNull. Any count above zero,
                    ' for example 3 discount rows, shows "X".
                    If SQLReader.Item("Pocet") > 0 Then
                        newNode.Cells("HsRabat").Value = "X"
                    Else
                        newNode.Cells("HsRabat").Value = DBNull.Value
                    End If
                    newNode.Cells("Marze").Value = SQLReader.Item("Marze_Procenta")
                    newNode.Cells("MinMarze").Value = SQLReader.Item("Marze_Procenta_Min")
                    newNode.Cells("MaxMarze").Value = SQLReader.Item("Marze_Procenta_Max")
                    newNode.Cells("EndPriceCharge").Value = SQLReader.Item("EndPriceCharge")
                    ' Concatenating "" turns DBNull into "", which Val reads as 0. So a NULL or 0
                    ' rule id becomes -1, while an id such as 5 passes through unchanged.
                    newNode.Cells("RCRule").Value = IIf(Val(SQLReader.Item("IDRCRule") & "") = 0, -1, SQLReader.Item("IDRCRule"))
                    newNode.Cells("RCRule2").Value = IIf(Val(SQLReader.Item("IDRCRule2") & "") = 0, -1, SQLReader.Item("IDRCRule2"))
                    newNode.Cells("TypSlevy").Value = SQLReader.Item("TypSlevy")
                    newNode.Cells("UseRC").Value = SQLReader.Item("UseRC")
                End With
            End If

            ' The root is drawn on a WhiteSmoke background and selected, so it is the active node
            ' once loading finishes.
            newNode.Override.NodeAppearance.BackColor = Color.WhiteSmoke
            newNode.Selected = True

            ' The reader is closed before the command is executed again, so the next ExecuteReader
            ' on the same connection doesn't meet an open reader.
            SQLReader.Close()

            ' Level-1 groups come with margins and discount counts filtered by group type Jedna,
            ' the same contact and the same area. They are ordered by name, so siblings appear in
            ' that order under the root.
            SQLCommand.CommandText = "SELECT			SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                               "                SKLAD_CIS_ProduktoveSkupiny.Nazev, " & _
                                               "                SKLAD_CIS_ProduktoveSkupiny.IDRCRule, " & _
                                               "                SKLAD_CIS_ProduktoveSkupiny.IDRCRule2," & _
                                               "                SKLAD_CIS_ProduktoveSkupiny.UseRC, " & _
                                               "                Marze_Procenta, " & _
                                               "                Marze_Procenta_Min, " & _
                                               "                Marze_Procenta_Max, " & _
                                                "				EndPriceCharge, " & _
                                               "                TypSlevy, " & _
                                               "                isnull(InfoRabaty.Pocet,0) as Pocet" & _
                                               " FROM           SKLAD_CIS_ProduktoveSkupiny with (nolock)" & _
                                               "                LEFT JOIN" & _
                                               "                (SELECT * FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=" & iIDDodavatel & " AND ID_Skupina_Typ=" & CInt(UrovenSkladu.Jedna) & "AND isnull(ID_Area,-1)=@IDArea ) SYSTEM_Kontakty_Ceny_Marze ON SKLAD_CIS_ProduktoveSkupiny.ID = SYSTEM_Kontakty_Ceny_Marze.ID_Skupina " & _
                                               "               LEFT JOIN " & _
                                               "               (SELECT Count (ID) as Pocet, ID_Skupina, ID_Skupina_Typ FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=" & iIDDodavatel & " AND isnull(ID_Area,-1)=@IDArea AND ID_Skupina_Typ=" & CInt(UrovenSkladu.Jedna) & " " & _
                                               " GROUP BY ID_Kontakt, ID_Area, ID_Skupina, ID_Skupina_Typ) InfoRabaty " & _
                                               "               ON InfoRabaty.ID_Skupina=SKLAD_CIS_ProduktoveSkupiny.ID " & _
                                               "WHERE          ID_Level=1 " & _
                                               " ORDER BY Nazev "
            SQLReader = SQLCommand.ExecuteReader

            While SQLReader.Read
                ' Node keys must be unique in the tree. If the margin join returns several rows
                ' for one group, only the first becomes a node and the rest are ignored.
                If treeStructure.GetNodeByKey(SQLReader.Item("ID")) Is Nothing Then
                    Dim _Node As New UltraTreeNode(SQLReader.Item("ID"))
                    newNode.Nodes.Add(_Node)

                    With treeStructure.ColumnSettings.RootColumnSet
                        ' Name cells get "" appended, so a NULL name shows as an empty string.
                        _Node.SetCellValue(.Columns("Nazev"), SQLReader.Item("Nazev") & "")
                        If SQLReader.Item("Pocet") > 0 Then
                            _Node.SetCellValue(.Columns("HsRabat"), "X")
                        Else
                            _Node.SetCellValue(.Columns("HsRabat"), Nothing)
                        End If
                        _Node.SetCellValue(.Columns("Marze"), SQLReader.Item("Marze_Procenta"))
                        _Node.SetCellValue(.Columns("MinMarze"), SQLReader.Item("Marze_Procenta_Min"))
                        _Node.SetCellValue(.Columns("MaxMarze"), SQLReader.Item("Marze_Procenta_Max"))
                        _Node.Cells("EndPriceCharge").Value = SQLReader.Item("EndPriceCharge")
                        _Node.Cells("RCRule").Value = IIf(Val(SQLReader.Item("IDRCRule") & "") = 0, -1, SQLReader.Item("IDRCRule"))
                        _Node.Cells("RCRule2").Value = IIf(Val(SQLReader.Item("IDRCRule2") & "") = 0, -1, SQLReader.Item("IDRCRule2"))
                        _Node.Cells("TypSlevy").Value = SQLReader.Item("TypSlevy")
                        _Node.Cells("UseRC").Value = SQLReader.Item("UseRC")
                    End With
                End If
            End While

            SQLReader.Close()

            ' Level-2 groups use group type Dve for their margin and discount joins. Their
            ' ID_Parent is read so that each row can be hung under an existing node.
            SQLCommand.CommandText = "SELECT				SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                               "                   SKLAD_CIS_ProduktoveSkupiny.ID_Parent, " & _
                                               "                   SKLAD_CIS_ProduktoveSkupiny.Nazev, " & _
                                               "                   SKLAD_CIS_ProduktoveSkupiny.IDRCRule, " & _
                                               "                   SKLAD_CIS_ProduktoveSkupiny.IDRCRule2, " & _
                                               "                   SKLAD_CIS_ProduktoveSkupiny.UseRC, " & _
                                               "                   Marze_Procenta, " & _
                                               "                   Marze_Procenta_Min, " & _
                                               "                   Marze_Procenta_Max, " & _
                                                "					EndPriceCharge, " & _
                                               "                   TypSlevy, " & _
                                               "                   isnull(InfoRabaty.Pocet,0) as Pocet" & _
                                               " FROM				SKLAD_CIS_ProduktoveSkupiny" & _
                                               "                   LEFT JOIN" & _
                                               "                   (SELECT * FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=" & iIDDodavatel & " AND ID_Skupina_Typ=" & CInt(UrovenSkladu.Dve) & " AND isnull(ID_Area,-1)=@IDArea ) SYSTEM_Kontakty_Ceny_Marze ON SKLAD_CIS_ProduktoveSkupiny.ID = SYSTEM_Kontakty_Ceny_Marze.ID_Skupina " & _
                                               "                   LEFT JOIN " & _
                                               "                   (SELECT Count (ID) as Pocet, ID_Skupina, ID_Skupina_Typ FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=" & iIDDodavatel & " AND isnull(ID_Area,-1)=@IDArea AND ID_Skupina_Typ=" & CInt(UrovenSkladu.Dve) & " " & _
                                               " GROUP BY ID_Kontakt, ID_Area, ID_Skupina, ID_Skupina_Typ) InfoRabaty " & _
                                               "                   ON InfoRabaty.ID_Skupina=SKLAD_CIS_ProduktoveSkupiny.ID " & _
                                               "WHERE				SKLAD_CIS_ProduktoveSkupiny.ID_Level=2 " & _
                                               " ORDER BY Nazev "

            SQLReader = SQLCommand.ExecuteReader
            While SQLReader.Read
                Dim parentNode As UltraTreeNode
                ' The parent is looked up by key anywhere in the tree. A level-2 row whose parent
                ' didn't load is skipped without a message.
                parentNode = treeStructure.GetNodeByKey(SQLReader.Item("ID_Parent") & "")
                If Not parentNode Is Nothing Then
                    ' As with level 1, a group whose ID is already a key is added once, from the
                    ' first row read in name order.
                    If treeStructure.GetNodeByKey(SQLReader.Item("ID")) Is Nothing Then
                        Dim _Node As New UltraTreeNode(SQLReader.Item("ID"))
                        parentNode.Nodes.Add(_Node)

                        With treeStructure.ColumnSettings.RootColumnSet

                            If SQLReader.Item("Pocet") > 0 Then
                                _Node.SetCellValue(.Columns("HsRabat"), "X")
                            Else
                                _Node.SetCellValue(.Columns("HsRabat"), DBNull.Value)
                            End If
                            _Node.SetCellValue(.Columns("Nazev"), SQLReader.Item("Nazev") & "")
                            _Node.SetCellValue(.Columns("Marze"), SQLReader.Item("Marze_Procenta"))
                            _Node.SetCellValue(.Columns("MinMarze"), SQLReader.Item("Marze_Procenta_Min"))
                            _Node.SetCellValue(.Columns("MaxMarze"), SQLReader.Item("Marze_Procenta_Max"))
                            _Node.Cells("EndPriceCharge").Value = SQLReader.Item("EndPriceCharge")
                            _Node.Cells("RCRule").Value = IIf(Val(SQLReader.Item("IDRCRule") & "") = 0, -1, SQLReader.Item("IDRCRule"))
                            _Node.Cells("RCRule2").Value = IIf(Val(SQLReader.Item("IDRCRule2") & "") = 0, -1, SQLReader.Item("IDRCRule2"))
                            _Node.Cells("TypSlevy").Value = SQLReader.Item("TypSlevy")
                            _Node.Cells("UseRC").Value = SQLReader.Item("UseRC")
                        End With
                    End If
                End If
            End While


            ' Only the root is expanded here, and only when every query succeeded. Because the
            ' root is at Level 0, this doesn't trigger the sortiment loading in
            ' treeStructure_AfterExpand.
            newNode.Expanded = True
        Catch ex As Exception
            ' Errors from any query are reported through ErrorHandler and not rethrown. The tree
            ' keeps whatever nodes were added before the failure.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' Reader and command are handed to Database.Close whichever query failed, and the
            ' reader may still be Nothing at this point.
            Database.Close(SQLReader, SQLCommand)
            treeStructure.EndUpdate()
            Loaded = True
        End Try

    End Sub

#End Region
 
    ''' <summary>
    ''' Runs on every expand, but acts only for Level 1 nodes, which are the groups placed directly
    ''' under the root. Expanding the same group again calls LoadSortiments again.
    ''' </summary>
    Private Sub treeStructure_AfterExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treeStructure.AfterExpand
        Try
            If e.TreeNode.Level = 1 Then
                LoadSortiments(e.TreeNode)
            End If
        Catch ex As Exception
            ' Any exception from LoadSortiments is reported here and does not propagate out of the
            ' tree's event.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
