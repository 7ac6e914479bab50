' Builds the tree in treeStructure from the database for the form's current supplier
' (iIDDodavatel), partner (iIDPartner), the level picked in CboCenovaSkupina, the reference level
' iIDHladinaReferencni and the area picked in cboRegionlaniCenik. LoadStructure runs three queries
' in order on one SqlCommand whose parameters are set once. The first is a single synthetic root
' row with ID -1, the second returns the groups with ID_Level=1 placed under the root, and the
' third returns the groups with ID_Level=2 placed under their level-1 parent, which is found by
' node key. Each query joins SYSTEM_Kontakty_Ceny, SYSTEM_Kontakty_Slevy, GLOBAL_CenoveHladiny and
' SYSTEM_Kontakty_Ceny_Marze, filtered by the UrovenSkladu value for that tree level. Where a
' child has no value of its own, several cells copy the parent node's cell, so each parent must be
' filled before its children. The cursors, the tree's update lock and the Loaded flag are reset in
' Finally, whatever the outcome.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Produkty.Enums
Imports Infragistics.Win.UltraWinTree

Partial Public Class frmSlevy
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' Rebuilds the tree from scratch on every call, since the nodes are cleared first. Any
    ''' exception goes to the error handler and is not thrown to the caller.
    ''' </summary>
    Public Sub LoadStructure()

        ' DoEvents on both sides of the cursor change lets pending window messages run, so the
        ' wait cursor appears before the blocking queries start.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        ' The main window gets the wait cursor too. Finally sets both cursors back to Default.
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' One command serves all three queries. Its parameters are added once below and stay
        ' attached, because only CommandText changes between queries.
        Dim c As New SqlClient.SqlCommand
        ' Starts as Nothing so that Finally can pass it to Database.Close even if no ExecuteReader
        ' ever ran.
        Dim dr As SqlClient.SqlDataReader = Nothing
        c.Connection = Database.Connection

        Try


            ' n1 is the root and n2 a level-1 group. n3 is the level-1 parent looked up for a
            ' level-2 row, and n4 is that level-2 row's node.
            Dim n1, n2, n3, n4 As UltraTreeNode
            With treeStructure
                ' The tree is cleared and locked for painting until EndUpdate in Finally, so the
                ' nodes built below appear all at once.
                .Nodes.Clear()
                .BeginUpdate()
                .AllowAutoDragScrolling = False

                ' The root's key is -1, the same ID as the synthetic row of the first query.
                ' Later, GetNodeByKey finds nodes by the text of their IDs.
                n1 = New UltraTreeNode(-1)
                .Nodes.Add(n1)

                ' All three queries use these five parameters. @IDHladinaRef feeds only the
                ' MarzeZakladRef join, which supplies the value kept in the MinMarze cell's Tag.
                c.Parameters.AddWithValue("@IDDodavatel", iIDDodavatel)
                c.Parameters.AddWithValue("@IDPartner", iIDPartner)
                ' If either combo has no selected item, SelectedItem is Nothing and this access
                ' throws. The Catch reports it, and the tree is left with only the empty root node
                ' added above.
                c.Parameters.AddWithValue("@IDHladina", CboCenovaSkupina.SelectedItem.DataValue)
                c.Parameters.AddWithValue("@IDHladinaRef", iIDHladinaReferencni)
                ' The queries compare isnull(ID_Area,-1) with this value, so rows stored without
                ' an area match only when the combo's value is -1.
                c.Parameters.AddWithValue("@IDArea", cboRegionlaniCenik.SelectedItem.DataValue)

                ' FROM is a one-row derived table with ID -1, so each LEFT JOIN picks only rows
                ' whose ID_Skupina is -1 at the UrovenSkladu.Zadna type. RabatZaklad falls back
                ' from the supplier's own row to the GLOBAL_CenoveHladiny row of @IDHladina, then
                ' to 0.0. For example, with no own row and a level value of 3, it is 3.
                ' MarzeZakladni is wrapped in isnull here, which gives the children a non-null
                ' value to copy. The UrovenSkladu values are joined into the SQL text, not passed
                ' as parameters.
                c.CommandText = "SELECT" & _
                                "							SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                "								" & Core.Translator.TSQLDynamic("SKLAD_CIS_ProduktoveSkupiny.Nazev") & "  as Nazev, " & _
                                "                               CASE WHEN  MarzeZaklad.ID_Skupina is null THEN 0 ELSE 1 END as Level , " & _
                                "                               isnull(MarzeZaklad.Rabat_Procenta,isnull(MarzeGlobal.Rabat_Procenta,0.0)) as RabatZaklad, " & _
                                "                               MarzeNavic.Rabat_Procenta as RabatNavic, " & _
                                "                               MarzeNavic.Marze_Procenta_Min as MarzeMin, " & _
                                "								MarzeZaklad.Marze_Procenta_Min as MarzeMinZaklad, " & _
                                "                               MarzeZakladRef.Marze_Procenta_Min as MarzeMinRef, " & _
                                "                               isnull(MarzeZaklad.Rabat_Procenta,isnull(MarzeGlobal.Rabat_Procenta,0.0)) + MarzeNavic.Rabat_Procenta as RabatCelkem, " & _
                                "                               isnull(MarzeNavic.Marze_Procenta,0.0) as MarzeZakladni, " & _
                                "                               MarzeNavic.Marze_Procenta as Marze, " & _
                                "                               MarzeNavic.Rabat_Procenta_Min as RabatMin, " & _
                                "                               MarzeNavic.Rabat_Eshop as Rabat_Eshop, " & _
                                "                               MarzeNavic.ValidTo as ValidTo, " & _
                                "								MarzeNavic.EndPriceCharge , " & _
                                "                               TypySlev.TypSlevy " & _
                                "FROM							(SELECT -1 as ID, '' as Nazev  ) SKLAD_CIS_ProduktoveSkupiny " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT Rabat_Procenta,Marze_Procenta_Min , Marze_Procenta,ID_Skupina FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@IDDodavatel AND ID_Hladina=@IDHladina AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Zadna & ") MarzeZaklad " & _
                                "                               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeZaklad.ID_Skupina " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT Marze_Procenta_Min , ID_Skupina FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@IDDodavatel AND ID_Hladina=@IDHladinaRef AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Zadna & ") MarzeZakladRef " & _
                                "                               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeZakladRef.ID_Skupina " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,Rabat_Procenta_Min,  Rabat_Eshop, ID_Skupina,ValidTo, EndPriceCharge FROM SYSTEM_Kontakty_Slevy WHERE ID_Zakaznik=@IDPartner AND ID_Dodavatel=@IDDodavatel AND  ID_Hladina=@IDHladina AND ID_Skupina_Typ=" & UrovenSkladu.Zadna & ") MarzeNavic " & _
                                "                               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeNavic.ID_Skupina " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT Rabat_Procenta, Marze_Procenta ,ID  FROM GLOBAL_CenoveHladiny ) MarzeGlobal " & _
                                "                               ON MarzeGlobal.ID = @IDHladina " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT TypSlevy, ID_Skupina FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=@IDDodavatel AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Zadna & ")  TypySlev " & _
                                "                               ON SKLAD_CIS_ProduktoveSkupiny.ID = TypySlev.ID_Skupina " & _
                                " "
                dr = c.ExecuteReader
                ' The one-row derived table with LEFT JOINs yields at least one row, and only the
                ' first row read fills the root.
                If dr.Read Then
                    With .ColumnSettings.RootColumnSet
                        ' A supplier ID of -1 labels the root as the global settings. Otherwise
                        ' the label is the supplier's abbreviation, " - " and the supplier's name.
                        If iIDDodavatel = -1 Then
                            n1.SetCellValue(.Columns("Nazev"), "<GLOBÁLNÍ NASTAVENÍ>")
                        Else
                            n1.SetCellValue(.Columns("Nazev"), Core.NETCore.Partneri.Partner.ZkratkaDodavatele(iIDDodavatel) & " - " & Core.NETCore.Partneri.Partner.Nazev(iIDDodavatel))
                        End If

                        ' RabatZaklad cannot be DBNull here because of the isnull chain in the
                        ' query, so the addition below always has a number on its left.
                        n1.Cells("RabatZaklad").Value = dr("RabatZaklad")
                        n1.Cells("RabatEshop").Value = dr("Rabat_Eshop")
                        n1.Cells("RabatNavic").Value = dr("RabatNavic")
                        ' The total is computed in code rather than read from the query's
                        ' RabatCelkem column. If RabatZaklad is 10, a RabatNavic of 5 gives 15,
                        ' and a NULL RabatNavic leaves the total at 10.
                        If Not IsDBNull(dr("RabatNavic")) Then
                            n1.Cells("RabatCelkem").Value = n1.Cells("RabatZaklad").Value + dr("RabatNavic")
                        Else
                            n1.Cells("RabatCelkem").Value = n1.Cells("RabatZaklad").Value
                        End If
                        n1.Cells("DatumDo").Value = dr("ValidTo")
                        ' DatumDo is locked when the partner has neither RabatNavic nor
                        ' Rabat_Eshop at this node. Otherwise it is fully editable. The same rule
                        ' is applied at both lower levels.
                        If IsDBNull(dr("RabatNavic")) And IsDBNull(dr("Rabat_Eshop")) Then
                            n1.Cells("DatumDo").AllowEdit = AllowCellEdit.ReadOnly
                        Else
                            n1.Cells("DatumDo").AllowEdit = AllowCellEdit.Full
                        End If
                        ' IMinMarze holds the supplier's own minimum at this node. The lower
                        ' levels copy their parent's value when theirs is DBNull.
                        n1.Cells("IMinMarze").Value = dr("MarzeMinZaklad")

                        n1.Cells("MinMarze").Value = dr("MarzeMin")
                        ' The Tag keeps the reference level's minimum, or 0.0 when there is none.
                        ' At the two lower levels the raw reader value is stored instead, so the
                        ' Tag there can hold DBNull.
                        n1.Cells("MinMarze").Tag = IIf(Not IsDBNull(dr("MarzeMinRef")), dr("MarzeMinRef"), 0.0)
                        n1.Cells("MarzeZakladni").Value = dr("MarzeZakladni")
                        n1.Cells("Marze").Value = dr("Marze")
                        n1.Cells("MinRabat").Value = dr("RabatMin")
                        n1.Cells("EndPriceCharge").Value = dr("EndPriceCharge")
                        ' Appending "" turns DBNull into an empty string, which Val reads as 0, so
                        ' only a stored TypSlevy of 1 shows "Poměr". For any other value the
                        ' root's cell stays unset, and children without type 1 copy that unset
                        ' value.
                        If Val(dr("TypSlevy") & "") = 1 Then
                            n1.Cells("TypSlevy").Value = "Poměr"
                        End If
                        ' The colour is applied whether or not a text was set.
                        n1.Cells("TypSlevy").Appearance.ForeColor = Color.Crimson
                    End With
                End If
                ' The reader must be closed before the same command runs the next query, because a
                ' SqlConnection allows only one open reader at a time unless multiple active
                ' result sets are enabled.
                dr.Close()

                ' Only the root gets this node-wide background. Level-2 rows tint just their Nazev
                ' cell, and the root starts out selected.
                n1.Override.NodeAppearance.BackColor = Color.WhiteSmoke
                n1.Selected = True

                ' Returns the level-1 groups (ID_Level=1), sorted by the expression aliased as
                ' Nazev and joined to their own rows at UrovenSkladu.Oddelena. PS counts the
                ' partner's Sortiment-type rows on sortiments that belong to this group's child
                ' groups. PP counts the Podskupina-type rows on the child groups themselves. Both
                ' counts are grouped by ID_Parent, so each lands on its level-1 group. RabatZaklad
                ' still carries the global fallback here, but the code replaces it when Level is
                ' 0.
                c.CommandText = "SELECT         SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                "				" & Core.Translator.TSQLDynamic("SKLAD_CIS_ProduktoveSkupiny.Nazev") & "  as Nazev, " & _
                                "				PocetSortimentu.Pocet as PS , " & _
                                "				PocetPodskupin.Pocet as PP , " & _
                                "               CASE WHEN  MarzeZaklad.ID_Skupina is null THEN 0 ELSE 1 END as Level , " & _
                                "               isnull(MarzeZaklad.Rabat_Procenta,isnull(MarzeGlobal.Rabat_Procenta,0.0)) as RabatZaklad, " & _
                                "               MarzeNavic.Rabat_Procenta as RabatNavic, " & _
                                "               MarzeNavic.Marze_Procenta_Min as MarzeMin, " & _
                                "                 MarzeZaklad.Marze_Procenta_Min as MarzeMinZaklad, " & _
                                "               MarzeZakladRef.Marze_Procenta_Min as MarzeMinRef, " & _
                                "               isnull(MarzeZaklad.Rabat_Procenta,isnull(MarzeGlobal.Rabat_Procenta,0.0)) + isnull(MarzeNavic.Rabat_Procenta ,0.0) as RabatCelkem, " & _
                                "               MarzeNavic.Marze_Procenta as MarzeZakladni, " & _
                                "               MarzeNavic.Marze_Procenta as Marze, " & _
                                "               MarzeNavic.Rabat_Procenta_Min as RabatMin, " & _
                                "               MarzeNavic.Rabat_Eshop as Rabat_Eshop, " & _
                                "               MarzeNavic.ValidTo as ValidTo, " & _
                                "				MarzeNavic.EndPriceCharge , " & _
                                "               TypySlev.TypSlevy  " & _
                                "FROM           SKLAD_CIS_ProduktoveSkupiny " & _
                                "               LEFT JOIN " & _
                                "               (SELECT Rabat_Procenta,Marze_Procenta_Min , Marze_Procenta, ID_Skupina FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@IDDodavatel AND ID_Hladina=@IDHladina AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Oddelena & ") MarzeZaklad " & _
                                "               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeZaklad.ID_Skupina " & _
                                "               LEFT JOIN " & _
                                "               (SELECT Marze_Procenta_Min , ID_Skupina FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@IDDodavatel AND ID_Hladina=@IDHladinaRef AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Oddelena & ") MarzeZakladRef " & _
                                "               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeZakladRef.ID_Skupina " & _
                                "               LEFT JOIN " & _
                                "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min, Rabat_Procenta_Min, Rabat_Eshop, ID_Skupina,ValidTo, EndPriceCharge FROM SYSTEM_Kontakty_Slevy WHERE ID_Zakaznik=@IDPartner AND ID_Dodavatel=@IDDodavatel  AND ID_Hladina=@IDHladina AND ID_Skupina_Typ=" & UrovenSkladu.Oddelena & ") MarzeNavic " & _
                                "               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeNavic.ID_Skupina " & _
                                "               LEFT JOIN " & _
                                "               (SELECT Rabat_Procenta, Marze_Procenta ,ID  FROM GLOBAL_CenoveHladiny ) MarzeGlobal " & _
                                "               ON MarzeGlobal.ID = @IDHladina " & _
                                "               LEFT JOIN " & _
                                "               (SELECT TypSlevy, ID_Skupina FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=@IDDodavatel AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Oddelena & ")  TypySlev " & _
                                "               ON SKLAD_CIS_ProduktoveSkupiny.ID = TypySlev.ID_Skupina " & _
                                "				" & _
                                "				LEFT JOIN " & _
                                "				(SELECT Count(SYSTEM_Kontakty_Slevy.ID) as Pocet , SKLAD_CIS_ProduktoveSkupiny.ID_Parent as ID_Skupina  FROM  SKLAD_CIS_ProduktoveSkupiny LEFT JOIN SKLAD_CIS_Sortimenty ON   SKLAD_CIS_Sortimenty.ID_Skupina = SKLAD_CIS_ProduktoveSkupiny.ID LEFT JOIN  SYSTEM_Kontakty_Slevy  ON SKLAD_CIS_Sortimenty.ID = SYSTEM_Kontakty_Slevy.ID_Skupina  WHERE  ID_Zakaznik=@IDPartner AND ID_Dodavatel=@IDDodavatel  AND ID_Hladina=@IDHladina AND ID_Skupina_Typ=" & UrovenSkladu.Sortiment & " AND SYSTEM_Kontakty_Slevy.ID is not null GROUP BY SKLAD_CIS_ProduktoveSkupiny.ID_Parent)  PocetSortimentu  " & _
                                "				ON PocetSortimentu.ID_Skupina=SKLAD_CIS_ProduktoveSkupiny.ID " & _
                                "				LEFT JOIN " & _
                                "				(SELECT		Count(SYSTEM_Kontakty_Slevy.ID) as Pocet ,	SKLAD_CIS_ProduktoveSkupiny.ID_Parent as ID_Skupina  FROM  SKLAD_CIS_ProduktoveSkupiny  LEFT JOIN  SYSTEM_Kontakty_Slevy  ON SKLAD_CIS_ProduktoveSkupiny.ID = SYSTEM_Kontakty_Slevy.ID_Skupina  WHERE  ID_Zakaznik=@IDPartner AND ID_Dodavatel=@IDDodavatel  AND ID_Hladina=@IDHladina AND ID_Skupina_Typ=" & UrovenSkladu.Podskupina & " AND SYSTEM_Kontakty_Slevy.ID is not null GROUP BY SKLAD_CIS_ProduktoveSkupiny.ID_Parent)  PocetPodskupin  " & _
                                "				ON PocetPodskupin.ID_Skupina=SKLAD_CIS_ProduktoveSkupiny.ID " & _
                                "WHERE          ID_Level=1  " & _
                                "ORDER BY		Nazev "
                ' Each row becomes a child of the root, keyed by its ID, in the order the query
                ' returns it.
                dr = c.ExecuteReader
                Do While dr.Read
                    n2 = New UltraTreeNode(dr("ID"))
                    ' The node is added before any cell is set, because the fallbacks below read
                    ' n2.Parent, which exists only once the node is in n1.Nodes.
                    n1.Nodes.Add(n2)
                    With .ColumnSettings.RootColumnSet
                        n2.SetCellValue(.Columns("Nazev"), dr("Nazev") & "")
                        n2.Cells("RabatZaklad").Value = dr("RabatZaklad")
                        ' The icon marks a group where the partner has rows at subgroup or
                        ' sortiment level, meaning PS or PP is above zero. A NULL count reads as 0
                        ' through Val.
                        If Val(dr("PS") & "") > 0 Or Val(dr("PP") & "") > 0 Then n2.Cells("Nazev").Appearance.Image = My.Resources.down_16_a
                        ' Level 0 means the supplier has no own row for this group, so the query's
                        ' fallback is dropped and the root's RabatZaklad is shown in DarkGray. For
                        ' example, a root value of 3 with no own row shows 3 in gray, while an own
                        ' value of 7 stays 7 in DimGray.
                        If Val(dr("Level") & "") = 0 Then
                            n2.Cells("RabatZaklad").Value = n2.Parent.Cells("RabatZaklad").Value
                            n2.Cells("RabatZaklad").Appearance.ForeColor = Color.DarkGray
                        Else
                            n2.Cells("RabatZaklad").Appearance.ForeColor = Color.DimGray
                        End If
                        ' RabatEshop and RabatNavic are copied as read and may be DBNull. The
                        ' DatumDo lock below depends on both.
                        n2.Cells("RabatEshop").Value = dr("Rabat_Eshop")
                        n2.Cells("RabatNavic").Value = dr("RabatNavic")
                        ' With its own RabatNavic, the total is RabatZaklad plus that value.
                        ' Without it, the value GetFirstSpecialRabat returns for this node is
                        ' added instead.
                        If Not IsDBNull(dr("RabatNavic")) Then
                            n2.Cells("RabatCelkem").Value = n2.Cells("RabatZaklad").Value + dr("RabatNavic")
                        Else
                            n2.Cells("RabatCelkem").Value = n2.Cells("RabatZaklad").Value + GetFirstSpecialRabat(n2)
                        End If
                        n2.Cells("DatumDo").Value = dr("ValidTo")
                        If IsDBNull(dr("RabatNavic")) And IsDBNull(dr("Rabat_Eshop")) Then
                            n2.Cells("DatumDo").AllowEdit = AllowCellEdit.ReadOnly
                        Else
                            n2.Cells("DatumDo").AllowEdit = AllowCellEdit.Full
                        End If
                        n2.Cells("IMinMarze").Value = dr("MarzeMinZaklad")
                        ' A DBNull own minimum is replaced by the parent's IMinMarze. For a
                        ' level-1 group that is the root's cell, which may itself be DBNull.
                        If IsDBNull(n2.Cells("IMinMarze").Value) Then n2.Cells("IMinMarze").Value = n2.Parent.Cells("IMinMarze").Value
                        n2.Cells("MinMarze").Value = dr("MarzeMin")
                        ' Unlike the root, no 0.0 default is applied, so DBNull reaches the Tag
                        ' when the reference level has no row.
                        n2.Cells("MinMarze").Tag = dr("MarzeMinRef")
                        n2.Cells("MarzeZakladni").Value = dr("MarzeZakladni")
                        ' A group without its own MarzeZakladni shows the parent's value in
                        ' DarkGray, while its own values are Black, so the colour shows which
                        ' values are inherited.
                        If IsDBNull(n2.Cells("MarzeZakladni").Value) Then
                            n2.SetCellValue(.Columns("MarzeZakladni"), n2.Parent.Cells("MarzeZakladni").Value)
                            n2.Cells("MarzeZakladni").Appearance.ForeColor = Color.DarkGray
                        Else
                            n2.Cells("MarzeZakladni").Appearance.ForeColor = Color.Black
                        End If
                        ' Marze has no fallback and stays DBNull when the partner has no row for
                        ' the group.
                        n2.SetCellValue(.Columns("Marze"), dr("Marze"))
                        n2.Cells("MinRabat").Value = dr("RabatMin")
                        n2.Cells("EndPriceCharge").Value = dr("EndPriceCharge")
                        ' Without type 1, the group takes the parent's TypSlevy cell, which is
                        ' unset when the root had no type 1 either.
                        If Val(dr("TypSlevy") & "") = 1 Then
                            n2.Cells("TypSlevy").Value = "Poměr"
                        Else
                            n2.Cells("TypSlevy").Value = n2.Parent.Cells("TypSlevy").Value
                        End If
                        n2.Cells("TypSlevy").Appearance.ForeColor = Color.Crimson
                    End With
                Loop
                dr.Close()

                ' Returns the level-2 groups (ID_Level=2) with their ID_Parent, joined to their
                ' own rows at UrovenSkladu.Podskupina. PS counts the partner's Sortiment-type rows
                ' on sortiments whose ID_Skupina is this group, and there is no PP column at this
                ' level. Rows are appended in reader order, so ORDER BY Nazev also sets the
                ' sibling order under each parent.
                c.CommandText = "SELECT					SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                "								SKLAD_CIS_ProduktoveSkupiny.ID_Parent, " & _
                                "				" & Core.Translator.TSQLDynamic("SKLAD_CIS_ProduktoveSkupiny.Nazev") & "  as Nazev, " & _
                                "								PocetSortimentu.Pocet as PS, " & _
                                "                               CASE WHEN  MarzeZaklad.ID_Skupina is null THEN 0 ELSE 1 END as Level , " & _
                                "                               isnull(MarzeZaklad.Rabat_Procenta,isnull(MarzeGlobal.Rabat_Procenta,0.0)) as RabatZaklad, " & _
                                "								MarzeNavic.Rabat_Procenta as RabatNavic, " & _
                                "                               MarzeNavic.Marze_Procenta_Min as MarzeMin, " & _
                                "								MarzeZaklad.Marze_Procenta_Min as MarzeMinZaklad, " & _
                                "                               MarzeZakladRef.Marze_Procenta_Min as MarzeMinRef, " & _
                                "                               isnull(MarzeZaklad.Rabat_Procenta,isnull(MarzeGlobal.Rabat_Procenta,0.0)) + MarzeNavic.Rabat_Procenta  as RabatCelkem, " & _
                                "                               MarzeNavic.Marze_Procenta as MarzeZakladni, " & _
                                "                               MarzeNavic.Marze_Procenta as Marze, " & _
                                "                               MarzeNavic.Rabat_Procenta_Min as RabatMin, " & _
                                "                               MarzeNavic.Rabat_Eshop as Rabat_Eshop, " & _
                                "                               MarzeNavic.ValidTo as ValidTo, " & _
                                "								MarzeNavic.EndPriceCharge , " & _
                                "                               TypySlev.TypSlevy  " & _
                                "FROM					SKLAD_CIS_ProduktoveSkupiny " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT Rabat_Procenta,Marze_Procenta_Min , Marze_Procenta, ID_Skupina FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@IDDodavatel AND ID_Hladina=@IDHladina AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Podskupina & ") MarzeZaklad " & _
                                "                               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeZaklad.ID_Skupina " & _
                                "               LEFT JOIN " & _
                                "               (SELECT Marze_Procenta_Min , ID_Skupina FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=@IDDodavatel AND ID_Hladina=@IDHladinaRef AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Podskupina & ") MarzeZakladRef " & _
                                "               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeZakladRef.ID_Skupina " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min, Rabat_Procenta_Min,Rabat_Eshop,  ID_Skupina,ValidTo, EndPriceCharge FROM SYSTEM_Kontakty_Slevy WHERE ID_Zakaznik=@IDPartner AND ID_Dodavatel=@IDDodavatel  AND ID_Hladina=@IDHladina AND ID_Skupina_Typ=" & UrovenSkladu.Podskupina & ") MarzeNavic " & _
                                "                               ON SKLAD_CIS_ProduktoveSkupiny.ID = MarzeNavic.ID_Skupina " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT Rabat_Procenta, Marze_Procenta ,ID  FROM GLOBAL_CenoveHladiny ) MarzeGlobal " & _
                                "                               ON MarzeGlobal.ID = @IDHladina " & _
                                "                               LEFT JOIN " & _
                                "                               (SELECT TypSlevy, ID_Skupina FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=@IDDodavatel AND isnull(ID_Area,-1)=@IDArea AND  ID_Skupina_Typ=" & UrovenSkladu.Podskupina & ")  TypySlev " & _
                                "                               ON SKLAD_CIS_ProduktoveSkupiny.ID = TypySlev.ID_Skupina " & _
                                "								" & _
                                "								LEFT JOIN " & _
                                "								(SELECT Count(SYSTEM_Kontakty_Slevy.ID) as Pocet , SKLAD_CIS_Sortimenty.ID_Skupina  FROM  SKLAD_CIS_Sortimenty  LEFT JOIN  SYSTEM_Kontakty_Slevy  ON SKLAD_CIS_Sortimenty.ID = SYSTEM_Kontakty_Slevy.ID_Skupina  WHERE  ID_Zakaznik=@IDPartner AND ID_Dodavatel=@IDDodavatel  AND ID_Hladina=@IDHladina AND ID_Skupina_Typ=" & UrovenSkladu.Sortiment & " AND SYSTEM_Kontakty_Slevy.ID is not null GROUP BY SKLAD_CIS_Sortimenty.ID_Skupina)  PocetSortimentu  " & _
                                "								ON PocetSortimentu.ID_Skupina=SKLAD_CIS_ProduktoveSkupiny.ID " & _
                                "WHERE					SKLAD_CIS_ProduktoveSkupiny.ID_Level=2  " & _
                                "ORDER BY				Nazev "
                dr = c.ExecuteReader
                Do While dr.Read
                    ' Finds the parent by the key given to level-1 nodes, which is the text of
                    ' their ID. The key "-1" belongs to the root.
                    n3 = .GetNodeByKey(dr("ID_Parent") & "")
                    ' A row whose parent is not among the loaded level-1 nodes is skipped without
                    ' any message.
                    If Not n3 Is Nothing Then
                        n4 = New UltraTreeNode(dr("ID"))
                        n3.Nodes.Add(n4)
                        ' At this level only the Nazev cell gets the WhiteSmoke background, unlike
                        ' the whole-node background of the root.
                        n4.Cells("Nazev").Appearance.BackColor = Color.WhiteSmoke
                        ' Only the sortiment count decides the icon here, since this query returns
                        ' no PP.
                        If Val(dr("PS") & "") > 0 Then n4.Cells("Nazev").Appearance.Image = My.Resources.down_16_a
                        With .ColumnSettings.RootColumnSet
                            n4.SetCellValue(.Columns("Nazev"), dr("Nazev") & "")
                            n4.Cells("RabatZaklad").Value = dr("RabatZaklad")
                            ' Same rule as at level 1, but the parent is now the level-1 node,
                            ' whose value may itself come from the root. With no own row at either
                            ' level, the root's RabatZaklad appears here.
                            If Val(dr("Level") & "") = 0 Then
                                n4.Cells("RabatZaklad").Value = n4.Parent.Cells("RabatZaklad").Value
                                n4.Cells("RabatZaklad").Appearance.ForeColor = Color.DarkGray
                            Else
                                n4.Cells("RabatZaklad").Appearance.ForeColor = Color.DimGray
                            End If
                            n4.Cells("RabatEshop").Value = dr("Rabat_Eshop")
                            n4.Cells("RabatNavic").Value = dr("RabatNavic")
                            If Not IsDBNull(dr("RabatNavic")) Then
                                n4.Cells("RabatCelkem").Value = n4.Cells("RabatZaklad").Value + dr("RabatNavic")
                            Else
                                ' GetFirstSpecialRabat receives the level-2 node, so whatever it
                                ' adds is looked up for that node, not its parent.
                                n4.Cells("RabatCelkem").Value = n4.Cells("RabatZaklad").Value + GetFirstSpecialRabat(n4)
                            End If
                            n4.Cells("DatumDo").Value = dr("ValidTo")
                            If IsDBNull(dr("RabatNavic")) And IsDBNull(dr("Rabat_Eshop")) Then
                                n4.Cells("DatumDo").AllowEdit = AllowCellEdit.ReadOnly
                            Else
                                n4.Cells("DatumDo").AllowEdit = AllowCellEdit.Full
                            End If
                            n4.Cells("IMinMarze").Value = dr("MarzeMinZaklad")
                            ' The fallback chain runs from the level-2 node to the level-1 node to
                            ' the root, each step filled before the next.
                            If IsDBNull(n4.Cells("IMinMarze").Value) Then n4.Cells("IMinMarze").Value = n4.Parent.Cells("IMinMarze").Value
                            n4.Cells("MinMarze").Value = dr("MarzeMin")
                            n4.Cells("MinMarze").Tag = dr("MarzeMinRef")
                            n4.Cells("MarzeZakladni").Value = dr("MarzeZakladni")

                            ' Same inherited-versus-own colouring as at level 1, copying from the
                            ' level-1 node.
                            If IsDBNull(n4.Cells("MarzeZakladni").Value) Then
                                n4.SetCellValue(.Columns("MarzeZakladni"), n4.Parent.Cells("MarzeZakladni").Value)
                                n4.Cells("MarzeZakladni").Appearance.ForeColor = Color.DarkGray
                            Else
                                n4.Cells("MarzeZakladni").Appearance.ForeColor = Color.Black
                            End If
                            n4.SetCellValue(.Columns("Marze"), dr("Marze"))
                            n4.Cells("MinRabat").Value = dr("RabatMin")
                            n4.Cells("EndPriceCharge").Value = dr("EndPriceCharge")
                            If Val(dr("TypSlevy") & "") = 1 Then
                                n4.Cells("TypSlevy").Value = "Poměr"
                            Else
                                ' Inherits from the level-1 node, which may already hold the
                                ' root's TypSlevy.
                                n4.Cells("TypSlevy").Value = n4.Parent.Cells("TypSlevy").Value
                            End If
                            n4.Cells("TypSlevy").Appearance.ForeColor = Color.Crimson
                        End With


                    End If
                Loop
                ' Closes the last reader before the tree is shown. Finally still passes it to
                ' Database.Close.
                dr.Close()
                ' Expanding the root shows the level-1 groups, while their level-2 children stay
                ' collapsed.
                n1.Expanded = True
            End With
        Catch ex As Exception
            ' Errors from SQL or from cell access are reported here and not rethrown, so the
            ' caller continues with whatever part of the tree was built.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Database.Close receives both the reader and the command, whether or not a query ran.
            Database.Close(dr, c)
            ' Ends the update begun with BeginUpdate, so the tree repaints with the nodes built so
            ' far.
            treeStructure.EndUpdate()
            ' Loaded is set even after an error.
            Me.Loaded = True
            Application.DoEvents()
            ' Restores both cursors, with DoEvents again letting the change show at once.
            Me.Cursor = Cursors.Default
            UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End Try

    End Sub

End Class
