' Fills the list view lstGroups with two sections, one row per user group and one row per user,
' each shown with a blank icon. Every row gets three sub-item values keyed R1, R2 and R3, all set
' to False. The constructor stores the given ID and then builds the list through Nacist.
Imports Ixleza.Core.NET
Imports Core.NETCore.Database
Imports Core.NETCore.Users
Imports Core.NETCore.Logs
Imports Core.NETCore.Common

Public Class frmAdvancedReport_Rights
    ''' <summary>
    ''' Holds the ID passed to the constructor and stays -1 until then.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Clears items and groups before rebuilding, so a repeat call neither duplicates rows nor
    ''' re-adds the "Skupina" and "Uzivatel" group keys.
    ''' </summary>
    Private Sub Nacist()

        ' NASTAVENÍ SKUPIN
        lstGroups.Items.Clear()
        lstGroups.Groups.Clear()

        lstGroups.Groups.Add("Skupina", "Skupiny uživatelů")
        lstGroups.Groups.Add("Uzivatel", "Uživatelé")

        lstGroups.Groups("Skupina").Appearance.Image = Nothing
        lstGroups.Groups("Uzivatel").Appearance.Image = Nothing

        Dim SkupinyID As Collection = Core.NETCore.Users.Group.GetList()
        Dim cID As Integer
        Dim lItem As Infragistics.Win.UltraWinListView.UltraListViewItem
        ' The Collection is indexed from 1, so the loop runs from 1 to Count and is skipped when
        ' there are no groups.
        For cID = 1 To SkupinyID.Count
            lItem = New Infragistics.Win.UltraWinListView.UltraListViewItem
            lItem.Value = Core.NETCore.Users.Group.NazevSkupiny(CInt(SkupinyID(cID)))
            Me.lstGroups.Items.Add(lItem)
            ' The item joins its display group only after it has been added to lstGroups.
            lItem.Group = Me.lstGroups.Groups("Skupina")

            lItem.Appearance.Image = My.Resources.New_Blank

            ' R1 to R3 must exist as sub-item keys on the list, and each starts as False.
            lItem.SubItems.Item("R1").Value = False
            lItem.SubItems.Item("R2").Value = False
            lItem.SubItems.Item("R3").Value = False


        Next
        ' The user rows follow the same steps as the group rows, with names from JmenoUzivatele.
        Dim UsersID As Collection = Core.NETCore.Users.UI.GetList(Core.NETCore.Users.Enums.UserTypes.All, False, False)
        Dim lUItem As Infragistics.Win.UltraWinListView.UltraListViewItem
        For cID = 1 To UsersID.Count
            lUItem = New Infragistics.Win.UltraWinListView.UltraListViewItem
            lUItem.Value = Core.NETCore.Users.User.JmenoUzivatele(CInt(UsersID(cID)), "")
            Me.lstGroups.Items.Add(lUItem)
            lUItem.Group = Me.lstGroups.Groups("Uzivatel")

            lUItem.Appearance.Image = My.Resources.New_Blank

            lUItem.SubItems.Item("R1").Value = False
            lUItem.SubItems.Item("R2").Value = False
            lUItem.SubItems.Item("R3").Value = False
        Next


    End Sub

    Private Sub lstGroups_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstGroups.ItemSelectionChanged

    End Sub
    ''' <summary>
    ''' InitializeComponent must run before Nacist, because Nacist works with lstGroups.
    ''' </summary>
    Public Sub New(ByVal ID As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        iID = ID
        ' Add any initialization after the InitializeComponent() call.
        Nacist()
    End Sub

    Private Sub lstGroups_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstGroups.MouseDown

    End Sub
End Class
