' Handles the toolbar commands of the price-structure control and writes margin settings to the
' database. The main toolbar turns the selected tree node's level and key into a group scope. It
' takes the area from the regional price-list combo and opens the matching dialog or child form.
' The discount toolbar passes its commands to the embedded CtlSlevy1 control. ClearMarze,
' ClearMarzeRabaty and UlozitMarzi delete or rewrite rows for the current supplier, and their
' deletes and lookup filter the area with isnull(ID_Area,-1), so a combo value of -1 also matches
' rows with no area. After a change the code reloads through InitControl and raises
' OnSettingChanged with the supplier ID.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Drawing
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Produkty
Imports Core.NETCore.Produkty.Enums
Imports Core.NETCore.UI
Imports Core.Shared.NETCore.Ceny.Enums
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Ixleza
Imports Ixleza.Controls
Imports Ixleza.Controls.PopupControls
Imports Ixleza.Partneri
Imports ListBox = System.Windows.Forms.ListBox
Imports UserControl = Ixleza.Controls.V2.UserControl

#End Region

Partial Public Class ctlStructure
    Inherits System.Windows.Forms.UserControl
    Implements IFormControlInterface


#Region "Toolbars"
    ''' <summary>
    ''' Dispatches main-toolbar clicks by tool key, and a key with no matching Case does nothing.
    ''' The tools that pass an area read it as CInt of the regional combo's selected DataValue, so
    ''' an item must be selected there. Forms opened through ChildManager need the parent form to
    ''' implement IForm, otherwise CType throws.
    ''' </summary>
    Private Sub tbStruktura_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbMainTools.ToolClick
        Select Case e.Tool.Key
            Case "Aktualizovat"
                InitControl()
            Case "Copy"
                Dim fm As New frmCopyConfiguration(Me.iIDDodavatel, CInt(cboRegionlaniCenik.SelectedItem.DataValue))
                CType(Me.ParentForm, IForm).ChildManager.ShowForm(fm)
            Case "CreateBackup"
                Dim fm As New frmBackupCreate()
                CType(Me.ParentForm, IForm).ChildManager.ShowForm(fm)
            Case "RestoreBackup"
                Dim fm As New frmBackupList()
                CType(Me.ParentForm, IForm).ChildManager.ShowForm(fm)
            Case "ClearPC"
                Dim iIDSkupina As Integer = -1
                Dim iIDSkupinaTyp As UrovenSkladu = CType(-1, UrovenSkladu)
                ' The tree level sets the scope. Level 0 is the supplier node with type -1,
                ' and levels 1 to 3 are group levels. Any deeper level keeps ID -1 and type
                ' -1. Without a selected node the tool does nothing.
                If treeStructure.SelectedNodes.Count = 0 Then Exit Sub
                Select Case treeStructure.SelectedNodes(0).Level
                    Case 0 'Dodavatel
                        ' Val reads the leading number of the node key, and appending "" turns a
                        ' Nothing key into an empty string, which Val reads as 0. For example
                        ' "125" gives 125, "12x" gives 12 and "abc" gives 0.
                        iIDSkupina = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinaTyp = CType(-1, UrovenSkladu)
                    Case 1 'Group
                        iIDSkupina = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinaTyp = UrovenSkladu.Group_1
                    Case 2 'SubGroup
                        iIDSkupina = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinaTyp = UrovenSkladu.Subgroup_2
                    Case 3
                        iIDSkupina = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinaTyp = UrovenSkladu.Subgroup_3
                End Select
                ' The dialog is modal and is disposed as soon as it closes, and the tree is not
                ' reloaded afterwards.
                Dim fm As New FDClearPriceLevels(Me.iIDDodavatel, iIDSkupinaTyp, iIDSkupina, CInt(cboRegionlaniCenik.SelectedItem.DataValue))
                fm.ShowDialog()
                fm.Dispose()

            Case "Prepocet"
                Dim iIDSkupinaProPrepocet As Integer = -1
                Dim iIDSkupinaTypProPrepocet As UrovenSkladu = CType(-1, UrovenSkladu)
                ' Uses the same level-to-scope mapping as ClearPC.
                If treeStructure.SelectedNodes.Count = 0 Then Exit Sub
                Select Case treeStructure.SelectedNodes(0).Level
                    Case 0 'Dodavatel
                        iIDSkupinaProPrepocet = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinaTypProPrepocet = CType(-1, UrovenSkladu)
                    Case 1 'Group
                        iIDSkupinaProPrepocet = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinaTypProPrepocet = UrovenSkladu.Group_1
                    Case 2 'SubGroup
                        iIDSkupinaProPrepocet = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinaTypProPrepocet = UrovenSkladu.Subgroup_2
                    Case 3
                        iIDSkupinaProPrepocet = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinaTypProPrepocet = UrovenSkladu.Subgroup_3
                End Select
                ' A positive supplier ID opens the supplier price generator, while zero or a
                ' negative ID opens FDCreateEndPrices with the same scope and area.
                If Me.iIDDodavatel > 0 Then
                    Dim fm As New FrmGeneratorCenDodavatel(Me.iIDDodavatel, iIDSkupinaTypProPrepocet, iIDSkupinaProPrepocet, CInt(cboRegionlaniCenik.SelectedItem.DataValue))
                    fm.ShowDialog()
                    fm.Dispose()
                Else
                    Dim fm As New FDCreateEndPrices(Me.iIDDodavatel, iIDSkupinaTypProPrepocet, iIDSkupinaProPrepocet, CInt(cboRegionlaniCenik.SelectedItem.DataValue))
                    fm.ShowDialog()
                    fm.Dispose()
                End If

            Case "GenerateRefPrices"
                Dim iIDSkupin As Integer = -1
                Dim iIDSkupinTyp As UrovenSkladu = CType(-1, UrovenSkladu)
                If treeStructure.SelectedNodes.Count = 0 Then Exit Sub
                Select Case treeStructure.SelectedNodes(0).Level
                    Case 0 'Dodavatel
                        iIDSkupin = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinTyp = CType(-1, UrovenSkladu)
                    Case 1 'Group
                        iIDSkupin = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinTyp = UrovenSkladu.Group_1
                    Case 2 'SubGroup
                        iIDSkupin = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinTyp = UrovenSkladu.Subgroup_2
                    Case 3
                        iIDSkupin = Val(treeStructure.SelectedNodes(0).Key + "")
                        iIDSkupinTyp = UrovenSkladu.Subgroup_3
                End Select
                ' Unlike the other scoped tools, this one passes no area, only the group ID and
                ' level type.
                Core.NETCore.Ceny.UI.ShowUI_UpdateReferencePrice(iIDSkupin, iIDSkupinTyp)
            Case "Expand"
                treeStructure.ExpandAll(ExpandAllType.OnlyNodesWithChildren)
            Case "Collapse"
                treeStructure.CollapseAll()
            Case "Clear"
                ' Only supervisors may clear margins, and the user must confirm with OK before the
                ' backup question appears.
                If CurrentConnection.mdCurrent.User.IsSupervisor Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu chcete smazat všechny nastavené marže?", MsgBoxStyle.OkCancel, Nothing, "") = MsgBoxResult.Ok Then
                        Dim Rslt As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated("Přejete si nastavení nejdříve zálohovat?", MsgBoxStyle.YesNoCancel, Nothing, "")
                        Select Case Rslt
                            Case MsgBoxResult.Yes

                                ' If SavePolicyBackup does not return True, nothing is deleted,
                                ' the control is not reloaded and no event is raised, so with Yes
                                ' the margins are removed only after a backup succeeded.
                                If Core.NETCore.Ceny.Tools.SavePolicyBackup("(Automated backup)") = True Then 'udělat backup
                                    ClearMarze()
                                    ' InitControl runs after the delete so the tree already shows
                                    ' the emptied settings when listeners hear of the change.
                                    InitControl()
                                    RaiseEvent OnSettingChanged(Me.iIDDodavatel)
                                End If

                            Case MsgBoxResult.No
                                ClearMarze()
                                InitControl()
                                RaiseEvent OnSettingChanged(Me.iIDDodavatel)
                            ' Cancel leaves without raising OnSettingChanged. Declining the
                            ' first prompt, or not being supervisor, does not raise it
                            ' either.
                            Case MsgBoxResult.Cancel
                                Exit Sub
                        End Select
                    End If
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Smazání všech nastavených marží může provádět pouze SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
                End If
            ' ClearAll follows the same prompts as Clear, but it calls ClearMarzeRabaty, which
            ' also deletes the SYSTEM_Kontakty_Ceny rows.
            Case "ClearAll"
                If CurrentConnection.mdCurrent.User.IsSupervisor Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu chcete smazat všechny nastavené marže?", MsgBoxStyle.OkCancel, Nothing, "") = MsgBoxResult.Ok Then

                        Select Case Ixleza.Controls.UI.MsgboxTranslated("Přejete si nastavení nejdříve zálohovat?", MsgBoxStyle.YesNoCancel, Nothing, "")
                            Case MsgBoxResult.Yes

                                If Core.NETCore.Ceny.Tools.SavePolicyBackup("(Automated backup)") = True Then 'udělat backup
                                    ClearMarzeRabaty()
                                    InitControl()
                                    RaiseEvent OnSettingChanged(Me.iIDDodavatel)
                                End If
                            Case MsgBoxResult.No
                                ClearMarzeRabaty()
                                InitControl()
                                RaiseEvent OnSettingChanged(Me.iIDDodavatel)
                            Case MsgBoxResult.Cancel
                                Exit Sub
                        End Select
                    End If
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Smazání všech nastavených marží a rabatů může provádět pouze SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
                End If


            Case "ImportPultCeny"
                ' With a supplier, ImportMOCProdukty gets both area and supplier, and without one,
                ' ImportMOCSkupiny gets only the area.
                If Me.iIDDodavatel > 0 Then
                    Dim fi As New ImportMOCProdukty(CInt(cboRegionlaniCenik.SelectedItem.DataValue), Me.iIDDodavatel)
                    fi.ShowDialog()
                    fi.Dispose()
                Else
                    Dim fi As New ImportMOCSkupiny(CInt(cboRegionlaniCenik.SelectedItem.DataValue))
                    fi.ShowDialog()
                    fi.Dispose()
                End If
            Case "ImportNC"
                If Me.iIDDodavatel > 0 Then
                    ' ImportCenik takes only the supplier, while the group variant takes only the
                    ' area.
                    Dim fi As New ImportCenik(Me.iIDDodavatel)
                    fi.ShowDialog()
                    fi.Dispose()
                Else
                    Dim fi As New ImportNCSkupiny(CInt(cboRegionlaniCenik.SelectedItem.DataValue))
                    fi.ShowDialog()
                    fi.Dispose()
                End If
            Case "Export_NC_SC"
                If Me.iIDDodavatel <= 0 Then
                Else
                End If
            Case "ImportPC"
                ' Any non-positive supplier ID reaches FrmImportCen as -1, so 0 and -5 both give
                ' -1.
                If Me.iIDDodavatel > 0 Then
                    Dim IP As New FrmImportCen(Me.iIDDodavatel)
                    IP.ShowDialog()
                    IP.Dispose()
                Else
                    Dim IP As New FrmImportCen(-1)
                    IP.ShowDialog()
                    IP.Dispose()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Discount-toolbar commands act on the embedded CtlSlevy1 control. Any exception goes to the
    ''' shared error handler, and the method then returns without rethrowing.
    ''' </summary>
    Private Sub tbRabaty_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbRabaty.ToolClick
        Try
            Select Case e.Tool.Key

                Case "Reset"
                    If CtlSlevy1.treeStructure.SelectedNodes.Count > 0 Then
                        ' The key of CtlSlevy1's own selected node is parsed with Val like the
                        ' main tree keys, so a non-numeric key passes 0.
                        CtlSlevy1.ResetOC(Val(CStr(CtlSlevy1.treeStructure.SelectedNodes(0).Key) + ""))
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Označte cenovou hladinu.", MsgBoxStyle.Exclamation, Nothing, "")
                    End If

                Case "ResetAll"
                    ' Calls ResetOC with no argument, so no node selection is needed.
                    CtlSlevy1.ResetOC()

                Case "Aktualizovat"
                    CtlSlevy1.reinitcontrol()

            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes "Ano" into the HsRabat cell of the main tree's first selected node when discount
    ''' settings exist, and clears the cell otherwise. SelectedNodes(0) is read without a count
    ''' check, so a node must be selected when this runs. The cell is updated even while loading,
    ''' but OnSettingChanged is raised only once Loaded is True.
    ''' </summary>
    Private Sub CtlSlevy1_OnRabatChange(ByVal HasSettings As Boolean)
        With treeStructure.ColumnSettings.RootColumnSet
            If HasSettings = True Then
                treeStructure.SelectedNodes(0).SetCellValue(.Columns("HsRabat"), "Ano")
            Else
                treeStructure.SelectedNodes(0).SetCellValue(.Columns("HsRabat"), Nothing)
            End If
        End With

        If Loaded = False Then Exit Sub
        RaiseEvent OnSettingChanged(Me.iIDDodavatel)
    End Sub

