' Shows and edits one partner's bonus-point settings and history. The ID-taking init_bonusinfo
' must run first: it stores the partner in a field shared by every handler, then reloads the
' calculation mode, profile combo, point totals, point list and movement list from the bonus-point
' back end. SaveControl writes the chosen mode and profile back. Adding, editing or deleting a
' movement, the initial-state dialog and clearing all reload the view after they succeed.
' SetLayout keeps the toolbar tools and profile combo enabled in step with the movement selection
' and the chosen mode.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Partneri
Public Class ctlBonusInfo

    ''' <summary>
    ''' Stays -1 until init_bonusinfo(IDPartner) runs, so any earlier reload, save or toolbar action
    ''' works against partner -1.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Entry point for the host; sets the partner, then performs the same reload used after every
    ''' change.
    ''' </summary>
    Public Sub init_bonusinfo(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        init_bonusinfo()
    End Sub
    ''' <summary>
    ''' Can be repeated freely because both lists are cleared before filling; if the stored type
    ''' matches none of the three cases, no option is set here.
    ''' </summary>
    Public Sub init_bonusinfo()
        Select Case Partner.BonusPointsType(iIDPartner)
            Case Partner.BunusPointsTypes.Off
                optNepocitat.Checked = True
            Case Partner.BunusPointsTypes.StandardSetting
                optPocitatZakladni.Checked = True
            Case Partner.BunusPointsTypes.Profil
                optPocitatProfil.Checked = True
        End Select
        ' The stored profile is preselected, and SaveControl later reads the combo's SelectedItem
        ' back.
        Core.NETCore.BonusSystem.BonusPoints.LoadList_Profiles(cboProfilBonusBodu, Partner.BonusPointsProfil(iIDPartner))
        Dim body As InterfaceDefinition.RALMETECBonusSystem.BonusPoints = Core.NETCore.BonusSystem.BonusPoints.BonusPointsList(iIDPartner)
        lstPrehledBodu.Items.Clear()
        lstPohyby.Items.Clear()
        ' An empty image size keeps the list views from reserving room for item images.
        lstPrehledBodu.ViewSettingsDetails.ImageSize = Size.Empty
        lstPohyby.ViewSettingsDetails.ImageSize = Size.Empty

        ' "#0.00" keeps two decimals and at least one integer digit, so 12.5 shows as "12.50" and
        ' 0.3 as "0.30".
        lblBonusDispozice.Text = Format(body.PointsAvailable, "#0.00")
        lblBonusCerpany.Text = Format(body.PointsUsed, "#0.00")
        lblBonusCelkem.Text = Format(body.PointsTotal, "#0.00")
        Dim Item, subItem As Infragistics.Win.UltraWinListView.UltraListViewItem
        ' ListPoints is read from index 1 to Count, so it is indexed from 1; an empty collection
        ' skips the loop.
        For i As Integer = 1 To body.ListPoints.Count
            Dim pointI As InterfaceDefinition.RALMETECBonusSystem.BonusPoint = body.ListPoints(i)
            Item = New Infragistics.Win.UltraWinListView.UltraListViewItem(CStr(pointI.ID))
            Item.Value = pointI.PeriodDescription
            lstPrehledBodu.Items.Add(Item)
            ' Subitems are set after Add; column 0 is the point count, column 1 the validity text.
            ' IIf evaluates both branches, so ValidTo is formatted even for points without an end
            ' date.
            Item.SubItems(0).Value = Format(pointI.PointsCount, "#0.00")
            Item.SubItems(1).Value = IIf(Not pointI.NoEndDate, "Platné do:" & Format(pointI.ValidTo, "dd.MM.yyyy"), "Bez omezení")
            pointI = Nothing
        Next
        For i As Integer = 1 To body.ListMovements.Count
            Dim pointI As InterfaceDefinition.RALMETECBonusSystem.BonusMovement = body.ListMovements(i)
            ' The movement ID becomes the item key, which the toolbar handlers and SetLayout parse
            ' back into an integer.
            subItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(CStr(pointI.ID))

            ' The document number is appended only when non-empty, so "Sleva" with number "123"
            ' shows as "Sleva (123)". Its Length is read, so the number must not be Nothing.
            subItem.Value = pointI.Description & IIf(pointI.DocumentNumber.Length > 0, " (" & pointI.DocumentNumber & ")", "")
            lstPohyby.Items.Add(subItem)
            subItem.SubItems(0).Value = Format(pointI.Points, "#0.00")
            subItem.SubItems(1).Value = Format(pointI.MovementDate, "dd.MM.yyyy")
            pointI = Nothing
        Next
        ' Clearing the lists removed any selection, so this disables Delete, Edit and OpenDocument
        ' until the user picks a movement.
        SetLayout()
    End Sub
    ''' <summary>
    ''' If no option is checked, the stored mode is left unchanged.
    ''' </summary>
    Public Sub SaveControl()
        If optNepocitat.Checked Then
            Partner.BonusPointsType(iIDPartner) = Partner.BunusPointsTypes.Off
        ElseIf optPocitatZakladni.Checked Then
            Partner.BonusPointsType(iIDPartner) = Partner.BunusPointsTypes.StandardSetting
        ElseIf optPocitatProfil.Checked Then
            Partner.BonusPointsType(iIDPartner) = Partner.BunusPointsTypes.Profil
        End If
        ' Always written, even when profiles are off. LoadList_Profiles always selects an item,
        ' the empty one (-1) when the stored profile has been deleted.
        Partner.BonusPointsProfil(iIDPartner) = CInt(Me.cboProfilBonusBodu.SelectedItem.DataValue)
    End Sub
    ''' <summary>
    ''' Delete, Edit and OpenDocument act on the first selected movement, and SetLayout disables
    ''' them when nothing is selected. Any exception goes to the central error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    ' Add, Delete and Edit share access check 487; when it fails, the handler just
                    ' exits.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(487) Then Exit Sub
                    ' A new ID is drawn for the usage table before the dialog opens. True marks a
                    ' new record, whereas Edit passes the existing ID with False.
                    Dim frm As New frmAddBonusUsing(Core.NETCore.Database.NewID("SYSTEM_Kontakty_BonusPointsUsing"), iIDPartner, True)
                    If frm.ShowDialog() = DialogResult.OK Then
                        init_bonusinfo()
                    End If
                Case "Delete"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(487) Then Exit Sub
                    ' A movement linked to a document cannot be deleted here, and Edit applies the
                    ' same rule.
                    If Core.NETCore.BonusSystem.BonusPoints.HasDocumentConnection(CInt(lstPohyby.SelectedItems.Item(0).Key & "")) Then
                        Ixleza.Controls.UI.MsgboxTranslated("Nelze odstranit položky čerpané jako sleva v dokladu.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit čerpání bonusových bodů?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    ' Appending "" turns a Nothing key into an empty string, and Val then yields 0
                    ' instead of throwing.
                    Core.NETCore.BonusSystem.BonusPoints.RemoveUsedPointsByID(CInt(Val(lstPohyby.SelectedItems.Item(0).Key & "")))
                    init_bonusinfo()
                Case "Edit"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(487) Then Exit Sub
                    If Core.NETCore.BonusSystem.BonusPoints.HasDocumentConnection(CInt(lstPohyby.SelectedItems.Item(0).Key & "")) Then
                        Ixleza.Controls.UI.MsgboxTranslated("Nelze upravovat položky čerpané jako sleva v dokladu.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    Dim id As Integer = CInt(Val(lstPohyby.SelectedItems.Item(0).Key & ""))
                    Dim frm As New frmAddBonusUsing(id, iIDPartner, False)
                    If frm.ShowDialog() = DialogResult.OK Then
                        init_bonusinfo()
                    End If
                Case "Refresh"
                    init_bonusinfo()
                Case "OpenDocument"
                    If Not Core.NETCore.BonusSystem.BonusPoints.HasDocumentConnection(CInt(lstPohyby.SelectedItems.Item(0).Key & "")) Then
                        Ixleza.Controls.UI.MsgboxTranslated("Položka nemá vazbu na doklad.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If
                    ' Opens the issued document whose ID the back end links to the selected
                    ' movement.
                    Core.NETCore.Doklady.Vydane.Doklad.GetNew.Open(Core.NETCore.BonusSystem.BonusPoints.DocumentConnectionID(CInt(lstPohyby.SelectedItems.Item(0).Key & "")))
            End Select
        Catch OEx As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(OEx, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Delete and Edit need only a selection. OpenDocument also needs a document link, which is
    ''' looked up in the back end except in the designer. The profile combo is editable only in
    ''' profile mode.
    ''' </summary>
    Private Sub SetLayout()
        If lstPohyby.SelectedItems.Count = 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpenDocument").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            If Not Me.DesignMode Then
                If Core.NETCore.BonusSystem.BonusPoints.HasDocumentConnection(CInt(lstPohyby.SelectedItems.Item(0).Key & "")) = False Then
                    UltraToolbarsManager1.Tools("OpenDocument").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("OpenDocument").SharedProps.Enabled = True
                End If
            Else
                UltraToolbarsManager1.Tools("OpenDocument").SharedProps.Enabled = False
            End If
        End If
        cboProfilBonusBodu.Enabled = optPocitatProfil.Checked
    End Sub
    ''' <summary>
    ''' Selection, key and mouse events all recompute the tool state, so it follows the selection
    ''' whichever way it changes.
    ''' </summary>
    Private Sub lstPohyby_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstPohyby.ItemSelectionChanged
        SetLayout()
    End Sub
    Private Sub lstPohyby_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstPohyby.KeyDown
        SetLayout()
    End Sub
    Private Sub lstPohyby_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstPohyby.KeyUp
        SetLayout()
    End Sub
    Private Sub lstPohyby_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstPohyby.MouseDown
        SetLayout()
    End Sub
    Private Sub lstPohyby_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstPohyby.MouseUp
        SetLayout()
    End Sub
    ''' <summary>
    ''' Opens the initial-state dialog for this partner and reloads only when it closes with OK.
    ''' </summary>
    Private Sub btnPocatecniStav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPocatecniStav.Click
        Dim frm As New frmAddBonus(iIDPartner)
        If frm.ShowDialog() = DialogResult.OK Then
            init_bonusinfo()
        End If
    End Sub
    ''' <summary>
    ''' Each option change re-runs SetLayout so the profile combo is enabled only while profile mode
    ''' is checked.
    ''' </summary>
    Private Sub optNepocitat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNepocitat.CheckedChanged
        SetLayout()
    End Sub
    Private Sub optPocitatZakladni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPocitatZakladni.CheckedChanged
        SetLayout()
    End Sub
    Private Sub optPocitatProfil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPocitatProfil.CheckedChanged
        SetLayout()
    End Sub
    ''' <summary>
    ''' After the profile editor closes, the combo is refilled with the current selection's value
    ''' preselected, so added or removed profiles appear at once.
    ''' </summary>
    Private Sub cboProfilBonusBodu_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboProfilBonusBodu.EditorButtonClick
        If e.Button.Key = "Profil" Then
            Dim frm As New frmBonusProfiles
            frm.ShowDialog()
            Core.NETCore.BonusSystem.BonusPoints.LoadList_Profiles(cboProfilBonusBodu, CInt(cboProfilBonusBodu.SelectedItem.DataValue))
        End If
    End Sub
    ''' <summary>
    ''' Clearing needs supervisor membership and an explicit Yes; No or Cancel leaves the data
    ''' untouched.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated("K této opreaci je potřebné oprávnění skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit všechny bonusové body zákazníka?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, Nothing, "") = MsgBoxResult.Yes Then
            ' Removes every bonus point of this partner, then reloads so the totals and lists show
            ' the empty state.
            Core.NETCore.BonusSystem.BonusPoints.RemovePointsByIDPartner(iIDPartner)
            init_bonusinfo()
        End If

    End Sub
End Class
