' Lazily fills the tree with sortiment nodes and their margin and discount data, then opens the
' discount editor for whichever node is selected. LoadSortiments queries the sortiments of the
' level-2 subgroups under a given node for the current supplier (iIDDodavatel) and the price list
' chosen in cboRegionlaniCenik. It hangs each one under its subgroup node, which must already be
' in the tree under its numeric ID as key. The node's Tag is set to 1 once its children are
' loaded. AfterSelect turns the selected node's level, key and TypSlevy cell into arguments for
' CtlSlevy1.initcontrol.
#Region " Imports "

Imports Core.NETCore
Imports Ixleza
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinTabControl
Imports Core.NETCore.Produkty
Imports Core.NETCore.Produkty.Enums
Imports Infragistics.Win.UltraWinListView

#End Region

Partial Public Class ctlStructure
    Inherits System.Windows.Forms.UserControl

#Region " Controls "

#End Region

#Region " Class Variables "

    'rozsah struktury

#End Region

#Region " Funkce "

    'naplni pododdily dat
    Private Sub LoadSortiments(ByVal ndtop As UltraTreeNode)

        'nactu podskupiny pokud nemaji
        If Val(ndtop.Tag & "") <> 1 Then

            'pripravim command
            Dim cmd As New SqlCommand
            ' Starts as Nothing so the Finally block can pass it to Database.Close even when the
            ' query fails before a reader opens.
            Dim dr As SqlDataReader = Nothing

            Try

                'naplnim fields
                cmd.CommandText = "SELECT          SKLAD_CIS_Sortimenty.ID," & _
                                  "                        SKLAD_CIS_ProduktoveSkupiny.ID as IDPodskupina ," & _
                                  "                        SKLAD_CIS_Sortimenty.Nazev," & _
                                  "                        SKLAD_CIS_Sortimenty.IDRCRule," & _
                                  "                        SKLAD_CIS_Sortimenty.IDRCRule2," & _
                                  "                        SKLAD_CIS_Sortimenty.UseRC," & _
                                  "                        Marze_Procenta," & _
                                  "                        Marze_Procenta_Min," & _
                                  "                        Marze_Procenta_Max, " & _
                                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "EndPriceCharge," & _
                                  "                        TypSlevy," & _
                                  "                        isnull(InfoRabaty.Pocet,0) as Pocet " & _
                                  "FROM             (SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Parent=" & Val(ndtop.Key) & " AND ID_Level=2) SKLAD_CIS_ProduktoveSkupiny " & _
                                  "                       LEFT JOIN " & _
                                  "                       SKLAD_CIS_Sortimenty ON SKLAD_CIS_ProduktoveSkupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina " & _
                                  "                       LEFT JOIN " & _
                                  "                       (SELECT * FROM SYSTEM_Kontakty_Ceny_Marze WHERE ID_Kontakt=" & Me.iIDDodavatel & " AND ID_Skupina_Typ=" & UrovenSkladu.Sortimenty & " AND isnull(ID_Area,-1)=@IDArea ) SYSTEM_Kontakty_Ceny_Marze ON SKLAD_CIS_Sortimenty.ID = SYSTEM_Kontakty_Ceny_Marze.ID_Skupina " & _
                                  "                       LEFT JOIN " & _
                                  "                       (SELECT Count (ID) as Pocet, ID_Skupina, ID_Skupina_Typ FROM SYSTEM_Kontakty_Ceny WHERE ID_Kontakt=" & Me.iIDDodavatel & " AND isnull(ID_Area,-1)=@IDArea AND ID_Skupina_Typ=" & UrovenSkladu.Sortimenty & " " & _
                                  " GROUP BY ID_Kontakt, ID_Area, ID_Skupina, ID_Skupina_Typ) InfoRabaty " & _
                                  "                       ON InfoRabaty.ID_Skupina=SKLAD_CIS_Sortimenty.ID " & _
                                  "WHERE          SKLAD_CIS_Sortimenty.ID > 0 " & _
                                  "ORDER BY       SKLAD_CIS_Sortimenty.Nazev "
                ' The SQL compares this value with isnull(ID_Area,-1), so a selected value of -1
                ' matches price rows that have no area.
                cmd.Parameters.AddWithValue("@IDArea", Me.cboRegionlaniCenik.SelectedItem.DataValue)
                cmd.Connection = Database.Connection
                ' The WHERE clause on SKLAD_CIS_Sortimenty.ID drops subgroups that have no
                ' sortiment, even though they are LEFT JOINed. Rows come back sorted by name,
                ' which sets the order nodes are added.
                dr = cmd.ExecuteReader

                'naplneni pododdilu
                While dr.Read

                    'parent
                    Dim ndtopParent As UltraTreeNode = treeStructure.GetNodeByKey(dr("IDPodskupina") & "")
                    ' The "_Sort" suffix keeps sortiment keys apart from group keys that are plain
                    ' numbers. Sortiment 15 in subgroup 7 becomes node "15_Sort" under node "7".
                    ' If that key already exists the row is skipped, so a reload never adds it
                    ' twice.
                    If Not ndtopParent Is Nothing AndAlso Val(dr("ID") & "") > 0 AndAlso treeStructure.GetNodeByKey(dr("ID") & "_Sort") Is Nothing Then

                        'node
                        Dim nd As New UltraTreeNode(dr("ID") & "_Sort")
                        ' The node goes under its subgroup, not under ndtop, which is one level
                        ' higher.
                        ndtopParent.Nodes.Add(nd)

                        'settings
                        With treeStructure.ColumnSettings.RootColumnSet

                            'cells
                            If dr("Pocet") > 0 Then
                                ' Pocet counts this supplier's price rows for the sortiment in the
                                ' selected area, with 0 when there are none. "X" marks that at
                                ' least one exists.
                                nd.SetCellValue(.Columns("HsRabat"), "X")
                            Else
                                nd.SetCellValue(.Columns("HsRabat"), Nothing)
                            End If
                            nd.SetCellValue(.Columns("Nazev"), dr("Nazev") & "")
                            ' The margin row is LEFT JOINed, so with no margin set these three
                            ' cells receive DBNull.
                            nd.SetCellValue(.Columns("Marze"), dr("Marze_Procenta"))
                            nd.SetCellValue(.Columns("MinMarze"), dr("Marze_Procenta_Min"))
                            nd.SetCellValue(.Columns("MaxMarze"), dr("Marze_Procenta_Max"))
                            nd.Cells("EndPriceCharge").Value = dr("EndPriceCharge")
                            ' A NULL rule ID becomes "" and Val gives 0. Both NULL and 0 are
                            ' stored as -1, while an ID of 4 stays 4.
                            nd.Cells("RCRule").Value = IIf(Val(dr("IDRCRule") & "") = 0, -1, dr("IDRCRule"))
                            nd.Cells("RCRule2").Value = IIf(Val(dr("IDRCRule2") & "") = 0, -1, dr("IDRCRule2"))
                            nd.Cells("TypSlevy").Value = dr("TypSlevy")
                            nd.Cells("UseRC").Value = dr("UseRC")

                        End With

                    End If

                End While

                'lock
                ndtop.Tag = 1

            Catch ex As Exception
                ' The error comes before Tag is set, so the next call queries again. Rows already
                ' added are skipped by the key check.
                ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Finally
                'zavreni readeru
                Database.Close(dr, cmd)
            End Try

        End If

    End Sub