#End Region

    ''' <summary>
    ''' Deletes every margin row of the current supplier for the selected area, across all groups
    ''' and levels. The area goes in as a parameter, while the supplier ID is built into the SQL
    ''' text. For example, area -1 deletes rows whose ID_Area is NULL or -1.
    ''' </summary>
    Private Sub ClearMarze()
        Dim SQL_UpdateMox As String = "DELETE SYSTEM_Kontakty_Ceny_Marze " & _
"WHERE  ID_Kontakt=" & Me.iIDDodavatel & " AND " & _
"       isnull(ID_Area,-1)=@IDArea"

        Dim cmmUpdate As New SqlCommand(SQL_UpdateMox, Database.Connection)
        cmmUpdate.Parameters.AddWithValue("@IDArea", cboRegionlaniCenik.SelectedItem.DataValue)
        cmmUpdate.ExecuteNonQuery()
        Database.Close(cmmUpdate)
    End Sub
    ''' <summary>
    ''' Clears the margins first, then the supplier's SYSTEM_Kontakty_Ceny rows for the same area.
    ''' The two deletes are separate commands with no shared transaction here, so if the second
    ''' throws, the margin rows are already gone.
    ''' </summary>
    Private Sub ClearMarzeRabaty()
        ClearMarze()
        Dim SQL_UpdateMox As String = "DELETE SYSTEM_Kontakty_Ceny " & _
