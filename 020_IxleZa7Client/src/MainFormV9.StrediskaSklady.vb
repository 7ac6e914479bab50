' Fills and refreshes the main window's branch and warehouse selectors, locks the session, and
' reacts to resizing. Load_Strediska and Load_Sklady read their lists from the database and turn
' each row into a toolbar button keyed "<ID>_STR" or "<ID>_SKL". They then add those buttons to
' the "pmStredisko" and "pmSklad" popup menus. The current session's IDStredisko and IDSklad
' decide which entry is drawn bold with an arrow. Refresh_Stredisko and Refresh_Sklad update the
' caption texts and the global MDI colour style from the same session values. Load_Sklady calls
' NacistPodsklady once per top-level warehouse, so each parent is directly followed by its
' children.
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms
Imports IxleZa._7.Client.MainForm
Imports IxleZa._7.Client.IxlezaApplicationFramework
Imports Ixleza.Controls.IMDIStyle
Imports Core.NextIcons

Partial Public Class MainFormV9
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm

    ''' <summary>
    ''' Carries a key, a new-window flag and a THR thread together as one argument object.
    ''' </summary>
    Private Class OpenFormArg
        Public Property Key As String = ""
        Public Property NewWindow As Boolean = False
        Public Property THR As System.Threading.Thread = Nothing
    End Class

    ''' <summary>
    ''' Hides the main form and marks the user Locked while the modal lock dialog is open. Only an
    ''' OK result restores the form and sets the user Available. Any other result exits through
    ''' ExitApplication(False), so the state is left Locked on that path. The dialog is disposed on
    ''' both paths.
    ''' </summary>
    Private Sub LockSystem()
        Me.Hide()
        Core.NETCore.Events.UI.UIUser.UserState = Core.NETCore.Events.Enums.ConnectedUserState.Locked
        Dim FrmNewLock As New FrmLock
        If FrmNewLock.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Show()
            Core.NETCore.Events.UI.UIUser.UserState = Core.NETCore.Events.Enums.ConnectedUserState.Available
        Else
            IxlezaApplicationFramework.AppFramework.ActiveFramework.ExitApplication(False)
        End If
        FrmNewLock.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the session warehouse's name on the caption. The select button is highlighted whenever
    ''' Sklady.JeHlavni returns False for that warehouse.
    ''' </summary>
    Private Sub Refresh_Sklad()
        ImdiFormCaption1.MenuWarehouseText = Core.NETCore.Warehouse.Sklady.Name(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
        If Core.NETCore.Warehouse.Sklady.JeHlavni(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) Then
            ImdiFormCaption1.BtnWarehouseSelect.IsHighlighted = False
        Else
            ImdiFormCaption1.BtnWarehouseSelect.IsHighlighted = True
        End If
    End Sub

    Private Sub Refresh_Stredisko()
        ' Caption is "(number) name"; for example, number 3 and name "North" give "(3) North".
        ImdiFormCaption1.MenuBranchText = "(" & Core.NETCore.Strediska.Stredisko.CisloStrediska(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko) & ") " & Core.NETCore.Strediska.Stredisko.Nazev(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, False)

        Dim _BranchColorScheme As New Core.NETCore.Strediska.UI.BranchColorSchemeInfo
        _BranchColorScheme = Core.NETCore.Strediska.UI.BranchScheme(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

        ' ColorStyle is set through the type name, so it is shared state and restyles every form
        ' using IMDIStyle. Several schemes share one style: CSch_Green and CSch_Ocean both give
        ' VistaBlue. CSch_VioletPink and any unlisted scheme both give Office2010Silver.
        Select Case _BranchColorScheme.Scheme
            Case Core.NETCore.Strediska.UI.BranchColorSchemes.CSch_HGreenCyan
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.Office2010Black
            Case Core.NETCore.Strediska.UI.BranchColorSchemes.CSch_Blue
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.Office2010Blue
            Case Core.NETCore.Strediska.UI.BranchColorSchemes.CSch_VioletDark
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.Office2007Black
            Case Core.NETCore.Strediska.UI.BranchColorSchemes.CSch_Green
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.VistaBlue
            Case Core.NETCore.Strediska.UI.BranchColorSchemes.CSch_Red
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.Primary
            Case Core.NETCore.Strediska.UI.BranchColorSchemes.CSch_VioletPink
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.Office2010Silver
            Case Core.NETCore.Strediska.UI.BranchColorSchemes.CSch_Ocean
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.VistaBlue
            Case Core.NETCore.Strediska.UI.BranchColorSchemes.CSch_Orange
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.Office2007Silver
            Case Else
                Ixleza.Controls.IMDIStyle.ColorStyle = Ixleza.Controls.IMDIStyle.MDIColorStyle.Office2010Silver
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the branch popup from scratch on every call. Any exception is passed to
    ''' ErrorHandler rather than propagated, so a failed query leaves a partly filled menu.
    ''' </summary>
    Private Sub Load_Strediska()
        Try
            Dim button As ButtonTool
            Dim PopTool As PopupMenuTool = DirectCast(toolbarNavigation.Tools("pmStredisko"), PopupMenuTool)
            ' Clearing only removes the popup's instances; the root tools in
            ' toolbarNavigation.Tools remain and are reused below.
            PopTool.Tools.Clear()
            Dim SqlCmd As New SqlClient.SqlCommand("SELECT ID,Number,Nazev from PROVOZOVNY_CIS_Strediska with (nolock)  order by Number", Core.NETCore.Database.Connection)
            Dim SqlRead As SqlClient.SqlDataReader = SqlCmd.ExecuteReader
            Try
            While SqlRead.Read
                ' AddTool on the popup adds an instance of a tool that must already exist in the
                ' toolbar's root collection. The button is therefore created there first, but only
                ' once per key, so repeated reloads do not add duplicates. Appending "" turns a
                ' DBNull column into an empty string before Trim. For example, ID 5, Number " 01
                ' ", Nazev "Main" gives key "5_STR" and caption "[01] Main".
                If toolbarNavigation.Tools.Exists(CStr(SqlRead("ID")) & "_STR") = False Then
                    button = New ButtonTool(CStr(SqlRead("ID")) & "_STR")
                    button.SharedProps.Caption = "[" & Trim(SqlRead("Number") & "") & "] " & Trim(SqlRead("Nazev") & "")

                    toolbarNavigation.Tools.Add(button)
                End If
                PopTool.Tools.AddTool(CStr(SqlRead("ID")) & "_STR")
            End While
            Finally
            ' The reader and command are closed even if reading fails midway.
            Core.NETCore.Database.Close(SqlRead, SqlCmd)
            End Try
            ' The count is tested before the settings item is appended, so that item never hides
            ' an empty list. With no rows, a translated placeholder keyed "-1_STR" is shown
            ' instead.
            If PopTool.Tools.Count = 0 Then
                If toolbarNavigation.Tools.Exists("-1_STR") = False Then
                    button = New ButtonTool("-1_STR")
                    button.SharedProps.Caption = Ixleza.Controls.TSaver.TranslateObject("(žádné středisko)")
                    toolbarNavigation.Tools.Add(button)
                End If
                PopTool.Tools.AddTool("-1_STR")
            Else
                For i As Integer = 0 To PopTool.Tools.Count - 1
                    ' Formatting goes through SharedProps, which every instance of the tool shares
                    ' wherever it appears.
                    PopTool.Tools(i).SharedProps.AppearancesSmall.HotTrackAppearance.Image = My.Resources.Arow_Right_16

                    ' Val reads only the leading number of the key, so "5_STR" gives 5 and is
                    ' compared with the session's branch ID to mark the current entry.
                    If Val(PopTool.Tools(i).Key) = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then
                        PopTool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        PopTool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Arow_Right_16
                    Else
                        PopTool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                        PopTool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = Nothing
                    End If
                Next
            End If

            ' The settings entry is created once, always added last, and starts a new group so it
            ' is drawn after a separator.
            If toolbarNavigation.Tools.Exists("setStrediska") = False Then
                button = New ButtonTool("setStrediska")
                button.SharedProps.Caption = Ixleza.Controls.TSaver.TranslateObject("Nastavení středisek")
                toolbarNavigation.Tools.Add(button)
            End If
            PopTool.Tools.AddTool("setStrediska")
            PopTool.Tools("setStrediska").InstanceProps.IsFirstInGroup = True
            PopTool.Tools("setStrediska").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Options_16
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Works like Load_Strediska, but the query lists only non-archived level-1 warehouses assigned
    ''' to the session's branch. Each row is followed immediately by its level-2 children via
    ''' NacistPodsklady.
    ''' </summary>
    Private Sub Load_Sklady()
        Try
            Dim button As ButtonTool
            Dim PopTool As PopupMenuTool = DirectCast(toolbarNavigation.Tools("pmSklad"), PopupMenuTool)
            PopTool.Tools.Clear()
            ' The inner SELECT narrows the branch-to-warehouse link table to the current
            ' IDStredisko before the join. Rows are ordered by Number.
            Dim SqlCmd As New SqlClient.SqlCommand("SELECT     PROVOZOVNY_CIS_Sklady.ID,            PROVOZOVNY_CIS_Sklady.Number,            PROVOZOVNY_CIS_Sklady.Name as Nazev  FROM       (SELECT * from PROVOZOVNY_Strediska_Sklady with (nolock) WHERE ID_Stredisko=@IDStredisko) PROVOZOVNY_Strediska_Sklady            JOIN            PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID = PROVOZOVNY_Strediska_Sklady.ID_Sklad  WHERE      isnull(Archivace,0)=0 AND ID_Level=1 order by   Number ", Core.NETCore.Database.Connection)
            SqlCmd.Parameters.AddWithValue("@IDStredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            Dim SqlRead As SqlClient.SqlDataReader = SqlCmd.ExecuteReader
            Try
            While SqlRead.Read
                If toolbarNavigation.Tools.Exists(CStr(SqlRead("ID")) & "_SKL") = False Then
                    button = New ButtonTool(CStr(SqlRead("ID")) & "_SKL")
                    button.SharedProps.Caption = "[" & Trim(SqlRead("Number") & "") & "] " & Trim(SqlRead("Nazev") & "")
                    toolbarNavigation.Tools.Add(button)
                End If
                PopTool.Tools.AddTool(CStr(SqlRead("ID")) & "_SKL")
                ' Called while this reader is still open, so the children are inserted right after
                ' their parent in the popup.
                NacistPodsklady(SqlRead("ID"), PopTool)
            End While
            Finally
            Core.NETCore.Database.Close(SqlRead, SqlCmd)
            End Try
            ' Children count toward this test too. The placeholder "-1_SKL" therefore appears only
            ' when the branch has no listed warehouses at all.
            If PopTool.Tools.Count = 0 Then
                If toolbarNavigation.Tools.Exists("-1_SKL") = False Then
                    button = New ButtonTool("-1_SKL")
                    button.SharedProps.Caption = Ixleza.Controls.TSaver.TranslateObject("(žádný sklad)")
                    toolbarNavigation.Tools.Add(button)
                End If
                PopTool.Tools.AddTool("-1_SKL")
            Else
                For i As Integer = 0 To PopTool.Tools.Count - 1
                    PopTool.Tools(i).SharedProps.AppearancesSmall.HotTrackAppearance.Image = My.Resources.Arow_Right_16

                    ' Both levels use the "_SKL" suffix, so the current-warehouse check below
                    ' works the same for parents and children.
                    If Val(PopTool.Tools(i).Key) = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad Then
                        PopTool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        PopTool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Arow_Right_16
                    Else
                        PopTool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                        PopTool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = Nothing
                    End If
                Next
            End If

            ' Creates the warehouse settings entry once and always places it last in its own
            ' group, matching the branch menu.
            If toolbarNavigation.Tools.Exists("setSklady") = False Then
                button = New ButtonTool("setSklady")
                button.SharedProps.Caption = Ixleza.Controls.TSaver.TranslateObject("Nastavení skladů")
                toolbarNavigation.Tools.Add(button)
            End If
            PopTool.Tools.AddTool("setSklady")
            PopTool.Tools("setSklady").InstanceProps.IsFirstInGroup = True
            PopTool.Tools("setSklady").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Options_16
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the non-archived level-2 warehouses whose ID_Parent is IDSklad, limited to the
    ''' session's branch, into the given popup. It shares the "&lt;ID&gt;_SKL" keys and the
    ''' toolbar's root tool collection with Load_Sklady.
    ''' </summary>
    Private Sub NacistPodsklady(ByVal IDSklad As Integer, ByVal Tool As PopupMenuTool)
        Try
            Dim button As ButtonTool
            Dim SqlCmd As New SqlClient.SqlCommand("SELECT     PROVOZOVNY_CIS_Sklady.ID,            PROVOZOVNY_CIS_Sklady.Number,            PROVOZOVNY_CIS_Sklady.Name as Nazev ,            PROVOZOVNY_CIS_Sklady.Popis FROM       (SELECT * from PROVOZOVNY_Strediska_Sklady with (nolock) WHERE ID_Stredisko=@IDStredisko) PROVOZOVNY_Strediska_Sklady            JOIN            PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID = PROVOZOVNY_Strediska_Sklady.ID_Sklad  WHERE      isnull(Archivace,0)=0 AND ID_Level=2 AND ID_Parent=@IDSklad order by   Number ", Core.NETCore.Database.Connection)
            SqlCmd.Parameters.AddWithValue("@IDStredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            SqlCmd.Parameters.AddWithValue("@IDSklad", IDSklad)
            Dim SqlRead As SqlClient.SqlDataReader = SqlCmd.ExecuteReader
            Try
            While SqlRead.Read
                If toolbarNavigation.Tools.Exists(CStr(SqlRead("ID")) & "_SKL") = False Then
                    button = New ButtonTool(CStr(SqlRead("ID")) & "_SKL")
                    ' The five leading spaces indent child entries under their parent. Because the
                    ' caption lives on the shared root tool, the indent applies wherever that key
                    ' is used.
                    button.SharedProps.Caption = "     [" & Trim(SqlRead("Number") & "") & "] " & Trim(SqlRead("Nazev") & "")
                    toolbarNavigation.Tools.Add(button)
                End If
                Tool.Tools.AddTool(CStr(SqlRead("ID")) & "_SKL")
            End While
            Finally
            Core.NETCore.Database.Close(SqlRead, SqlCmd)
            End Try

            ' This loop restyles every tool already in the popup, not only the new children.
            ' Load_Sklady repeats the same styling once all rows are read.
            For i As Integer = 0 To Tool.Tools.Count - 1
                Tool.Tools(i).SharedProps.AppearancesSmall.HotTrackAppearance.Image = My.Resources.Arow_Right_16

                If Val(Tool.Tools(i).Key) = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad Then
                    Tool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    Tool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Arow_Right_16
                Else
                    Tool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    Tool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = Nothing
                End If
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub ImdiFormCaption1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ImdiFormCaption1.Paint

    End Sub

    Private Sub MainFormV9_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate

    End Sub

    ''' <summary>
    ''' LastSize keeps SetWorkplace from running when Resize fires but the size is unchanged. It is
    ''' updated only after SetWorkplace returns.
    ''' </summary>
    Private Sub MainFormV9_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Size <> LastSize Then
            SetWorkplace()
            LastSize = Me.Size
        End If
    End Sub

End Class

''' <summary>
''' A plain Panel that can serve as a docking area for the Infragistics dock manager, reporting the
''' fixed PriorityLevel 99 for every instance.
''' </summary>
Public Class MainFormPanel
    Inherits Panel
    Implements Infragistics.Win.UltraWinDock.IDockingArea

    Public ReadOnly Property PriorityLevel() As Integer Implements Infragistics.Win.UltraWinDock.IDockingArea.PriorityLevel
        Get
            Return 99
        End Get
    End Property

End Class
