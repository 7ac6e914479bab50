' Shows three task lists and one per-user list on tabs, all driven by one shared search bar, with
' a preview pane for the selected task. The constructor registers the search columns and a
' drop-down menu, loads every list against the bar, then sets iLoaded. The search handler reloads
' all four lists the same way. Selection changes and tab switches go through ShowPreview, which
' picks the list that matches the selected tab's key, and a delete from the preview reloads only
' the list on the current tab.
Imports Ixleza.Controls
Imports Core.NETCore
Imports ProjectDB = Core.NETCore.Project.Enums
Imports System.Windows.Forms

Public Class frmTasksList
    ''' <summary>
    ''' Stays False until the constructor has loaded all lists, so any selection event raised during
    ''' InitializeComponent or LoadForm makes ShowPreview clear the preview instead of reading the
    ''' tabs.
    ''' </summary>
    Private iLoaded As Boolean = False
    Private iFirstTimeLoad As Boolean = True
    Public Enum ListStyle
        All = -1
        MyGroup = 0
        ImAttached = 1
        ImWatching = 2
    End Enum


    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidat libovolný inicializační kód za voláním InitializeComponent().
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Název úlohy"), "TaskSubject", True)
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Popis úlohy"), "Description", True)
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Partner/projekt"), "CustomerName", True)
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("ID úlohy"), "TaskID", True)
        ' The menu has empty text and uses the same string as both Key and DropDownMenuKey, and it
        ' is added after the search columns.
        Dim menu As New Controls.IFormMainBarCustomMenu
        menu.Text = ""
        menu.DropDownMenuKey = "TermViewType"
        menu.Key = "TermViewType"
        menu.Visible = True
        menu.IsDropDown = True
        IFormMainBar1.CustomMenus.Add(menu)

        ' Each list gets the VSE view type and the shared bar, so the bar's search columns apply
        ' to it; iLoaded is set only after all four calls.
        CtlTaskList1.LoadForm(ProjectDB.ListTermViewType.VSE, IFormMainBar1)
        CtlTaskList2.LoadForm(ProjectDB.ListTermViewType.VSE, IFormMainBar1)
        CtlTaskList3.LoadForm(ProjectDB.ListTermViewType.VSE, IFormMainBar1)
        CtlTaskListByUser1.LoadForm(IFormMainBar1)
        iLoaded = True
    End Sub

    Private Sub frmTasksList_ChildClose(ByRef f As Controls.IForm, ByVal r As System.Windows.Forms.DialogResult) Handles Me.ChildClose
    End Sub

    Private Sub frmTasksList_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' The preview takes 40 percent of the form width, so a width of 1000 gives (1000/100)*40 =
        ' 400.
        CtlTaskPreview1.Width = (Me.Width / 100) * 40
    End Sub


    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' Searching repeats the constructor's load for all four lists.
        CtlTaskList1.LoadForm(ProjectDB.ListTermViewType.VSE, IFormMainBar1)
        CtlTaskList2.LoadForm(ProjectDB.ListTermViewType.VSE, IFormMainBar1)
        CtlTaskList3.LoadForm(ProjectDB.ListTermViewType.VSE, IFormMainBar1)
        CtlTaskListByUser1.LoadForm(IFormMainBar1)
    End Sub


    Private Sub CtlTaskList1_OnRefresh(ByVal Items As Integer) Handles CtlTaskList1.OnRefresh
        ' Each refresh handler writes its list's item count into its own tab: list 1 to MyGroup,
        ' list 2 to Watching and list 3 to Attached; the per-user list has no refresh handler
        ' here.
        tbItems.TabIndicator("MyGroup") = Items
    End Sub

    Private Sub CtlTaskList2_OnRefresh(ByVal Items As Integer) Handles CtlTaskList2.OnRefresh
        tbItems.TabIndicator("Watching") = Items
    End Sub

    Private Sub CtlTaskList3_OnRefresh(ByVal Items As Integer) Handles CtlTaskList3.OnRefresh
        tbItems.TabIndicator("Attached") = Items
    End Sub


    Private Sub CtlTaskList1_OnSelectionChange() Handles CtlTaskList1.OnSelectionChange
        ShowPreview()
    End Sub

    Private Sub CtlTaskList2_OnSelectionChange() Handles CtlTaskList2.OnSelectionChange
        ShowPreview()
    End Sub

    Private Sub CtlTaskList3_OnSelectionChange() Handles CtlTaskList3.OnSelectionChange
        ShowPreview()
    End Sub

    Private Sub CtlTaskListByUser1_OnSelectionChange() Handles CtlTaskListByUser1.OnSelectionChange
        ShowPreview()
    End Sub

    Private Sub ShowPreview()
        If iLoaded Then
            ' The tab key decides which list supplies the selected ID and recurrence ID. The
            ' per-user list belongs to the "Preview" key, and any other key clears the preview
            ' with -1, -1.
            Select Case tbItems.SelectedTab.Key

                Case "MyGroup"
                    CtlTaskPreview1.Init(CtlTaskList1.SelectedID, CtlTaskList1.SelectedIDRecurrence)

                Case "Watching"
                    CtlTaskPreview1.Init(CtlTaskList2.SelectedID, CtlTaskList2.SelectedIDRecurrence)

                Case "Attached"
                    CtlTaskPreview1.Init(CtlTaskList3.SelectedID, CtlTaskList3.SelectedIDRecurrence)
                Case "Preview"
                    CtlTaskPreview1.Init(CtlTaskListByUser1.SelectedID, CtlTaskListByUser1.SelectedIDRecurrence)
                Case Else
                    CtlTaskPreview1.Init(-1, -1)
            End Select
        Else
            CtlTaskPreview1.Init(-1, -1)
        End If
    End Sub


    ''' <summary>
    ''' This handler has no Handles clause; the handler below is the one wired to tab changes.
    ''' </summary>
    Private Sub tbItems_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs)
        ShowPreview()
    End Sub

    Private Sub CtlTaskPreview1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlTaskPreview1.Load

    End Sub

    Private Sub CtlTaskPreview1_OnDelete() Handles CtlTaskPreview1.OnDelete
        If iLoaded Then
            ' Only the three task lists are reloaded, so after a delete on the "Preview" tab
            ' nothing is refreshed.
            Select Case tbItems.SelectedTab.Key

                Case "MyGroup"
                    CtlTaskList1.ReloadForm()


                Case "Watching"
                    CtlTaskList2.ReloadForm()


                Case "Attached"
                    CtlTaskList3.ReloadForm()
            End Select
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' The parent form is passed to the add call, and no list is reloaded afterwards.
        ProjectCore.ProjectTasks.Add(Me.ParentForm)
    End Sub

    Private Sub frmTasksList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub


    Private Sub tbItems_SelectedTabChanged_1(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbItems.SelectedTabChanged
        ShowPreview()
    End Sub

    Private Sub CtlTaskListByUser1_Load(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub IFormMainBar1_Click(sender As System.Object, e As System.EventArgs) Handles IFormMainBar1.Click

    End Sub
End Class