"WHERE  ID_Kontakt=" & Me.iIDDodavatel & " AND " & _
"       isnull(ID_Area,-1)=@IDArea"

        Dim cmmUpdate As New SqlCommand(SQL_UpdateMox, Database.Connection)
        cmmUpdate.Parameters.AddWithValue("@IDArea", cboRegionlaniCenik.SelectedItem.DataValue)
        cmmUpdate.ExecuteNonQuery()
        Database.Close(cmmUpdate)
    End Sub

    ''' <summary>
    ''' Replaces the margin setting of one group for the current supplier and area. It first deletes
    ''' any existing row, then stops if there is nothing to store. Otherwise it looks the row up and
    ''' updates it by ID, or fills the row whose ID Database.NewID returns. DBNull values become SQL
    ''' NULL, and a TypSlevy of -1 becomes NULL.
    ''' </summary>
    Private Sub UlozitMarzi(ByVal Marze As Object, ByVal MarzeMin As Object, ByVal MarzeMax As Object, ByVal EndPricecharge As Object, ByVal IDSkupina As Integer, ByVal IDSkupinyTyp As UrovenSkladu, ByVal TypSlevy As TypSlevy)
        Dim SQL_UpdateMox As String = "DELETE SYSTEM_Kontakty_Ceny_Marze " & _
