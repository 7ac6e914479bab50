''' <summary>
''' Loads the current user's saved favorite entries into the list and opens the matching module when
''' an entry is double-clicked. InitControl clears the list, then reads rows in SortIndex order,
''' showing the custom name when one is set and otherwise the group and name joined by " : ". The
''' same reload runs when a private logout event arrives. The button opens a separate manager form
''' modally.
''' </summary>
Public Class ctlFavoritesV9
    Public Sub InitControl()
        Me.lstFavorites.Items.Clear()
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT   Klic, case when LEN (isnull(VlastniNazev,'')) > 0 then VlastniNazev Else Skupina + ' : ' + Nazev end as Nazev " & _
                                                                 "     FROM       GLOBAL_Nabidka_Favorites " & _
                                                                 "WHERE    GLOBAL_Nabidka_Favorites.ID_Uzivatel=@ID_Uzivatel AND Klic is not null and klic != '' ORDER BY SortIndex", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Uzivatel", CStr(Core.CurrentConnection.mdCurrent.User.ID))
        Dim datRead As SqlClient.SqlDataReader = cmd.ExecuteReader()
        Try
        Do While datRead.Read
            ' When the same key appears in more than one row, only the first row is kept, because
            ' the key is also the list item's key.
            If Not Me.lstFavorites.Items.Exists(datRead("Klic")) Then
                Dim itmX As New Infragistics.Win.UltraWinListView.UltraListViewItem(CStr(datRead("Klic")))
                itmX.Value = Trim(datRead("Nazev") & "")
                Me.lstFavorites.Items.Add(itmX)
            End If
        Loop
        Finally
        ' This runs even if reading fails, so the reader and command are always closed.
        Core.NETCore.Database.Close(datRead, cmd)
        End Try
    End Sub

    Private Sub lstFavorites_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstFavorites.ItemDoubleClick
        ' The item key holds the Klic value from the query, and it is passed as the module to run.
        Core.NETCore.UserInterface.MainForm.GetNew.RunModule(e.Item.Key)
    End Sub

    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf EventsPrivate_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub

    Private Sub EventsPrivate_NewPrivateEvent(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        ' Events that arrive after the control is disposed are ignored, so the list is never
        ' touched once it is gone.
        If Me.IsDisposed Then Exit Sub
        Select Case IDEvent
            Case Core.NETCore.Events.Enums.EventsPrivate.LOGIN_LogOut
                Call InitControl()
        End Select
    End Sub

    Private Sub IFormButton1_Click(sender As System.Object, e As System.EventArgs) Handles IFormButton1.Click
        Dim frm As New frmFavoritesManager
        frm.ShowDialog()
        ' The form is disposed once the modal dialog closes, and the list is not reloaded here.
        frm.Dispose()
    End Sub
End Class
