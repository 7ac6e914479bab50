' Dialog that links the product group passed to the constructor to a TecDoc vehicle and assembly
' group through a cascade: vehicle type, then manufacturer, model and engine in combos, then an
' assembly-group tree that loads on demand. Each combo's ValueChanged handler stores the chosen ID
' and trimmed display text in the form's fields, enables the next combo and calls the loader for
' the next level through the TecDoc proxy. The tree starts with top-level groups that have
' children and fills deeper levels on expand, using placeholder nodes. Selecting a leaf enables
' OK, and OK runs Ulozit, which checks that every level is set and writes the IDs and texts with
' one parameterised SQL command.
Imports UI = Ixleza.Controls.UI
Imports Core.NETCore.Catalogs.Tecdoc
Imports Ixleza.Controls
Imports Core.NETCore.UI

Public Class Add_VazbaTecDoc

#Region " Vlastnosti "
    ''' <summary>
    ''' Group ID from the constructor, written unchanged into the ID_Skupina column by Ulozit.
    ''' </summary>
    Private IDSkupina As Integer
    ''' <summary>
    ''' One proxy instance is shared by the model, engine and assembly-group loaders for the whole
    ''' life of the dialog.
    ''' </summary>
    Private tecdoc As New TecDoc

    ''' <summary>
    ''' Each selected ID uses -1 to mean nothing is chosen; the loaders check these before querying,
    ''' and Ulozit refuses to save while any of them is still -1.
    ''' </summary>
    Private TecdocTypVozidla As Integer = -1
    Private TecDocVyrobceVozidla As Integer = -1
    Private TecDocModelVozidla As Integer = -1
    Private TecDocMotorizaceVozidla As Integer = -1
    Private TecDocAssemblyGroupNodeID As Integer = -1

    ''' <summary>
    ''' Trimmed display texts of the chosen items, saved next to the IDs as a readable copy;
    ''' TecDocSortimentText holds the full tree path built by GetSortimentText.
    ''' </summary>
    Private TecdocTypVozidlaText As String = ""
    Private TecDocVyrobceVozidlaText As String = ""
    Private TecDocModelVozidlaText As String = ""
    Private TecDocMotorizaceVozidlaText As String = ""
    Private TecDocSortimentText As String = ""

    ''' <summary>
    ''' Stays False while the constructor fills the combos, so selection changes raised during setup
    ''' take the reset branch of the ValueChanged handlers instead of loading data.
    ''' </summary>
    Private FrmLoaded As Boolean = False

#Region " Enumy "
    ''' <summary>
    ''' These values become the DataValue of the type combo and are passed on as the vehicle type to
    ''' the manufacturer, model and engine lookups.
    ''' </summary>
    Public Enum TypVozidla
        Osobni = 1
        Nakladni = 2
    End Enum

#End Region


#End Region

    Public Sub New(ByVal IDSkupina As Integer)
        MyBase.New()
        InitializeComponent()

        ' Only the type combo starts enabled; each later combo and OK are enabled by the handler
        ' of the level above.
        BtnOK.Enabled = False
        cboTypVozidla.Enabled = True
        cboVyrobceVozidla.Enabled = False
        cboModelVozidla.Enabled = False
        cboMotorizaceVozidla.Enabled = False

        ' Set IDSkupina
        Me.IDSkupina = IDSkupina

        ' Nacist vychozi data
        Call Nacist()

        ' FrmLoaded
        FrmLoaded = True
    End Sub

#Region " Nahrani dat do formu "

    ''' <summary>
    ''' The -1 prompt item is added first and selected, so the dialog opens with no type chosen and
    ''' TecdocTypVozidla left at -1.
    ''' </summary>
    Private Sub Nacist()
        ' Typ vozidla
        Call cboTypVozidla.Items.Clear()
        Call cboTypVozidla.Items.Add(-1, "vyberte typ vozidla...")
        Call cboTypVozidla.Items.Add(TypVozidla.Osobni, "Osobní")
        Call cboTypVozidla.Items.Add(TypVozidla.Nakladni, "Nákladní")

        ' Vychozi polozka
        cboTypVozidla.SelectedIndex = 0
    End Sub
#End Region

#Region " Ulozeni "

    ''' <summary>
    ''' The checks run from the top of the cascade down, so only the first missing level is reported
    ''' and nothing is written.
    ''' </summary>
    Private Sub Ulozit()
        ' Kontrola
        If TecdocTypVozidla = -1 Then
            ' Neni zvolen Typ vozidla
            Call UI.MsgboxTranslated(Translator.LocalizedString(864), MsgBoxStyle.Information, Nothing, "")
            Return
        ElseIf TecDocVyrobceVozidla = -1 Then
            ' Neni zvolen Vyrobce vozidla
            Call UI.MsgboxTranslated(Translator.LocalizedString(865), MsgBoxStyle.Information, Nothing, "")
            Return
        ElseIf TecDocModelVozidla = -1 Then
            ' Neni zvolen Model vozidla
            Call UI.MsgboxTranslated(Translator.LocalizedString(866), MsgBoxStyle.Information, Nothing, "")
            Return
        ElseIf TecDocMotorizaceVozidla = -1 Then
            ' Neni zvolena Motorizace vozidla
            Call UI.MsgboxTranslated(Translator.LocalizedString(867), MsgBoxStyle.Information, Nothing, "")
            Return
        ElseIf TecDocAssemblyGroupNodeID = -1 Then
            ' Neni zvolen sortiment
            Call UI.MsgboxTranslated(Translator.LocalizedString(868), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        ' Nove ID
        Dim newID As Integer = Core.NETCore.Database.NewID("SKLAD_Produkty_VazbyTecDoc")

        ' Uloz
        Dim SQLCmd As SqlClient.SqlCommand
        ' Every value goes in as a parameter; the row updated is the one whose ID equals newID,
        ' and the names and the sortiment path are stored next to their IDs.
        SQLCmd = New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_VazbyTecDoc SET ID_Skupina=@ID_Skupina, TecDoc_TypVozidla=@TypVozidla, TecDoc_ManufacturerID=@ManufacturerID, TecDoc_ModelID=@ModelID, TecDoc_CarID=@CarID, TecDoc_assemblyGroupNodeId=@AssemblyGroupNodeID, Typ=@Typ, Vyrobce=@Vyrobce, Model=@Model, Motorizace=@Motorizace, Sortiment=@Sortiment WHERE ID=@ID", Core.NETCore.Database.Connection)
        SQLCmd.Parameters.AddWithValue("@ID_Skupina", IDSkupina)
        SQLCmd.Parameters.AddWithValue("@TypVozidla", TecdocTypVozidla)
        SQLCmd.Parameters.AddWithValue("@ManufacturerID", TecDocVyrobceVozidla)
        SQLCmd.Parameters.AddWithValue("@ModelID", TecDocModelVozidla)
        SQLCmd.Parameters.AddWithValue("@CarID", TecDocMotorizaceVozidla)
        SQLCmd.Parameters.AddWithValue("@AssemblyGroupNodeID", TecDocAssemblyGroupNodeID)
        SQLCmd.Parameters.AddWithValue("@Typ", TecdocTypVozidlaText)
        SQLCmd.Parameters.AddWithValue("@Vyrobce", TecDocVyrobceVozidlaText)
        SQLCmd.Parameters.AddWithValue("@Model", TecDocModelVozidlaText)
        SQLCmd.Parameters.AddWithValue("@Motorizace", TecDocMotorizaceVozidlaText)
        SQLCmd.Parameters.AddWithValue("@Sortiment", TecDocSortimentText)
        SQLCmd.Parameters.AddWithValue("@ID", newID)
        Call SQLCmd.ExecuteNonQuery()
        ' The command is handed to Core.NETCore.Database.Close once it has run.
        Call Core.NETCore.Database.Close(SQLCmd)
    End Sub

#End Region

#Region " Pomocne funkce "

    ''' <summary>
    ''' Builds the path from the root down by prepending each ancestor, e.g. leaf C under B under
    ''' root A gives "A &gt;&gt; B &gt;&gt; C"; a root node gives just its own text.
    ''' </summary>
    Private Function GetSortimentText(ByVal node As Infragistics.Win.UltraWinTree.UltraTreeNode) As String
        Dim SortimentText As String = ""

        ' Pamatuj si kompletni strom
        SortimentText &= node.Text

        Do While node.Parent IsNot Nothing
            node = node.Parent

            SortimentText = node.Text & " >> " & SortimentText
        Loop

        Return SortimentText
    End Function

#End Region

#Region " Tlacitka "

    ''' <summary>
    ''' Cancels without calling Ulozit, so nothing is written.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Storno
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        ' Zaviram
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Saves first, then reports OK to the caller and closes the dialog.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Save
        Call Ulozit()

        ' Dalsi vazba
        Me.DialogResult = Windows.Forms.DialogResult.OK

        ' Zaviram
        Call Me.Close()
    End Sub

#End Region

#Region " Hledani podle vozidla "

    ''' <summary>
    ''' Fills the manufacturer combo for the chosen vehicle type; any exception is passed to
    ''' ErrorHandler rather than thrown out of the ValueChanged handler.
    ''' </summary>
    Private Sub Load_HledaniPodleVozidla_Vyrobci()
        Try
            Call VehicleManufacturers.LoadVehicleManufacturers(cboVyrobceVozidla, TecdocTypVozidla, -1, True)
        Catch exErr As Exception
            Call ErrorHandler.HandleErr(exErr, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The list is cleared before the check, so a disabled model combo is also left empty.
    ''' </summary>
    Private Sub Load_HledaniPodleVozidla_Modely()
        Try
            ' Vycisti
            cboModelVozidla.Items.Clear()

            ' Kontrola
            If TecdocTypVozidla = -1 Or TecDocVyrobceVozidla = -1 Then
                ' Zakazat
                cboModelVozidla.Enabled = False

                ' Konec
                Exit Sub
            Else
                ' Povolit
                cboModelVozidla.Enabled = True
            End If

            ' Projed items
            For Each item As Core.TecDocProxy.VehicleModels2Record In tecdoc.getVehicleModels2(TecDocVyrobceVozidla, TecdocTypVozidla, True).data.array
                ' Vypln
                cboModelVozidla.Items.Add(item.modelId, item.modelname & " [" & ReformatContructionDate(item.yearOfConstrFrom.GetValueOrDefault()) & " > " & ReformatContructionDate(item.yearOfConstrTo.GetValueOrDefault()) & "]")
            Next
        Catch exErr As Exception
            ' Each model is shown as its name with its construction range, e.g. from 200103 with
            ' no end date gives "Name [03.2001 > nyní]"; a missing year becomes 0 through
            ' GetValueOrDefault and shows as "nyní".
            Call ErrorHandler.HandleErr(exErr, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The check runs before the list is cleared, so when it fails the old engine items stay in the
    ''' disabled combo.
    ''' </summary>
    Private Sub Load_HledaniPodleVozidla_Motory()
        Try
            ' Kontrola
            If TecdocTypVozidla = -1 Or TecDocVyrobceVozidla = -1 Or TecDocModelVozidla = -1 Then
                ' Zakazat
                cboMotorizaceVozidla.Enabled = False

                ' Konec
                Exit Sub
            Else
                ' Povolit
                cboMotorizaceVozidla.Enabled = True
            End If

            ' Vycisti
            cboMotorizaceVozidla.Items.Clear()

            ' Polozky
            cboMotorizaceVozidla.Items.Add(-1, "Vyberte motor")

            ' Projed items
            For Each item As Core.TecDocProxy.VehicleSimplifiedSelection4Record In tecdoc.getVehicleSimplifiedSelection4(TecdocTypVozidla, TecDocVyrobceVozidla, TecDocModelVozidla, True).data.array
                ' Kody motoru
                Dim KodyMotoru As String = ""
                ' Each engine code is prefixed with a space, so codes X1 and X2 give " X1 X2" and
                ' the label ends "( X1 X2)"; missing power values show as 0, e.g. "Name 110hp/81kw
                ' ( X1 X2)".
                For i As Integer = 0 To item.motorCodes.array.Length - 1
                    KodyMotoru &= " " & item.motorCodes.array(i).motorCode
                Next

                ' Vloz
                cboMotorizaceVozidla.Items.Add(item.carDetails.carId, item.carDetails.carName & " " & item.carDetails.powerHpFrom.GetValueOrDefault() & "hp/" & item.carDetails.powerKwFrom.GetValueOrDefault() & "kw (" & KodyMotoru & ")")
            Next
        Catch exErr As Exception
            Call ErrorHandler.HandleErr(exErr, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' The tree is cleared before the Try, so it is empty or holds the single no-data node even if
    ''' the lookup fails.
    ''' </summary>
    Private Sub Load_HledaniPodleVozidla_Sortimenty()
        Call ut_Sortimenty.Nodes.Clear()

        ' Projed bloky
        Try
            ' Kontrola
            If TecDocMotorizaceVozidla = -1 Then
                ' Vloz "cokoliv"
                Dim NoData As New Infragistics.Win.UltraWinTree.UltraTreeNode
                ' The no-data node has DataKey -1 and no children; selecting it enables OK, but
                ' Ulozit then rejects the -1 group ID.
                NoData.Text = "Žádné položky..."
                NoData.DataKey = -1
                Call ut_Sortimenty.Nodes.Add(NoData)

                ' Konec
                Exit Sub
            End If

            ' Gruppy
            For Each item As Core.TecDocProxy.ChildNodesAllLinkingTarget2Record In tecdoc.getLinkedChildNodesAllLinkingTarget("C", TecDocMotorizaceVozidla, True).data.array
                ' Ma potomky??
                If item.hasChilds Then
                    ' Vypln
                    Dim newText As String = item.assemblyGroupName
                    ' Only top-level groups that report children are added, each with a folder
                    ' icon; top-level groups without children are not shown.
                    Dim newNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                    newNode.Text = newText
                    newNode.DataKey = item.assemblyGroupNodeId
                    newNode.LeftImages.Add(My.Resources.Folder_open_16)
                    Call ut_Sortimenty.Nodes.Add(newNode)

                    ' Vloz fiktivni node
                    Dim TempNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                    ' The DataKey -2 placeholder makes the node expandable, and LoadSubNodes swaps
                    ' it for the real children on the first expand.
                    TempNode.Text = "načítání..."
                    TempNode.DataKey = -2
                    Call newNode.Nodes.Add(TempNode)
                End If
            Next
        Catch exErr As Exception
            Call ErrorHandler.HandleErr(exErr, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the node's only child is the placeholder. With none or several children it returns, so
    ''' a node already filled with several children is not loaded again.
    ''' </summary>
    Private Sub LoadSubNodes(ByVal ParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)
        Try
            ' Kontrola
            If ParentNode.Nodes.Count = 0 Or ParentNode.Nodes.Count > 1 Then Exit Sub

            ' A single child that is not the -2 placeholder means this level is already loaded, so
            ' it is not fetched again.
            If ParentNode.Nodes(0).DataKey = -2 Then
                ' Vyhod prvni node
                Call ParentNode.Nodes.Remove(ParentNode.Nodes(0))
            Else
                Exit Sub
            End If

            ' Projed items
            Dim item As New Core.TecDocProxy.ChildNodesAllLinkingTarget2Record
            ' Children of this group are fetched for the chosen engine; those without children get
            ' no placeholder and become the selectable leaves.
            For Each item In tecdoc.getLinkedChildNodesAllLinkingTarget("C", TecDocMotorizaceVozidla, ParentNode.DataKey, True).data.array
                ' Vypln
                Dim newText As String = item.assemblyGroupName
                Dim newNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                newNode.Text = newText
                newNode.DataKey = item.assemblyGroupNodeId
                Call ParentNode.Nodes.Add(newNode)

                ' Vloz fiktivni node
                If item.hasChilds Then
                    Dim TempNode As New Infragistics.Win.UltraWinTree.UltraTreeNode
                    TempNode.Text = "načítání..."
                    TempNode.DataKey = -2
                    Call newNode.Nodes.Add(TempNode)

                    ' Ma potomky
                    newNode.LeftImages.Add(My.Resources.Folder_open_16)
                End If
            Next
        Catch exErr As Exception
            Call ErrorHandler.HandleErr(exErr, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region

#Region " Udalosti "

    ''' <summary>
    ''' A valid type enables only the manufacturer combo, and its text, the lower combos' text and
    ''' the tree are cleared, so OK can be enabled again only after a leaf is picked from a newly
    ''' built tree.
    ''' </summary>
    Private Sub cboTypVozidla_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypVozidla.ValueChanged
        Try
            If cboTypVozidla.SelectedItem Is Nothing Then Exit Sub
            ' The -1 prompt, and any selection made before FrmLoaded, goes to the Else branch.
            ' That branch clears the chosen type, disables OK and sets which combos are enabled.
            If cboTypVozidla.SelectedItem.DataValue > -1 And FrmLoaded Then
                ' Povolit
                cboVyrobceVozidla.Enabled = True
                BtnOK.Enabled = False

                cboModelVozidla.Enabled = False
                cboMotorizaceVozidla.Enabled = False

                ' Vloz Typ vozidla
                TecdocTypVozidla = cboTypVozidla.SelectedItem.DataValue
                ' Appending an empty string before Trim turns a Nothing display text into an empty
                ' string.
                TecdocTypVozidlaText = Trim(cboTypVozidla.SelectedItem.DisplayText & "")

                ' Nacist data
                Call Load_HledaniPodleVozidla_Vyrobci()

                ' Vycistit
                cboVyrobceVozidla.Text = ""
                cboModelVozidla.Text = ""
                cboMotorizaceVozidla.Text = ""
                ut_Sortimenty.Nodes.Clear()

                ' Focus
                cboVyrobceVozidla.Focus()
            Else
                ' Zakazat
                TecdocTypVozidla = -1
                TecdocTypVozidlaText = ""
                BtnOK.Enabled = False
                cboTypVozidla.Enabled = True
                cboVyrobceVozidla.Enabled = False
                cboModelVozidla.Enabled = False
                cboMotorizaceVozidla.Enabled = False
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern one level down: it stores the manufacturer, reloads the models, clears the
    ''' lower levels and moves focus to the model combo.
    ''' </summary>
    Private Sub cboVyrobceVozidla_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVyrobceVozidla.ValueChanged
        Try
            If cboVyrobceVozidla.SelectedItem Is Nothing Then Exit Sub

            If cboVyrobceVozidla.SelectedItem.DataValue > -1 And FrmLoaded Then
                ' Povolit
                cboModelVozidla.Enabled = True
                cboMotorizaceVozidla.Enabled = False
                BtnOK.Enabled = False

                ' Vloz Vyrobce vozidla
                TecDocVyrobceVozidla = cboVyrobceVozidla.SelectedItem.DataValue
                TecDocVyrobceVozidlaText = Trim(cboVyrobceVozidla.SelectedItem.DisplayText & "")

                ' Nacist data
                Call Load_HledaniPodleVozidla_Modely()

                ' Vycistit
                cboModelVozidla.Text = ""
                cboMotorizaceVozidla.Text = ""
                ut_Sortimenty.Nodes.Clear()

                ' Focus
                cboModelVozidla.Focus()
            Else
                ' Zakazat
                TecDocVyrobceVozidla = -1
                BtnOK.Enabled = False
                cboTypVozidla.Enabled = True
                cboVyrobceVozidla.Enabled = True
                cboModelVozidla.Enabled = False
                cboMotorizaceVozidla.Enabled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The model and engine handlers test SelectedItem.DataValue directly; any exception in these
    ''' handlers is swallowed by the empty Catch.
    ''' </summary>
    Private Sub cboModelVozidla_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModelVozidla.ValueChanged
        Try
            If cboModelVozidla.SelectedItem.DataValue Is Nothing Then Exit Sub

            If cboModelVozidla.SelectedItem.DataValue > -1 And FrmLoaded Then
                ' Povolit
                cboMotorizaceVozidla.Enabled = True
                BtnOK.Enabled = False

                ' Vloz Model vozidla
                TecDocModelVozidla = cboModelVozidla.SelectedItem.DataValue
                TecDocModelVozidlaText = Trim(cboModelVozidla.SelectedItem.DisplayText & "")

                ' Nacist data
                Call Load_HledaniPodleVozidla_Motory()

                ' Vycistit
                cboMotorizaceVozidla.Text = ""
                ut_Sortimenty.Nodes.Clear()

                ' Focus
                cboMotorizaceVozidla.Focus()
            Else
                ' Zakazat
                cboTypVozidla.Enabled = True
                cboVyrobceVozidla.Enabled = True
                cboModelVozidla.Enabled = True
                cboMotorizaceVozidla.Enabled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Choosing an engine rebuilds the tree and leaves OK disabled until a leaf in it is selected.
    ''' </summary>
    Private Sub cboMotorizaceVozidla_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMotorizaceVozidla.ValueChanged
        Try
            If cboMotorizaceVozidla.SelectedItem.DataValue Is Nothing Then Exit Sub

            If cboMotorizaceVozidla.SelectedItem.DataValue > -1 And FrmLoaded Then
                ' Zakazat
                BtnOK.Enabled = False

                ' Vloz Motorizaci vozidla
                TecDocMotorizaceVozidla = cboMotorizaceVozidla.SelectedItem.DataValue
                TecDocMotorizaceVozidlaText = Trim(cboMotorizaceVozidla.SelectedItem.DisplayText & "")

                ' Nacist data
                Call Load_HledaniPodleVozidla_Sortimenty()

                ' Focus
                ut_Sortimenty.Focus()
            Else
                TecDocMotorizaceVozidla = -1
                BtnOK.Enabled = False
            End If
        Catch
        End Try
    End Sub

#Region " Stromove rozhrani "

    ''' <summary>
    ''' Expanding runs LoadSubNodes, which fetches children only while the placeholder is still
    ''' there.
    ''' </summary>
    Private Sub ut_Sortimenty_AfterExpand(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles ut_Sortimenty.AfterExpand
        Call LoadSubNodes(e.TreeNode)
    End Sub

    ''' <summary>
    ''' OK is disabled first, so selecting any node that has children, the placeholder included,
    ''' leaves it disabled.
    ''' </summary>
    Private Sub ut_Sortimenty_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles ut_Sortimenty.AfterSelect
        BtnOK.Enabled = False

        If ut_Sortimenty.SelectedNodes.Count > 0 Then
            ' Rozbalit??
            If e.NewSelections(0).Nodes.Count > 0 Then
                ' A node with children is expanded instead of chosen, which triggers AfterExpand
                ' and loads its real children.
                e.NewSelections(0).Expanded = True
            Else
                ' Odblokovat tlacitko
                BtnOK.Enabled = True

                ' Vloz ID sortimentu
                TecDocAssemblyGroupNodeID = ut_Sortimenty.SelectedNodes(0).DataKey
                TecDocSortimentText = GetSortimentText(ut_Sortimenty.SelectedNodes(0))
            End If
        End If
    End Sub

#End Region

#End Region

#Region " Pomocne "

    ''' <summary>
    ''' Takes a year and month packed as YYYYMM, e.g. 201503 gives "03.2015"; zero or a negative
    ''' value gives "nyní".
    ''' </summary>
    Private Function ReformatContructionDate(ByVal d As Integer) As String
        If d > 0 Then
            Return Mid(d, 5, 2) & "." & Strings.Left(d, 4)
        Else
            Return "nyní"
        End If
    End Function

#End Region

End Class