"WHERE  ID_Kontakt=" & Me.iIDDodavatel & " AND " & _
"       ID_Skupina=" & IDSkupina & " AND " & _
"       ID_Skupina_Typ=" & IDSkupinyTyp & " AND " & _
"       isnull(ID_Area,-1)=@IDArea"

        Dim cmmUpdate As New SqlCommand(SQL_UpdateMox, Database.Connection)
        cmmUpdate.Parameters.AddWithValue("@IDArea", cboRegionlaniCenik.SelectedItem.DataValue)
        cmmUpdate.ExecuteNonQuery()
        Database.Close(cmmUpdate)

        ' All-DBNull values count as empty only when no discount type is set, so with a type
        ' given, a row holding only that type is still written.
        If IsDBNull(MarzeMin) And IsDBNull(MarzeMax) And IsDBNull(Marze) And IsDBNull(EndPricecharge) And TypSlevy = -1 Then Exit Sub

        ' This check ignores TypSlevy, so four Nothing values skip the write even when a type is
        ' given.
        If MarzeMin Is Nothing And MarzeMax Is Nothing And Marze Is Nothing And EndPricecharge Is Nothing Then Exit Sub

        Dim sSQL As String = "SELECT * from SYSTEM_Kontakty_Ceny_Marze " & _
