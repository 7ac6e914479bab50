' Loads the current user's favorite menu entries from the database into the first group of the
' UBFav explorer bar, and runs the matching module when an item is clicked. initfavorites clears
' and rebuilds the group, so it can be called again at any time. It runs again when the private
' event Basket_Deleted_Empty arrives, and that listener is unhooked and disposed with the form.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinExplorerBar
Imports Ixleza.Controls
Imports Core
Public Class MainFormFavorites
    Sub initfavorites()
        UBFav.Groups(0).Items.Clear()
        ' The caption falls back to "Skupina : Nazev" when VlastniNazev is null or empty, and rows
        ' without a Klic are dropped because Klic becomes the item key.
        Dim cmd As New SqlCommand("SELECT " _
                & "   Klic, case when LEN (isnull(VlastniNazev,'')) > 0 then VlastniNazev Else Skupina + ' : ' + Nazev end as Nazev, BeginGroup, Popis " _
                & "     FROM " _
                & "      GLOBAL_Nabidka_Favorites " _
                & "WHERE " _
                & "    GLOBAL_Nabidka_Favorites.ID_Uzivatel=@ID_Uzivatel AND Klic is not null and klic != '' " _
                & "ORDER BY " _
                & "SortIndex", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Uzivatel", CurrentConnection.mdCurrent.User.ID)


        Dim reader As SqlDataReader = cmd.ExecuteReader
        Try
        While reader.Read
            ' A null BeginGroup becomes "", which Val turns into 0. The separator key is prefixed
            ' with "SEP_" so it does not clash with the item's own key.
            If Val(reader("BeginGroup") & "") = 1 AndAlso Not Me.UBFav.Groups(0).Items.Exists("SEP_" & CStr(reader("Klic"))) Then
                Dim uei As UltraExplorerBarItem = Me.UBFav.Groups(0).Items.Add("SEP_" & CStr(reader("Klic")), Trim(reader("Nazev") & ""))
                uei.Settings.Style = ItemStyle.SeparatorWithText
                uei.Settings.AppearancesLarge.Appearance.ForeColor = Color.DarkGray
            End If

            ' If a key repeats, only its first row in SortIndex order is kept.
            If Not Me.UBFav.Groups(0).Items.Exists(CStr(reader("Klic"))) Then
                Me.UBFav.Groups(0).Items.Add(CStr(reader("Klic")), Trim(reader("Nazev") & ""))
                Me.UBFav.Groups(0).Items(CStr(reader("Klic"))).ToolTipText = Trim(reader("Popis") & "")
            End If

        End While
        Finally
        ' Sits in Finally so the reader and command reach Close even if reading throws.
        Core.NETCore.Database.Close(reader, cmd)
        End Try
    End Sub

    Private Sub UltraExplorerBar2_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UBFav.ItemClick
        Core.NETCore.UserInterface.MainForm.GetNew.RunModule(e.Item.Key)
    End Sub

#Region " Eventy-sluchace"
    Private WithEvents SystemEvents As New NETCore.Events.FormPrivateEventsHandler(True)

    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf EventsPrivate_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub

    Private Sub EventsPrivate_NewPrivateEvent(ByVal IDEvent As NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        ' Events can still arrive after disposal, and this check keeps a disposed form from being
        ' rebuilt.
        If Me.IsDisposed Then Exit Sub

        Select Case IDEvent
            Case Is = NETCore.Events.Enums.EventsPrivate.Basket_Deleted_Empty
                initfavorites()
        End Select
    End Sub
#End Region
End Class
