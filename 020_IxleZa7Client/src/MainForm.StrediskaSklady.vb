' Builds and refreshes the main form's navigation popups for choosing a středisko and a sklad, and
' marks the ones the current session is on. Load_Strediska and Load_Sklady read records from the
' database and create one ButtonTool per record in the shared toolbarNavigation.Tools collection,
' keyed by ID plus "_STR" or "_SKL". They then place instances of those tools into the
' "pmStredisko" and "pmSklad" popups. For each top-level sklad, Load_Sklady calls NacistPodsklady
' to insert its level-2 children directly after it. Refresh_Stredisko and Refresh_Sklad update the
' header button texts and bold the tool that matches the session IDs; Refresh_Stredisko also
' applies the středisko's colour scheme.
Imports Ixleza.Controls
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Users
Imports System.Data.SqlClient

Partial Public Class MainForm
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm

#Region "MainForm Vip"

    ''' <summary>
    ''' Zakrýt/odkrýt navigační menu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetNavigationMenuVisibility()
        ' MainFormMenu1 and MainFormMenuPanel1 are kept in opposite visibility, so one of them
        ' shows at a time. The new menu state is stored in
        ' PersonalSettings.Setting.InterfaceMenuVisible.
        If Me.MainFormMenu1.Visible Then
            ' zakrít navigační menu
            Me.MainFormMenu1.Visible = False
            Me.MainFormMenuPanel1.Visible = True
            PersonalSettings.Setting.InterfaceMenuVisible = False
        Else
            ' zobrazit menu
            Me.MainFormMenu1.Visible = True
            Me.MainFormMenuPanel1.Visible = False
            PersonalSettings.Setting.InterfaceMenuVisible = True
        End If
    End Sub

    ''' <summary>
    ''' Info o aktuálním skladu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Refresh_Sklad()
        ' The button caption shows the session's sklad name. The warning stays visible while
        ' Warehouse.Sklady.JeHlavni reports that the session sklad is not a main one.
        btnSklad.Text = Warehouse.Sklady.Name(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
        If Warehouse.Sklady.JeHlavni(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) Then
            HideWarnInfo()
        Else
            ShowWarnInfo("POZOR" & vbCrLf & "Nejste na hlavním skladu.")
        End If
        ' Kontrola stromu PopupMenuToolu
        For Each t As ToolBase In toolbarNavigation.Tools
            ' The loop walks the root toolbarNavigation.Tools rather than the popup, so
            ' SharedProps changes reach every instance placed in pmSklad. The Like pattern limits
            ' it to keys ending in "_SKL". For example, with IDSklad 12, "12_SKL" gets bold and
            ' the arrow image, while "7_SKL" is reset to normal with no image.
            If t.Key Like "*_SKL" Then
                If t.Key = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & "_SKL" Then
                    t.SharedProps.AppearancesSmall.Appearance.FontData.Bold = DefaultableBoolean.True
                    t.SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Arow_Right_16
                Else
                    t.SharedProps.AppearancesSmall.Appearance.FontData.Bold = DefaultableBoolean.False
                    t.SharedProps.AppearancesSmall.Appearance.Image = Nothing
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Načítání všechny skladu.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Load_Sklady()
        Try
            Dim ptool As PopupMenuTool = toolbarNavigation.Tools("pmSklad")
            ' Clear removes only the popup's instances. The ButtonTools stay in the root
            ' collection, which is why the Exists checks below reuse them on a reload instead of
            ' creating them again.
            ptool.Tools.Clear() ' Pro vymazání položek předchozího oddělení z menu

            ' Načítání skladů (odečítá skladové středisko)
            Dim cmd As New SqlCommand("SELECT " & _
                                                  "    PROVOZOVNY_CIS_Sklady.ID, " & _
                                                  "           PROVOZOVNY_CIS_Sklady.Number, " & _
                                                  "           PROVOZOVNY_CIS_Sklady.Name as Nazev " & _
                                                  " FROM " & _
                                                  "      (SELECT * from PROVOZOVNY_Strediska_Sklady with (nolock) WHERE ID_Stredisko=@IDStredisko) PROVOZOVNY_Strediska_Sklady " & _
                                                  "           JOIN " & _
                                                  "           PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID = PROVOZOVNY_Strediska_Sklady.ID_Sklad " & _
                                                  " WHERE " & _
                                                  "     isnull(Archivace,0)=0 AND ID_Level=1" & _
                                                  " order by " & _
                                                  "  Number ", Database.Connection)
            ' The query returns non-archived level-1 sklady linked to the session's středisko
            ' through PROVOZOVNY_Strediska_Sklady, ordered by Number.
            cmd.Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            ' The Finally closes the reader and the command even if reading or building tools
            ' throws; the outer Catch then passes the error to ErrorHandler.
            Try
            While dr.Read
                ' A tool is created only the first time its ID appears. Its caption is a localized
                ' prefix followed by " [Number] Name", both trimmed; the & "" turns a DBNull value
                ' into an empty string before CStr runs.
                If Not toolbarNavigation.Tools.Exists(CStr(dr("ID")) & "_SKL") Then
                    Dim t As New ButtonTool(CStr(dr("ID")) & "_SKL")
                    t.SharedProps.Caption = Translator.LocalizedString(64) & " [" & Trim(CStr(dr("Number") & "")) & "] " & Trim(CStr(dr("Nazev") & ""))
                    toolbarNavigation.Tools.Add(t)
                End If
                ' Right after each sklad is added, NacistPodsklady appends its children within the
                ' same read loop, so each podsklad follows its parent in the popup.
                ptool.Tools.AddTool(CStr(dr("ID")) & "_SKL")

                ' Načítání dle parenta a ID_level = 2
                NacistPodsklady(CInt(dr("ID")), ptool)
            End While
            Finally
            ' Zavření db objektů
            Database.Close(dr, cmd)
            End Try

            ' An empty result still leaves one "-1_SKL" item in the popup, so the menu keeps an
            ' entry and its caption reports the situation, for example on a new database with
            ' nothing assigned.
            If ptool.Tools.Count = 0 Then
                ' Jestli nejsou žadné položky, je z důvodů nové databaze potřebí vytvořit aaspoň jedno položku pro návigaci
                ' A víceméně inforumje o situaci
                If Not toolbarNavigation.Tools.Exists("-1_SKL") Then
                    Dim t As New ButtonTool("-1_SKL")
                    t.SharedProps.Caption = Translator.LocalizedString(64) & " " & Translator.LocalizedString(65)
                    toolbarNavigation.Tools.Add(t)
                End If
                ptool.Tools.AddTool("-1_SKL")
            Else
                ' Aplikovat ikonu a boldfont 
                For i = 0 To ptool.Tools.Count - 1
                    ' aplikuje pro všechny položky pri najetí arow
                    ptool.Tools(i).SharedProps.AppearancesSmall.HotTrackAppearance.Image = My.Resources.Arow_Right_16
                    ' Val reads the leading number of the key, so "12_SKL" yields 12 and is
                    ' compared with the session's IDSklad. Every item gets the arrow as its
                    ' hot-track image, and the matching item also gets bold text and the arrow as
                    ' its normal image.
                    If Val(ptool.Tools(i).Key) = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad Then
                        ptool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        ptool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Arow_Right_16
                    Else
                        ptool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                        ptool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = Nothing
                    End If
                Next
            End If

            ' Vypsat položku pro nastaveni skladu
            If Not toolbarNavigation.Tools.Exists("setSklady") Then
                Dim t As New ButtonTool("setSklady")
                t.SharedProps.Caption = Translator.LocalizedString(66)
                toolbarNavigation.Tools.Add(t)
            End If
            ' The settings item is added after the sklad entries, and IsFirstInGroup draws a
            ' separator above it.
            ptool.Tools.AddTool("setSklady")
            ptool.Tools("setSklady").InstanceProps.IsFirstInGroup = True
            ptool.Tools("setSklady").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Options_16
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Funkce pro načtení podskladů
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NacistPodsklady(ByVal IDSklad As Integer, ByVal Tool As PopupMenuTool)
        Try
            ' Odečítá skladové středisko
            Dim cmd As New SqlCommand("SELECT " & _
                                                  "    PROVOZOVNY_CIS_Sklady.ID, " & _
                                                  "           PROVOZOVNY_CIS_Sklady.Number, " & _
                                                  "           PROVOZOVNY_CIS_Sklady.Name as Nazev , " & _
                                                  "           PROVOZOVNY_CIS_Sklady.Popis" & _
                                                  " FROM " & _
                                                  "      (SELECT * from PROVOZOVNY_Strediska_Sklady with (nolock) WHERE ID_Stredisko=@IDStredisko) PROVOZOVNY_Strediska_Sklady " & _
                                                  "           JOIN " & _
                                                  "           PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID = PROVOZOVNY_Strediska_Sklady.ID_Sklad " & _
                                                  " WHERE " & _
                                                  "     isnull(Archivace,0)=0 AND ID_Level=2 AND ID_Parent=@IDParent" & _
                                                  " order by " & _
                                                  "  Number ", Database.Connection)
            ' The filter matches Load_Sklady except that it selects level 2 rows whose ID_Parent
            ' equals the given sklad ID, still restricted to the session's středisko.
            cmd.Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            cmd.Parameters.AddWithValue("@IDParent", IDSklad)

            Dim dr As SqlDataReader = cmd.ExecuteReader
            Try
            While dr.Read
                ' Child tools use the same "_SKL" key pattern as top-level sklady, so
                ' Refresh_Sklad and the Val comparison handle both the same way; only the
                ' localized caption prefix differs.
                If Not toolbarNavigation.Tools.Exists(CStr(dr("ID")) & "_SKL") Then
                    Dim t As New ButtonTool(CStr(dr("ID")) & "_SKL")
                    t.SharedProps.Caption = Translator.LocalizedString(67) & " [" & Trim(CStr(dr("Number") & "")) & "] " & Trim(CStr(dr("Nazev") & ""))
                    toolbarNavigation.Tools.Add(t)
                End If
                Tool.Tools.AddTool(CStr(dr("ID")) & "_SKL")
            End While
            Finally
            ' Zavření db objektů
            Database.Close(dr, cmd)
            End Try
            ' Aplikovat ikonu a boldfont 
            For i = 0 To Tool.Tools.Count - 1
                ' aplikuje pro všechny položky pri najetí arow
                Tool.Tools(i).SharedProps.AppearancesSmall.HotTrackAppearance.Image = My.Resources.Arow_Right_16
                ' This pass restyles every item already in the popup, including parents added
                ' earlier, on each call. Load_Sklady's own pass, run after the read loop, sets the
                ' final state.
                If Val(Tool.Tools(i).Key) = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad Then
                    Tool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    Tool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Arow_Right_16
                Else
                    Tool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    Tool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = Nothing
                End If
            Next
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Info o aktuálním stredisku
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Refresh_Stredisko()
        ' The caption has the form "(number) name" for the session's středisko, taken from
        ' Strediska.Stredisko.
        btnStredisko.Text = "(" & Strediska.Stredisko.CisloStrediska(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko) & ") " & Strediska.Stredisko.Nazev(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, False)
        ' musim tady menit i loobu boje (23.09.2013)

        ' Kontrola stromu PopupMenuToolu
        For Each t As ToolBase In toolbarNavigation.Tools
            ' This uses the same highlighting scheme as Refresh_Sklad, applied to keys ending in
            ' "_STR" and compared against IDStredisko.
            If t.Key Like "*_STR" Then
                If t.Key = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "_STR" Then
                    t.SharedProps.AppearancesSmall.Appearance.FontData.Bold = DefaultableBoolean.True
                    t.SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Arow_Right_16
                Else
                    t.SharedProps.AppearancesSmall.Appearance.FontData.Bold = DefaultableBoolean.False
                    t.SharedProps.AppearancesSmall.Appearance.Image = Nothing
                End If
            End If
        Next

        '' naformatovat boje
        Dim Scheme As Strediska.UI.BranchColorSchemeInfo = Strediska.UI.BranchScheme(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        ' The scheme comes from Strediska.UI.BranchScheme for the session's středisko. BgColor1
        ' and BgColor2 form the header's background gradient, and FoColor sets the text colour of
        ' the header label and buttons.
        pnSmallHeader.Appearance.BackColor = Scheme.BgColor1
        pnSmallHeader.Appearance.BackColor2 = Scheme.BgColor2
        pnSmallHeader.Appearance.ForeColor = Scheme.FoColor

        lblCaption.Appearance.ForeColor = Scheme.FoColor
        lblCallCenter.Appearance.ForeColor = Scheme.FoColor
        btnStredisko.Appearance.ForeColor = Scheme.FoColor
        btnSklad.Appearance.ForeColor = Scheme.FoColor
        btnUzivatel.Appearance.ForeColor = Scheme.FoColor

        ' The same SplitterBg1/SplitterBg2 pair is applied to all three splitters so they match
        ' the header scheme.
        MenuSplitterV2.PanelColor1 = Scheme.SplitterBg1
        MenuSplitterV2.PanelColor2 = Scheme.SplitterBg2
        MenuSplitterV6.PanelColor1 = Scheme.SplitterBg1
        MenuSplitterV6.PanelColor2 = Scheme.SplitterBg2
        MenuSplitterV7.PanelColor1 = Scheme.SplitterBg1
        MenuSplitterV7.PanelColor2 = Scheme.SplitterBg2
    End Sub

    ''' <summary>
    ''' Načtení všech středisek.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Load_Strediska()
        Try
            Dim ptool As PopupMenuTool = toolbarNavigation.Tools("pmStredisko")
            ptool.Tools.Clear() ' Pro vymazání položek předchozího oddělení z menu

            ' Načítání středisek
            Dim cmd As New SqlCommand("SELECT ID,Number,Nazev from PROVOZOVNY_CIS_Strediska with (nolock)  order by Number", Database.Connection)
            ' Unlike the sklad query, this one lists all rows of PROVOZOVNY_CIS_Strediska, with no
            ' archive, level or session filter.
            Dim dr As SqlDataReader = cmd.ExecuteReader
            Try
            While dr.Read
                ' Tools are reused across reloads through the Exists check. The caption is a
                ' localized prefix, ": [Number] ", and the trimmed name.
                If Not toolbarNavigation.Tools.Exists(CStr(dr("ID")) & "_STR") Then
                    Dim t As New ButtonTool(CStr(dr("ID")) & "_STR")
                    t.SharedProps.Caption = Translator.LocalizedString(3) & ": [" & Trim(CStr(dr("Number") & "")) & "] " & Trim(CStr(dr("Nazev") & ""))
                    toolbarNavigation.Tools.Add(t)
                End If
                ptool.Tools.AddTool(CStr(dr("ID")) & "_STR")
            End While
            Finally
            ' Zavření db objektů
            Database.Close(dr, cmd)
            End Try

            ' As with sklady, an empty list gets a "-1_STR" placeholder. Its caption joins the two
            ' localized strings with no separator between them.
            If ptool.Tools.Count = 0 Then
                ' Jestli nejsou žadné položky, je z důvodů nové databaze potřebí vytvořit aaspoň jedno položku pro návigaci
                ' A víceméně inforumje o situaci
                If Not toolbarNavigation.Tools.Exists("-1_STR") Then
                    Dim t As New ButtonTool("-1_STR")
                    t.SharedProps.Caption = Translator.LocalizedString(3) & Translator.LocalizedString(62)
                    toolbarNavigation.Tools.Add(t)
                End If
                ptool.Tools.AddTool("-1_STR")
            Else
                ' Aplikovat ikonu a boldfont 
                For i = 0 To ptool.Tools.Count - 1
                    ' aplikuje pro všechny položky pri najetí arow
                    ptool.Tools(i).SharedProps.AppearancesSmall.HotTrackAppearance.Image = My.Resources.Arow_Right_16
                    ' For example, key "5_STR" gives Val 5; it is bolded and given the arrow when
                    ' the session's IDStredisko is 5.
                    If Val(ptool.Tools(i).Key) = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then
                        ptool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        ptool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Arow_Right_16
                    Else
                        ptool.Tools(i).SharedProps.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                        ptool.Tools(i).SharedProps.AppearancesSmall.Appearance.Image = Nothing
                    End If
                Next
            End If

            ' Vypsat položku pro nastaveni stredisek
            If Not toolbarNavigation.Tools.Exists("setStrediska") Then
                Dim t As New ButtonTool("setStrediska")
                t.SharedProps.Caption = Translator.LocalizedString(63)
                toolbarNavigation.Tools.Add(t)
            End If
            ' The settings entry is appended after the list and separated from it by
            ' IsFirstInGroup, and it gets the options icon.
            ptool.Tools.AddTool("setStrediska")
            ptool.Tools("setStrediska").InstanceProps.IsFirstInGroup = True
            ptool.Tools("setStrediska").SharedProps.AppearancesSmall.Appearance.Image = My.Resources.Options_16
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Na naklikane tlacitka pro mapovani v PopupMenu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTlacitka()

    End Sub

#End Region

End Class