"WHERE       ID_Kontakt=" & Me.iIDDodavatel & " AND " & _
"                   ID_Skupina=" & IDSkupina & " AND " & _
"                   ID_Skupina_Typ=" & IDSkupinyTyp & " AND " & _
"                   isnull(ID_Area,-1)=@IDArea"

        cmmUpdate = New SqlCommand(sSQL, Database.Connection)
        cmmUpdate.Parameters.AddWithValue("@IDArea", cboRegionlaniCenik.SelectedItem.DataValue)
        Dim rsData As SqlDataReader = cmmUpdate.ExecuteReader
        Dim ID As Integer
        If rsData.Read Then
            ID = rsData("ID")
            ' The reader is closed before the UPDATE runs on the same connection.
            Database.Close(rsData, cmmUpdate)
            ' IIf evaluates both branches, so the Database number conversions also run for DBNull
            ' values, and only their result is dropped.
            SQL_UpdateMox = "UPDATE         SYSTEM_Kontakty_Ceny_Marze" & _
" SET            Marze_Procenta=" & IIf(IsDBNull(Marze), "NULL", Database.cSQLnum(Database.cSysnum(Marze & ""))) & ", " & _
"               Marze_Procenta_Min=" & IIf(IsDBNull(MarzeMin), "NULL", Database.cSQLnum(Database.cSysnum(MarzeMin & ""))) & ", " & _
"               Marze_Procenta_Max=" & IIf(IsDBNull(MarzeMax), "NULL", Database.cSQLnum(Database.cSysnum(MarzeMax & ""))) & ", " & _
"               EndPricecharge=" & IIf(IsDBNull(EndPricecharge), "NULL", Database.cSQLnum(Database.cSysnum(EndPricecharge & ""))) & ", " & _
"               TypSlevy=" & If(TypSlevy = -1, "NULL", CStr(CType(TypSlevy, Integer))) & " " & _
"WHERE          ID=" & ID
            cmmUpdate = New SqlCommand(SQL_UpdateMox, Database.Connection)
            cmmUpdate.ExecuteNonQuery()
            Database.Close(cmmUpdate)
        Else 'Jeste zaznam neexistuje
            Database.Close(rsData, cmmUpdate)
            ' On the new-row path, an UPDATE fills the row with the ID from Database.NewID and
            ' also sets the supplier, group, level type and area.
            Dim NewID As Integer = Database.NewID("SYSTEM_Kontakty_Ceny_Marze")
            SQL_UpdateMox = "UPDATE			SYSTEM_Kontakty_Ceny_Marze" & _
" SET 				ID_Kontakt=" & Me.iIDDodavatel & ", " & _
"				ID_Skupina=" & IDSkupina & ", " & _
"				ID_Skupina_Typ=" & IDSkupinyTyp & ", " & _
"				Marze_Procenta=" & IIf(IsDBNull(Marze), "NULL", Database.cSQLnum(Database.cSysnum(Marze & ""))) & ", " & _
"				Marze_Procenta_Min=" & IIf(IsDBNull(MarzeMin), "NULL", Database.cSQLnum(Database.cSysnum(MarzeMin & ""))) & ", " & _
"				Marze_Procenta_Max=" & IIf(IsDBNull(MarzeMax), "NULL", Database.cSQLnum(Database.cSysnum(MarzeMax & ""))) & " , " & _
"               EndPricecharge=" & IIf(IsDBNull(EndPricecharge), "NULL", Database.cSQLnum(Database.cSysnum(EndPricecharge & ""))) & ", " & _
"               TypSlevy=" & If(TypSlevy = -1, "NULL", CStr(CType(TypSlevy, Integer))) & ", " & _
"				ID_Area=@IDArea " & _
"where			ID = " & NewID
            cmmUpdate = New SqlCommand(SQL_UpdateMox, Database.Connection)
            cmmUpdate.Parameters.AddWithValue("@IDArea", cboRegionlaniCenik.SelectedItem.DataValue)
            cmmUpdate.ExecuteNonQuery()
            Database.Close(cmmUpdate)
            ' OnSettingChanged is raised only on this new-row path, and the update-by-ID path
            ' returns without raising it.
            RaiseEvent OnSettingChanged(Me.iIDDodavatel)
        End If
    End Sub

End Class