#End Region

#Region " Events "

    ''' <summary>
    ''' The node's Key is run through Val, which stops at the first non-digit. A sortiment key
    ''' "15_Sort" therefore passes 15, and a group key "7" passes 7.
    ''' </summary>
    Private Sub treeStructure_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treeStructure.AfterSelect

        'vyberu sort
        If e.NewSelections.Count > 0 Then

            'slevy
            Dim typ As CheckState
            ' A NULL discount type gives Indeterminate, which is passed on as -1.
            If IsDBNull(e.NewSelections(0).Cells("TypSlevy").Value) Then
                typ = CheckState.Indeterminate
            Else
                ' The stored number is cast straight to CheckState: 0 is Unchecked and 1 is
                ' Checked. Any value outside the CheckState range matches no case below and leaves
                ' slevydefault at its default.
                typ = CInt(e.NewSelections(0).Cells("TypSlevy").Value)
            End If
            Dim slevydefault As Global.Core.Shared.NETCore.Ceny.Enums.TypSlevy
            Select Case typ
                Case CheckState.Indeterminate
                    slevydefault = -1
                Case CheckState.Unchecked
                    ' Unchecked selects discounts by rebate.
                    slevydefault = Global.Core.Shared.NETCore.Ceny.Enums.TypSlevy.Rabaty
                Case CheckState.Checked
                    ' Checked selects discounts by price.
                    slevydefault = Global.Core.Shared.NETCore.Ceny.Enums.TypSlevy.Cena
            End Select

            'podle toho co je vybrano vstupujeme do ceniku na urcite urovni
            Select Case e.NewSelections(0).Level

                'sortiment (produkty) - pozor na podskupinu, ta je nulta
                Case 0
                    ' Tree level 0 enters the price list with UrovenSkladu.Nic.
                    CtlSlevy1.initcontrol(Me.iIDDodavatel, Val(e.NewSelections(0).Key & ""), UrovenSkladu.Nic, Me.cboRegionlaniCenik.SelectedItem.DataValue, slevydefault)
                Case 1
                    ' Level 1 maps to Skupiny.
                    CtlSlevy1.initcontrol(Me.iIDDodavatel, Val(e.NewSelections(0).Key & ""), UrovenSkladu.Skupiny, Me.cboRegionlaniCenik.SelectedItem.DataValue, slevydefault)
                Case 2
                    ' Level 2 maps to Podskupiny, the nodes whose children LoadSortiments adds.
                    CtlSlevy1.initcontrol(Me.iIDDodavatel, Val(e.NewSelections(0).Key & ""), UrovenSkladu.Podskupiny, Me.cboRegionlaniCenik.SelectedItem.DataValue, slevydefault)
                Case 3
                    ' Level 3 is where LoadSortiments places sortiment nodes, so it maps to
                    ' Sortimenty.
                    CtlSlevy1.initcontrol(Me.iIDDodavatel, Val(e.NewSelections(0).Key & ""), UrovenSkladu.Sortimenty, Me.cboRegionlaniCenik.SelectedItem.DataValue, slevydefault)

            End Select

        End If

    End Sub

#End Region

End Class
