' Shows a statistics browser in which a navigator pane lists the available reports by area, and
' picking one opens that report's control in its own tab. On load, the catalogue from StatList
' becomes navigator groups and items, and each item key is the report ID as text. A click passes
' that key to RunStat. RunStat either brings back an already open tab with the same key, or checks
' view access and then adds a new tab holding a fresh report control. Tab captions are kept
' distinct by GetFreeCaption, and the toolbar either closes the selected tab or runs a
' manage-level access check for the selected report.
Option Strict On
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTree
Public Class Prehled
    ''' <summary>
    ''' One catalogue entry. ID is used as text for both the navigator item key and the tab key, so
    ''' it has to match a Case label in RunStat. Group is the raw key of its navigator group and is
    ''' translated only for display. Name is the item caption before translation.
    ''' </summary>
    Class ReportDefinition
        ''' <summary>
        ''' The -1 and empty defaults never survive, because the only constructor assigns all four
        ''' properties after the initializers run.
        ''' </summary>
        Public Property ID As Int32 = -1
        Public Property Group As String = ""
        Public Property Name As String = ""
        Public Property Desc As String = ""
        Sub New(ID As Int32, Group As String, Name As String, Desc As String)
            Me.ID = ID
            Me.Group = Group
            Me.Name = Name
            Me.Desc = Desc
        End Sub
    End Class

    ''' <summary>
    ''' InitializeComponent runs first, so the designer controls already exist when the form is
    ''' passed to RegisterForm.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub

    Private Sub Prehled_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Building the navigator here means StatList, and with it the setting that controls the
        ' Speciální reports, is evaluated each time the form loads.
        PopulateStatistics()


    End Sub

    ''' <summary>
    ''' Rebuilds the navigator from scratch. Groups are cleared, a group is added the first time
    ''' each Group value appears, and GetSubItems fills it at once. StatList is sorted by ID, so
    ''' groups appear in order of their lowest report ID: Skladové (1), Dodavatelé (8), Odběratelé
    ''' (9), Telefony (16), Personální (50), Učetní (106), then Speciální (110) when enabled.
    ''' </summary>
    Private Sub PopulateStatistics()
        Try

            IFormNavigator1.Groups.Clear()

            For Each Stat As ReportDefinition In StatList.Values
                ' Exists tests the raw Group string, which is the same value passed as the key to
                ' Add. Later reports of a group, such as ID 15 after ID 1 in Skladové, therefore
                ' reuse the existing group and are not added twice.
                If IFormNavigator1.Groups.Exists(Stat.Group.ToString) = False Then
                    Dim grp = IFormNavigator1.Groups.Add(Stat.Group.ToString, Ixleza.Controls.TSaver.TranslateObject(Stat.Group))
                    ' GetSubItems reads StatList again, which builds a new catalogue on every
                    ' read. The same setting drives both reads, so the group and its items stay
                    ' consistent.
                    Call GetSubItems(grp)
                End If
            Next

        Catch ex As Exception
            ' Any failure, including the ArgumentException a duplicate ID in StatList would raise,
            ' ends up here and is shown as a translated message box. Groups added before the
            ' failure stay in the navigator.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        Finally
            ' Translate is in Finally, so the navigator is translated even when populating stopped
            ' partway.
            IFormNavigator1.Translate()
        End Try
    End Sub

    ''' <summary>
    ''' Adds one item per report whose Group equals the group key. Items follow ascending ID, so
    ''' Skladové gets 1, 15, 28, 52, 53, 90, 105 in that order.
    ''' </summary>
    Private Sub GetSubItems(Group As UltraExplorerBarGroup)
        For Each Stat As ReportDefinition In StatList.Values
            If Group.Key = Stat.Group Then
                ' The item key is the untranslated ID as text, which ItemClick hands straight to
                ' RunStat. Only the caption goes through TranslateObject.
                Group.Items.Add(CStr(Stat.ID), Ixleza.Controls.TSaver.TranslateObject(Stat.Name))
            End If
        Next
    End Sub

    Private Sub GetSubItems(Group As UltraTreeNode)
        For Each Stat As ReportDefinition In StatList.Values
            If Group.Text = Stat.Group Then
                Dim newnode = Group.Nodes.Add(CStr(Stat.ID), Stat.Name)
                newnode.LeftImages.Add(My.Resources.Reports_Pie_Chart_Move_Right)
            End If
        Next
    End Sub

    Private Sub TreeOuts_DoubleClick(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Places a report control in a new tab keyed by the report ID. That key is what lets RunStat
    ''' find and reactivate the tab instead of opening a second copy of the same report.
    ''' </summary>
    Private Sub AddTab(Ctrl As Control, CaptionText As String, Key As String)
        Dim NewTab As Infragistics.Win.UltraWinTabControl.UltraTab = TabSestavy.Tabs.Add()
        ' The caption is passed through GetFreeCaption, so two open tabs never show the same text,
        ' even when different reports share a base name.
        NewTab.Text = GetFreeCaption(CaptionText)
        NewTab.Key = Key

        ' Each control gets a new GUID as its Name, so controls never share a name, even when the
        ' same report is reopened after its tab was closed.
        Ctrl.Name = Guid.NewGuid.ToString()
        Ctrl.Dock = DockStyle.Fill
        NewTab.TabPage.Controls.Add(Ctrl)
        ' VisibleIndex 0 puts the newest tab first in the strip, and Selected brings it to the
        ' front.
        NewTab.VisibleIndex = 0
        NewTab.Selected = True

    End Sub
    Private Function GetFreeCaption(CaptionText As String) As String
        Dim C1 As String = CaptionText
        Dim I As Int32 = 0
        While CaptionExist(C1)
            I += 1
            C1 = CaptionText & "(" & I & ")"
        End While
        If I > 0 Then
            Return CaptionText & "(" & I & ")"
        End If
        Return CaptionText
    End Function

    ''' <summary>
    ''' InStr returns the 1-based position of CaptionText inside a tab's text, or 0 when it is
    ''' absent. A caption therefore counts as taken if it appears anywhere in any tab's text. An
    ''' open tab "Report(1)" on its own makes "Report" taken, so GetFreeCaption goes on to return
    ''' "Report(2)".
    ''' </summary>
    Private Function CaptionExist(CaptionText As String) As Boolean
        For I = 0 To TabSestavy.Tabs.Count - 1
            If InStr(TabSestavy.Tabs(I).Text, CaptionText) <> 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Dispatches toolbar tools by their Key string. Keys other than the two below do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim key = e.Tool.Key
        If key = "Zavřít" Then
            ' With no tabs there is no selected tab to remove, so the handler stops. Removing a
            ' tab also drops its key, so clicking that report again makes RunStat build a new
            ' control.
            If TabSestavy.Tabs.Count = 0 Then Exit Sub
            TabSestavy.Tabs.Remove(TabSestavy.SelectedTab)
        ElseIf key = "SetAccess" Then
            ' Manage-level access is checked against an identifier made of a fixed prefix followed
            ' by the item key, which is the report ID as text. Each report therefore has its own
            ' access entry, labelled "Statistika - " plus the item caption.
            If IFormNavigator1.ActiveItem IsNot Nothing Then
                If Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess("A2589BC8-8369-11DF-BE30-B6D6DED72085" & IFormNavigator1.ActiveItem.Key, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessManage, "Statistika - " & IFormNavigator1.ActiveItem.Text, "Statistika - " & IFormNavigator1.ActiveItem.Text) Then
                    Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess("A2589BC8-8369-11DF-BE30-B6D6DED72085" & IFormNavigator1.ActiveItem.Key, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessManage, "Statistika - " & IFormNavigator1.ActiveItem.Text, "Statistika - " & IFormNavigator1.ActiveItem.Text)
                End If
            Else
                ' Without a selected item there is no report key to build the access identifier
                ' from, so the user is told that no statistic is selected.
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrána statistika.", MsgBoxStyle.Information, Nothing, "")
            End If
        End If

    End Sub

    Private Sub UltraTree1_AfterSelect(sender As Object, e As Infragistics.Win.UltraWinTree.SelectEventArgs)

    End Sub

    ''' <summary>
    ''' Builds a new catalogue on every read, keyed and sorted by report ID. Add throws on a
    ''' duplicate ID, so each ID must be unique and must also match a Case label in RunStat for the
    ''' item to open anything.
    ''' </summary>
    Private ReadOnly Property StatList As SortedList(Of Int32, ReportDefinition)
        Get
            Dim lSList As SortedList(Of Int32, ReportDefinition)
            lSList = New SortedList(Of Int32, ReportDefinition)
            '<LSS:8#Dodavatele>
            Dim Report As ReportDefinition

            ' Group and Name are passed through TranslateObject only when shown, while the
            ' untranslated Group stays the navigator key. Desc is stored with the entry.
            Report = New ReportDefinition(8, "Dodavatelé", "Přehled nákupů", "Statistika ukazuje nákup zboží za vybrané období.")
            lSList.Add(Report.ID, Report)

            '<LSS:9#Odběratelé>
            Report = New ReportDefinition(9, "Odběratelé", "Přehled obratů zákazníků", "Přehled obratů firem za zvolené období je přehled všech firem a k nim jejich obratů za zboží bez DPH a lužeb jako je např. dopravné a balné.")
            lSList.Add(Report.ID, Report)

            '<LSS:10#Odběratelé>
            Report = New ReportDefinition(10, "Odběratelé", "Přehled vývoje obratu zákazníků", "Zobrazí přehled obratú zákazníků s rozdělením obratú po měsících a letech ve vybraném období. Zobrazí všechny zákazníky a obraty pouze k těm, kteří v daném období odebrali.")
            lSList.Add(Report.ID, Report)

            '<LSS:50#Personální>
            Report = New ReportDefinition(50, "Personální", "Obrat a zisk na zaměstnance", "")
            lSList.Add(Report.ID, Report)

            '<LSS:28#Skladové>
            Report = New ReportDefinition(28, "Skladové", "Vývoj obratu a zisku", "")
            lSList.Add(Report.ID, Report)

            '<LSS:52#Skladové>
            Report = New ReportDefinition(52, "Skladové", "Obrátkovost zboží", "")
            lSList.Add(Report.ID, Report)

            '<LSS:53#Skladové>
            Report = New ReportDefinition(53, "Skladové", "Obrátkovost zboží (po skupinách)", "")
            lSList.Add(Report.ID, Report)

            '<LSS:90#Skladové>
            Report = New ReportDefinition(90, "Skladové", "Přehled košíků", "")
            lSList.Add(Report.ID, Report)

            '<LSS:1#Skladové>
            Report = New ReportDefinition(1, "Skladové", "Přehled prodejů zboží", "")
            lSList.Add(Report.ID, Report)

            '<LSS:15#Skladové>
            Report = New ReportDefinition(15, "Skladové", "Přehled výdejů zboží", "")
            lSList.Add(Report.ID, Report)

            '<LSS:105#Skladové>
            Report = New ReportDefinition(105, "Skladové", "Prodej služeb", "")
            lSList.Add(Report.ID, Report)

            '<LSS:63#Telefony>
            Report = New ReportDefinition(63, "Telefony", "Přehled přihlašených operatorů", "")
            lSList.Add(Report.ID, Report)

            '<LSS:16#Telefony>
            Report = New ReportDefinition(16, "Telefony", "Telefonní hovory", "")
            lSList.Add(Report.ID, Report)

            '<LSS:30#Telefony>
            Report = New ReportDefinition(30, "Telefony", "Přehled vytížení tel. linek", "")
            lSList.Add(Report.ID, Report)

            '<LSS:106#Učetní>
            Report = New ReportDefinition(106, "Učetní", "Výdej v jiném učetním období", "")
            lSList.Add(Report.ID, Report)

            '<LSS:107#Učetní>
            Report = New ReportDefinition(107, "Učetní", "Příjem  v jiném učetním období", "")
            lSList.Add(Report.ID, Report)
            '<LSS:110#Speciální>
            If Core.Setting.SettingForStatistics.ShowSpecialStatisticSalesOfGoodsPL Then
                Report = New ReportDefinition(110, "Speciální", "Přehled prodejů (PL)", "")
                lSList.Add(Report.ID, Report)
            End If
            '<LSS:111#Speciální>
            If Core.Setting.SettingForStatistics.ShowSpecialStatisticSalesOfGoodsPL Then
                Report = New ReportDefinition(111, "Speciální", "Přehled prodejů bez NC (PL)", "")
                lSList.Add(Report.ID, Report)
            End If
            '<LSS:112#Speciální>
            If Core.Setting.SettingForStatistics.ShowSpecialStatisticSalesOfGoodsPL Then
                Report = New ReportDefinition(112, "Speciální", "Přehled realizace objednávek (PL)", "")
                lSList.Add(Report.ID, Report)
            End If

            Return lSList
        End Get
    End Property

    ''' <summary>
    ''' The item key set in GetSubItems is the report ID as text, which RunStat matches against its
    ''' Case labels and uses as the tab key.
    ''' </summary>
    Private Sub IFormNavigator1_ItemClick(sender As Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles IFormNavigator1.ItemClick
        RunStat(e.Item.Key)
    End Sub

    ''' <summary>
    ''' Opens or shows the report for a navigator key. An already open tab with that key is
    ''' reselected and activated without another access check. Otherwise the matching Case checks
    ''' view access first and only then creates the control and tab, so a denied user gets no
    ''' control and no tab. A key with no matching Case opens nothing.
    ''' </summary>
    Private Sub RunStat(Key As String)
        Try
            ' Tab keys are the same ID strings set in AddTab, so this finds a tab opened earlier
            ' for this report and avoids a duplicate.
            If TabSestavy.Tabs.Exists(Key) Then
                TabSestavy.Tabs(Key).Selected = True
                TabSestavy.Tabs(Key).Active = True
                Exit Sub
            End If
            Select Case Key
                '<LSS:9#Odběratelé>
                Case "9" ' Odběratelé - Obraty
                    ' Each case follows the same pattern: HaveAccess with the control's sGUID and
                    ' sNAME at view level, then a new control whose sNAME becomes the base caption
                    ' for GetFreeCaption.
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.odberatele_Obraty.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.odberatele_Obraty.sNAME, StatstikySestavy.odberatele_Obraty.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.odberatele_Obraty(), StatstikySestavy.odberatele_Obraty.sNAME, Key)
                    Exit Select
                    '<LSS:10#Odběratelé>
                Case "10" ' Odběratelé - Obraty
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.odberatele_Obraty_Vyvoj.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.odberatele_Obraty_Vyvoj.sNAME, StatstikySestavy.odberatele_Obraty_Vyvoj.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.odberatele_Obraty_Vyvoj(), StatstikySestavy.odberatele_Obraty_Vyvoj.sNAME, Key)
                    Exit Select
                    '<LSS:16#Telefony>
                Case "16"
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.telefony_PrehledHovoru.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.telefony_PrehledHovoru.sNAME, StatstikySestavy.telefony_PrehledHovoru.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.telefony_PrehledHovoru(), StatstikySestavy.telefony_PrehledHovoru.sNAME, Key)
                    Exit Select

                    '<LSS:1#Skladové>
                Case "1" ' Obraty z prodejů
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.Sklad_Prodeje.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.Sklad_Prodeje.sNAME, StatstikySestavy.Sklad_Prodeje.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.Sklad_Prodeje(), StatstikySestavy.Sklad_Prodeje.sNAME, Key)
                    Exit Select
                    '<LSS:15#Skladové>
                Case "15"
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.sklad_Vydeje.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.sklad_Vydeje.sNAME, StatstikySestavy.sklad_Vydeje.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.sklad_Vydeje(), StatstikySestavy.sklad_Vydeje.sNAME, Key)
                    Exit Select
                    '<LSS:8#Dodavatele>
                Case "8" ' dodavatele_Nakupy
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.dodavatele_Nakupy.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.dodavatele_Nakupy.sNAME, StatstikySestavy.dodavatele_Nakupy.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.dodavatele_Nakupy(), StatstikySestavy.dodavatele_Nakupy.sNAME, Key)
                    Exit Select
                    '<LSS:50#Personální>
                Case "50"
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.obrat_Zamestanci.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.obrat_Zamestanci.sNAME, StatstikySestavy.obrat_Zamestanci.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.obrat_Zamestanci(), StatstikySestavy.obrat_Zamestanci.sNAME, Key)
                    Exit Select
                    '<LSS:28#Skladové>
                Case "28" ' zisk_Obrat
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.obrat_Firma.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.obrat_Firma.sNAME, StatstikySestavy.obrat_Firma.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.obrat_Firma(), StatstikySestavy.obrat_Firma.sNAME, Key)
                    Exit Select

                    '<LSS:30#Telefony>
                Case "30" ' VytizeniLinek
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.telefony_VytizeniLinek.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.telefony_VytizeniLinek.sNAME, StatstikySestavy.telefony_VytizeniLinek.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.telefony_VytizeniLinek(), StatstikySestavy.telefony_VytizeniLinek.sNAME, Key)
                    Exit Select

                ' Cases 52 to 112 carry no marker comment above them, but they follow the same
                ' access-then-AddTab pattern with their own report controls.
                Case "52" ' sklad_Obratkovost
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.sklad_Obratkovost.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.sklad_Obratkovost.sNAME, StatstikySestavy.sklad_Obratkovost.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.sklad_Obratkovost(), StatstikySestavy.sklad_Obratkovost.sNAME, Key)
                    Exit Select
                Case "53" ' sklad_Obratkovost_Skupiny
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.sklad_Obratkovost_Skupiny.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.sklad_Obratkovost_Skupiny.sNAME, StatstikySestavy.sklad_Obratkovost_Skupiny.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.sklad_Obratkovost_Skupiny(), StatstikySestavy.sklad_Obratkovost_Skupiny.sNAME, Key)
                    Exit Select
                Case "63" ' telefony_PrihlaseniOperatori
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.telefony_PrihlaseniOperatori.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.telefony_PrihlaseniOperatori.sNAME, StatstikySestavy.telefony_PrihlaseniOperatori.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.telefony_PrihlaseniOperatori(), StatstikySestavy.telefony_PrihlaseniOperatori.sNAME, Key)
                    Exit Select
                Case "90" ' sklad_PrehledKosiku
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.sklad_PrehledKosiku.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.sklad_PrehledKosiku.sNAME, StatstikySestavy.sklad_PrehledKosiku.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.sklad_PrehledKosiku(), StatstikySestavy.sklad_PrehledKosiku.sNAME, Key)
                    Exit Select
                Case "105" ' sklad_Prodeje_Sluzby
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.sklad_Prodeje_Sluzby.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.sklad_Prodeje_Sluzby.sNAME, StatstikySestavy.sklad_Prodeje_Sluzby.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.sklad_Prodeje_Sluzby(), StatstikySestavy.sklad_Prodeje_Sluzby.sNAME, Key)
                    Exit Select
                Case "110" ' special_Prodeje_PL
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.special_Prodeje_PL.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.special_Prodeje_PL.sNAME, StatstikySestavy.special_Prodeje_PL.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.special_Prodeje_PL(), StatstikySestavy.special_Prodeje_PL.sNAME, Key)
                    Exit Select
                Case "111" ' special_ProdejeBezNC_PL
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.special_ProdejeBezNC_PL.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.special_ProdejeBezNC_PL.sNAME, StatstikySestavy.special_ProdejeBezNC_PL.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.special_ProdejeBezNC_PL(), StatstikySestavy.special_ProdejeBezNC_PL.sNAME, Key)
                    Exit Select
                Case "112" ' special_Objednavky_PL
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.special_Objednavky_PL.sGUID, Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.special_Objednavky_PL.sNAME, StatstikySestavy.special_Objednavky_PL.sNAME) Then Exit Sub
                    AddTab(New StatstikySestavy.special_Objednavky_PL(), StatstikySestavy.special_Objednavky_PL.sNAME, Key)
                    Exit Select
                Case "106"
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.sklad_Vydane_JineObdobi.sGUID(Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej), Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.sklad_Vydane_JineObdobi.sNAME(Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej), StatstikySestavy.sklad_Vydane_JineObdobi.sNAME(Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej)) Then Exit Sub
                    ' Report 106 opens the Vydej variant of the shared control, and 107 below
                    ' opens the Prijem variant. The tab caption comes from the same variant.
                    AddTab(New StatstikySestavy.sklad_Vydane_JineObdobi(Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej), StatstikySestavy.sklad_Vydane_JineObdobi.sNAME(Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej), Key)
                    Exit Select
                Case "107"
                    If Not Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(StatstikySestavy.sklad_Vydane_JineObdobi.sGUID(Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem), Core.NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessView, StatstikySestavy.sklad_Vydane_JineObdobi.sNAME(Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem), StatstikySestavy.sklad_Vydane_JineObdobi.sNAME(Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem)) Then Exit Sub
                    AddTab(New StatstikySestavy.sklad_Vydane_JineObdobi(Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem), StatstikySestavy.sklad_Vydane_JineObdobi.sNAME(Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem), Key)
            End Select
        Catch ex As Exception
            ' Errors from the access check, from building the control or from adding the tab go to
            ' the shared error handler together with this method's information, unlike the message
            ' box used in PopulateStatistics.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


End Class
