''' <summary>
''' A dialog for choosing which dashboard panes one user group may use, with each pane shown as a
''' check box grouped under its pane group. The constructor stores the group ID, creates the
''' DashBoardPaneList configuration and calls Nacist, which ticks each pane whose ID is in that
''' group's PersmissionGroups list. On OK, FormClosing calls Ulozit, which writes the keys of the
''' ticked panes back to that list.
''' </summary>
Public Class GroupsPermission
    Sub New(ByVal IDSkupina As Integer)
        InitializeComponent()
        ' Set before Nacist, which reads it to pick the group's permission list.
        iIDSkupina = IDSkupina
        ActiveConfig = New DashBoardPaneList
        ICaptionEditForm1.Description = Core.NETCore.Users.Group.NazevSkupiny(IDSkupina)
        Nacist()
        Loaded = True
    End Sub
    Private iIDSkupina As Integer = -1
    Private Loaded As Boolean = False
    Private ActiveConfig As DashBoardPaneList
    Private Sub Nacist()
        Try
            Dim Opravneni As List(Of String) = ActiveConfig.PersmissionGroups(iIDSkupina),
                oPanel As DashBoarPane.DashBoardPaneGroup,
                iPanel As DashBoarPane,
                oItem As Infragistics.Win.UltraWinListView.UltraListViewItem
            lstPanels.Items.Clear()
            lstPanels.Groups.Clear()
            lstPanels.BeginUpdate()
            lstPanels.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
            lstPanels.ViewSettingsDetails.ImageSize = Size.Empty
            ' Groups are added first and keyed by Group.ToString, so each pane below can find its
            ' group by the same key.
            For Each oPanel In DashBoarPane.Groups
                lstPanels.Groups.Add(oPanel.Group.ToString, oPanel.Description)
            Next
            For Each iPanel In ActiveConfig.Panes
                ' The item key is the pane ID, which Ulozit later reads back as the saved value.
                oItem = lstPanels.Items.Add(iPanel.ID, iPanel.Name)
                oItem.Tag = iPanel
                oItem.Group = lstPanels.Groups(iPanel.Group.ToString)
                oItem.SubItems("Popis").Value = iPanel.Desc
                If Opravneni.Contains(iPanel.ID) Then
                    oItem.CheckState = CheckState.Checked
                Else
                    oItem.CheckState = CheckState.Unchecked
                End If
            Next

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            lstPanels.EndUpdate()
        End Try
    End Sub
    Private Sub Ulozit()
        Dim Panely As New List(Of String)
        ' With no items ticked, the group gets an empty list.
        For Each oItem As Infragistics.Win.UltraWinListView.UltraListViewItem In lstPanels.CheckedItems
            Panely.Add(oItem.Key)
        Next
        ActiveConfig.PersmissionGroups(iIDSkupina) = Panely
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GroupsPermission_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing any way other than OK saves nothing.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then Ulozit()
    End Sub
End Class
