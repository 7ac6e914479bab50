' A dialog for editing export settings: a tree on the left and a property grid that edits the
' configuration object for the selected node. One constructor opens it on a customer and fills the
' partner branch from the global customer list. The other opens it on an accounting branch chosen
' by export type. Both load the shared EDI configuration first and show the defaults button only
' to supervisors. Selecting a node hides the grid, then builds a new configuration object for that
' node and shows it, while SelectedAcc and SelectedCustomerID record the last choice. Saving
' writes the shared EDI configuration and closes the dialog.
Imports Ixleza.Controls

Friend Class setExport
    Inherits IForm
    ''' <summary>
    ''' ConstructTreeKey turns each value into a node key such as "key4" for UNIVERSAL, so each
    ''' value must match the key of an existing tree node. The number decides the key, not the
    ''' declaration order.
    ''' </summary>
    Private Enum TreeKeys As Integer
        ACCOUNTING_ROOT = 0
        HELIOS_ORANGE = 1
        MONEY_S3 = 2
        MONEY_S4 = 3
        CAESAR = 5
        POHODA = 6
        SYMFONIA = 7
        UNIVERSAL = 4
    End Enum

    Private iExportType As Export.ExportType
    ''' <summary>
    ''' Stays -1 until a constructor or a partner selection sets it; it then holds the numeric part
    ''' of the selected partner node key.
    ''' </summary>
    Private SelectedCustomerID As Integer = -1
    ''' <summary>
    ''' The customer constructor replaces this with the AllCustomers list of
    ''' iExportGlobalConfigPartners; if that is Nothing, no partner nodes are built.
    ''' </summary>
    Private iCustomers As New Core.NETCore.Partneri.Config.Export.Customers
    Private iExportGlobalConfigPartners As New Core.NETCore.Partneri.Config.Export.GlobalExportSet
    ''' <summary>
    ''' Key of the node selected at startup, with the key of its branch root below; both stay empty
    ''' until a constructor sets them.
    ''' </summary>
    Private iExportSelectedChildKey As String = ""
    Private iExportSelectedRootKey As String = ""
    ''' <summary>
    ''' Starts as the enum value 0 and is updated whenever an accounting node is selected.
    ''' </summary>
    Private SelectedAcc As Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES = CType(0, Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES)
    ''' <summary>
    ''' Export accounting
    ''' </summary>
    ''' <param name="CustomerID"></param>
    ''' <remarks></remarks>
    Friend Sub New(CustomerID As String)

        Try
            InitializeComponent()

            ' Collapse the accounting branch and expand the partner branch, so this constructor
            ' opens on partners.
            treeConfigMenu.Nodes("key0").CollapseAll()
            treeConfigMenu.Nodes("partner0").ExpandAll()

            'open the configuration file
            Core.NETCore.Common.Export.Config.ConfigurationEDI.LoadEDIConfiguration()

            ' CType throws on a non-numeric ID; the Catch below reports it, the supervisor check
            ' is skipped and no customer nodes are added.
            SelectedCustomerID = CType(CustomerID, Integer)

            iCustomers = iExportGlobalConfigPartners.AllCustomers

            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                btnSaveDefaultValues.Visible = True

            Else
                btnSaveDefaultValues.Visible = False
            End If

            iExportSelectedRootKey = "partner0"


            If IsNothing(iCustomers) = False Then
                Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode
                ' Each customer becomes a child of the partner root with key "partner" plus its
                ' key, e.g. customer key 12 gives "partner12", which AfterSelect later strips back
                ' to 12.
                For Each iItem As Core.NETCore.Partneri.Config.Export.Customers.CustomerItem In iCustomers.Items
                    node = New Infragistics.Win.UltraWinTree.UltraTreeNode
                    node.Key = "partner" & iItem.Key
                    node.Text = iItem.Name

                    treeConfigMenu.Nodes(iExportSelectedRootKey).Nodes.Add(node)


                    ' Only a customer matching the requested ID is selected; if none matches,
                    ' nothing is selected and iExportSelectedChildKey stays empty.
                    If iItem.Key = SelectedCustomerID Then
                        iExportSelectedChildKey = node.Key
                        SelectMenuNode(iExportSelectedChildKey)
                    End If
                Next

            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

       
    End Sub


    ''' <summary>
    ''' Specific accounting system export settings
    ''' </summary>
    ''' <param name="ExportType">exporttype</param>
    ''' <remarks></remarks>
    Friend Sub New(ExportType As IxleZa.EDI.Export.ExportType)

        Try
            Me.InitializeComponent()

            ' Mirror of the customer constructor: the partner branch is collapsed and the
            ' accounting branch expanded.
            treeConfigMenu.Nodes("partner0").CollapseAll()
            treeConfigMenu.Nodes("key0").ExpandAll()

            'open the configuration file
            Core.NETCore.Common.Export.Config.ConfigurationEDI.LoadEDIConfiguration()

            iExportType = ExportType

            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                btnSaveDefaultValues.Visible = True

            Else
                btnSaveDefaultValues.Visible = False
            End If

            ' Each Case selects the node for its type under the root "key0" and sets SelectedAcc
            ' to the matching accounting type. A value with no matching Case leaves both keys
            ' empty and selects nothing.
            Select Case ExportType
                Case Export.ExportType.HeliosOrange

                    iExportSelectedRootKey = ConstructTreeKey(TreeKeys.ACCOUNTING_ROOT)
                    iExportSelectedChildKey = ConstructTreeKey(TreeKeys.HELIOS_ORANGE)

                    SelectMenuNode(iExportSelectedChildKey)
                    SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.HELIOS_ORANGE

                Case Export.ExportType.MoneyS3

                    iExportSelectedRootKey = ConstructTreeKey(TreeKeys.ACCOUNTING_ROOT)
                    iExportSelectedChildKey = ConstructTreeKey(TreeKeys.MONEY_S3)

                    SelectMenuNode(iExportSelectedChildKey)
                    SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.MONEY_S3

                Case Export.ExportType.MoneyS4

                    iExportSelectedRootKey = ConstructTreeKey(TreeKeys.ACCOUNTING_ROOT)
                    iExportSelectedChildKey = ConstructTreeKey(TreeKeys.MONEY_S4)

                    SelectMenuNode(iExportSelectedChildKey)
                    SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.MONEY_S4

                Case Export.ExportType.Pohoda

                    iExportSelectedRootKey = ConstructTreeKey(TreeKeys.ACCOUNTING_ROOT)
                    iExportSelectedChildKey = ConstructTreeKey(TreeKeys.POHODA)

                    SelectMenuNode(iExportSelectedChildKey)
                    SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.POHODA

                Case Export.ExportType.Caesar

                    iExportSelectedRootKey = ConstructTreeKey(TreeKeys.ACCOUNTING_ROOT)
                    iExportSelectedChildKey = ConstructTreeKey(TreeKeys.CAESAR)

                    SelectMenuNode(iExportSelectedChildKey)
                    SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.CAESAR

                Case Export.ExportType.Symfonia

                    iExportSelectedRootKey = ConstructTreeKey(TreeKeys.ACCOUNTING_ROOT)
                    iExportSelectedChildKey = ConstructTreeKey(TreeKeys.SYMFONIA)

                    SelectMenuNode(iExportSelectedChildKey)
                    SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.SYMFONIA

                Case Export.ExportType.Universal
                    iExportSelectedRootKey = ConstructTreeKey(TreeKeys.ACCOUNTING_ROOT)
                    iExportSelectedChildKey = ConstructTreeKey(TreeKeys.UNIVERSAL)

                    SelectMenuNode(iExportSelectedChildKey)
                    SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.UNIVERSAL

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


    ''' <summary>
    ''' Builds a node key from a TreeKeys value, e.g. TreeKeys.UNIVERSAL (4) gives "key4".
    ''' AfterSelect compares node keys against these strings, so both sides rely on this same
    ''' format.
    ''' </summary>
    Private Function ConstructTreeKey(ByVal nKeyID As Integer) As String


        Try
            Return "key" & nKeyID.ToString

        Catch ex As Exception

        End Try

        Return ""

    End Function

    ''' <summary>
    ''' Shows the object in a grid that fills the form. AfterSelect hides the grid first, so it
    ''' stays hidden for nodes that load nothing, such as the accounting root "key0".
    ''' </summary>
    Private Sub ShowPropertyGrid(ByVal o As Core.NETCore.Common.Export.Config.ConfigurationEDI)

        Try


            propertyGridSet.Visible = True
            propertyGridSet.Dock = DockStyle.Fill
            propertyGridSet.SelectedObject = o


        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub SelectMenuNode(ByVal szSelectedKey As String)

        Try

            ' Expands the whole branch holding the node, then toggles the node's own expansion if
            ' it has children. An unknown key raises an exception here, which goes to HandleErr
            ' before anything is selected.
            treeConfigMenu.GetNodeByKey(szSelectedKey).RootNode.ExpandAll()


            If treeConfigMenu.GetNodeByKey(szSelectedKey).HasNodes Then

                If treeConfigMenu.GetNodeByKey(szSelectedKey).Expanded Then
                    treeConfigMenu.GetNodeByKey(szSelectedKey).Expanded = False


                Else
                    treeConfigMenu.GetNodeByKey(szSelectedKey).Expanded = True

                End If
            End If

            treeConfigMenu.ActiveNode = treeConfigMenu.GetNodeByKey(szSelectedKey)
            treeConfigMenu.GetNodeByKey(szSelectedKey).Selected = True


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub treeConfigMenu_AfterSelect(sender As Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treeConfigMenu.AfterSelect

        Try

            ' Setting the wait cursor and calling DoEvents lets the cursor change paint before the
            ' configuration object is built.
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            propertyGridSet.Visible = False


            ' Accounting keys start with "key", and upper-casing makes the test case-insensitive.
            ' The root "key0" matches no Case, so selecting it leaves the grid hidden and
            ' SelectedAcc unchanged.
            If e.NewSelections(0).Key.ToUpper().Contains("KEY") Then
                Select Case e.NewSelections(0).Key
                    Case ConstructTreeKey(TreeKeys.HELIOS_ORANGE)
                        Load_HeliosConfig()
                        SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.HELIOS_ORANGE
                    Case ConstructTreeKey(TreeKeys.MONEY_S3)
                        Load_MoneyS3Config()
                        SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.MONEY_S3
                    Case ConstructTreeKey(TreeKeys.MONEY_S4)
                        Load_MoneyS4Config()
                        SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.MONEY_S4
                    Case ConstructTreeKey(TreeKeys.CAESAR)
                        Load_CaesarConfig()
                        SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.CAESAR
                    Case ConstructTreeKey(TreeKeys.POHODA)
                        Load_PohodaConfig()
                        SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.POHODA
                    Case ConstructTreeKey(TreeKeys.SYMFONIA)
                        Load_SymfoniaConfig()
                        SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.SYMFONIA
                    Case ConstructTreeKey(TreeKeys.UNIVERSAL)
                        Load_Universal()
                        SelectedAcc = Core.NETCore.Accounting.Config.Export.ACCOUNTING_TYPES.UNIVERSAL
                End Select


            End If

            ' Removing "PARTNER" leaves the numeric ID, e.g. "partner12" gives "12". The root
            ' "partner0" gives 0 and is loaded like any partner.
            If e.NewSelections(0).Key.ToUpper().Contains("PARTNER") Then 'configuration for seperate partners
                Dim szPartnerID As String = e.NewSelections(0).Key.ToUpper().Replace("PARTNER", "")

                Load_PartnerSet(szPartnerID)
                SelectedCustomerID = CType(szPartnerID, Integer)

            End If

            Me.Cursor = Cursors.Default
            Application.DoEvents()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Load_PartnerSet(ByVal szID As String)
        Try
            ' CInt throws on a non-numeric suffix; HandleErr reports it and the grid stays hidden.
            ShowPropertyGrid(New Core.NETCore.Partneri.Config.Export.ExportForPartner(CInt(szID)))

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Each Load_ method passes a new configuration object of its own kind to ShowPropertyGrid, and
    ''' grid edits go to that object.
    ''' </summary>
    Private Sub Load_HeliosConfig()

        Try
            ShowPropertyGrid(New Core.NETCore.Accounting.Config.Export.HeliosOrange)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Load_MoneyS3Config()

        Try
            ShowPropertyGrid(New Core.NETCore.Accounting.Config.Export.MoneyS3)


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Load_MoneyS4Config()

        Try
            ShowPropertyGrid(New Core.NETCore.Accounting.Config.Export.MoneyS4)


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Load_SymfoniaConfig()

        Try
            ShowPropertyGrid(New Core.NETCore.Accounting.Config.Export.Symfonia)


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Load_CaesarConfig()

        Try

            ShowPropertyGrid(New Core.NETCore.Accounting.Config.Export.Caesar)


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Load_PohodaConfig()

        Try
            ShowPropertyGrid(New Core.NETCore.Accounting.Config.Export.Pohoda)


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Load_Universal()

        Try
            ShowPropertyGrid(New Core.NETCore.Accounting.Config.Export.Universal)


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnSaveSet_Click_1(sender As Object, e As EventArgs) Handles btnSaveSet.Click


        ' Writes the shared EDI configuration loaded by the constructor, then closes without
        ' setting DialogResult. This handler has no Try, so an exception from the save is not
        ' caught here.
        Core.NETCore.Common.Export.Config.ConfigurationEDI.SaveEDIConfiguration(False)


        Me.Close()


    End Sub

    Private Sub btnCancelSet_Click(sender As Object, e As EventArgs) Handles btnCancelSet.Click
        ' Cancel is set before closing so the caller can tell the dialog was dismissed without
        ' saving.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSaveDefaultValues_Click(sender As Object, e As EventArgs) Handles btnSaveDefaultValues.Click

        Try
            Dim Result As MsgBoxResult

            ' Asks for OK/Cancel confirmation through MsgboxTranslated. On OK the property grid is
            ' redrawn, and any exception is discarded by the empty Catch.
            Result = MsgboxTranslated("Uložit jako výchozí nastavení pro vybranou větev?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Nothing, "")
            If Result = MsgBoxResult.Ok Then

                propertyGridSet.Refresh()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnDefaultValueSet_Click(sender As Object, e As EventArgs) Handles btnDefaultValueSet.Click

        Try


            Dim Result As MsgBoxResult
            ' Same confirmation pattern as the supervisor button: on OK the property grid is
            ' redrawn, and the empty Catch discards any exception.
            Result = MsgboxTranslated("Přepsat nastavení pro vybranou větev do výchozích hodnot?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Nothing, "")
            If Result = MsgBoxResult.Ok Then
                propertyGridSet.Refresh()
            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
