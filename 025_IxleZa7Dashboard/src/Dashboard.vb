' Hosts one ctlDashBoard per dashboard profile, each on its own tab whose key is "DB_" followed by
' the profile ID. The constructor loads every profile into a tab. The create, rename, configure
' and remove buttons then act on the selected tab by parsing the ID back out of its key. The
' Dashboards list, the tabs and the profile store are updated together so they stay in step. A
' user close only hides the form, while any other close reason disposes every dashboard.
Option Strict On
Option Explicit On
Option Infer On

Public Class Dashboard
    Inherits Ixleza.Controls.IForm
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' The list must exist before ClearDashBoards enumerates it, so this assignment has to come
        ' first.
        Dashboards = New SortedList(Of Integer, ctlDashBoard)

        ClearDashBoards()
        LoadDashBoards()
        SetButtonLayout()

    End Sub


    Private Loaded As Boolean = False
    ''' <summary>
    ''' Keyed by IDDashboard, the same number embedded in each tab key, so a parsed key can be
    ''' looked up here; adding an ID twice throws.
    ''' </summary>
    Private Dashboards As SortedList(Of Integer, ctlDashBoard)
    Private Sub btnCreate_Click(sender As Object, e As EventArgs) Handles btnCreate.Click
        ' InputBox returns an empty string when cancelled, so the length check below also skips
        ' creation on Cancel.
        Dim name As String = InputBox("Název profilu", , "Nový profil")
        If name.Length > 0 Then
            Dim ID As Integer = DashBoardPaneList.DashBoardProfileCreate(name, "")
            ' Adds a tab only for the new ID, leaving the tabs already loaded untouched.
            LoadDashBoard(ID)
        End If
    End Sub
    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Dim result As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný profil?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing, "")
        If result = vbYes Then
            ClearSelectedDashBoard()
        End If

    End Sub
    Private Sub LoadDashBoards()
        Dim profiles As SortedList(Of Integer, DashBoardPaneList.DashBoardProfile) = DashBoardPaneList.DashBoardProfiles

        For Each profile As DashBoardPaneList.DashBoardProfile In profiles.Values
            Dim value As New ctlDashBoard
            value.Init(profile.ID)
            Dashboards.Add(value.IDDashboard, value)
            AddTab(value, profile.Name)

        Next
        ' AddTab selects each tab it adds, which leaves the last one selected; this moves the
        ' selection back to the first.
        If TabSestavy.Tabs.Count > 0 Then TabSestavy.Tabs(0).Selected = True
    End Sub
    Private Sub LoadDashBoard(ID As Integer)
        Dim profiles As SortedList(Of Integer, DashBoardPaneList.DashBoardProfile) = DashBoardPaneList.DashBoardProfiles
        For Each profile As DashBoardPaneList.DashBoardProfile In profiles.Values
            ' The ContainsKey check prevents a duplicate-key exception when the profile is already
            ' shown.
            If profile.ID = ID And Dashboards.ContainsKey(profile.ID) = False Then
                Dim value As New ctlDashBoard
                value.Init(profile.ID)
                Dashboards.Add(value.IDDashboard, value)
                AddTab(value, profile.Name)
            End If
        Next
        profiles.Clear()
        SetButtonLayout()
    End Sub
    Private Sub ClearSelectedDashBoard()
        ' For a key such as "DB_12", Split gives {"DB", "12"}, and element 1 converts to 12.
        Dim selectedTabSplit() As String = Split(TabSestavy.SelectedTab.Key, "_")
        Dim selectedTab As Integer = CInt(selectedTabSplit(1))

        For Each value As ctlDashBoard In Dashboards.Values

            If value.IDDashboard = selectedTab Then
                value.ClearPanes()
                value.Parent.Controls.Remove(value)
                value.Dispose()
            End If
        Next
        ' Removal happens after the loop because changing the SortedList while enumerating its
        ' Values would break the For Each.
        Dashboards.Remove(selectedTab)
        TabSestavy.Tabs.Remove(TabSestavy.SelectedTab)
        ' The profile is deleted from storage only after its control and tab are gone.
        DashBoardPaneList.DashBoardProfileDelete(selectedTab)
        TabSestavy.Tabs(0).Selected = True
        SetButtonLayout()
    End Sub
    Private Sub ClearDashBoards()

        ' Each control is emptied of panes, detached from its tab page and disposed before the
        ' list and tabs are cleared.
        For Each value As ctlDashBoard In Dashboards.Values
            value.ClearPanes()
            value.Parent.Controls.Remove(value)
            value.Dispose()
        Next
        Dashboards.Clear()
        TabSestavy.Tabs.Clear()
    End Sub
    Private Sub AddTab(ByVal Ctrl As ctlDashBoard, ByVal CaptionText As String)
        Dim newTab As Infragistics.Win.UltraWinTabControl.UltraTab
        ' This key format is what the button handlers split on "_" to recover the dashboard ID.
        newTab = TabSestavy.Tabs.Add("DB_" & CStr(Ctrl.IDDashboard))
        newTab.Text = CaptionText
        Ctrl.Name = "DB_" & CStr(Ctrl.IDDashboard)
        Ctrl.Dock = DockStyle.Fill
        newTab.TabPage.Controls.Add(Ctrl)
        newTab.Selected = True

    End Sub
    Private Sub Dashboard_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling a user close and hiding the form keeps the loaded dashboards alive; only
        ' other close reasons tear them down.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        Else
            ClearDashBoards()
        End If
    End Sub

    Private Sub TabSestavy_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabSestavy.SelectedTabChanged
        SetButtonLayout()
    End Sub
    Private Sub SetButtonLayout()
        If TabSestavy.SelectedTab IsNot Nothing Then
            ' The dashboard with ID -1 can be configured but never renamed or removed.
            If TabSestavy.SelectedTab.Key = "DB_-1" Then
                btnRemove.Enabled = False
                btnEdit.Enabled = False
            Else
                btnRemove.Enabled = True
                btnEdit.Enabled = True
            End If
            btnConfigure.Enabled = True
        Else
            btnRemove.Enabled = False
            btnEdit.Enabled = False
            btnConfigure.Enabled = False
        End If

    End Sub

    Private Sub btnConfig_Click(sender As Object, e As EventArgs)
        Dim selectedTabSplit() As String = Split(TabSestavy.SelectedTab.Key, "_")
        Dim selectedTab As Integer = CInt(selectedTabSplit(1))
        For Each value As ctlDashBoard In Dashboards.Values
            If value.IDDashboard = selectedTab Then
                value.Configure()
            End If
        Next
    End Sub

    Private Sub btnConfigure_Click(sender As Object, e As EventArgs) Handles btnConfigure.Click
        ' The matching dashboard is found by comparing each IDDashboard with the ID parsed from
        ' the selected tab key.
        Dim selectedTabSplit() As String = Split(TabSestavy.SelectedTab.Key, "_")
        Dim selectedTab As Integer = CInt(selectedTabSplit(1))
        For Each value As ctlDashBoard In Dashboards.Values
            If value.IDDashboard = selectedTab Then
                value.Configure()
            End If
        Next

    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Dim selectedTabSplit() As String = Split(TabSestavy.SelectedTab.Key, "_")
        Dim selectedTab As Integer = CInt(selectedTabSplit(1))
        Dim name As String = InputBox("Název profilu", , "Nový profil")
        If name.Length > 0 Then
            Dim id As Integer = DashBoardPaneList.DashBoardProfileUpdate(selectedTab, name)
            ' Only the tab caption is updated here; the control and its list entry keep the same
            ' ID.
            TabSestavy.SelectedTab.Text = name
        End If

    End Sub
End Class
