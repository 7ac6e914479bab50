' Fills the messenger's recipient combo with a broadcast entry and the other active users. The
' combo is rebuilt from the database each time, and the previous selection is restored when its
' exact value is still present.
Namespace Komunikator
''' <summary>
''' Seznamy pro komunikator.
''' </summary>
Public Class UI
    ''' <summary>
    ''' Naplni vyber prijemce: prvni polozka "Všem" (ID -1), pak aktivni uzivatele krome
    ''' prihlaseneho. DataValue je "U_stav_ID" (stav 1 = prihlasen: ma relaci v
    ''' _Sysevents_Users); ID je treti cast.
    ''' </summary>
    Public Shared Sub GetOnlineUserList(ByVal Combo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' The selected value is captured before Clear, which discards the items.
        Dim Selected As Object = If(Combo.SelectedItem Is Nothing, Nothing, Combo.SelectedItem.DataValue)
        Combo.Items.Clear()
        ' State 0 and ID -1 mark the broadcast entry.
        Combo.Items.Add("U_0_-1", "Všem")
        Dim cm As New SqlCommand("SELECT v_UZIVATELE_Jmeno.ID, v_UZIVATELE_Jmeno.Uzivatel, " &
                                 "CASE WHEN EXISTS(SELECT * FROM _Sysevents_Users with (nolock) WHERE ID_Uzivatel=v_UZIVATELE_Jmeno.ID) THEN 1 ELSE 0 END as Stav " &
                                 "FROM v_UZIVATELE_Jmeno with (nolock) " &
                                 "WHERE isnull(v_UZIVATELE_Jmeno.Je_Uzivatel,0)=1 AND isnull(v_UZIVATELE_Jmeno.Je_Archivovan,0)=0 AND v_UZIVATELE_Jmeno.ID<>@User " &
                                 "ORDER BY v_UZIVATELE_Jmeno.Uzivatel", NETCore.Database.Connection)
        ' The signed-in user is excluded, so nobody can pick themselves.
        cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                ' Any Stav other than 1 becomes 0; a user with ID 42 who has a session gets
                ' "U_1_42".
                Combo.Items.Add("U_" & If(Val(rd("Stav") & "") = 1, 1, 0) & "_" & CInt(rd("ID")), Trim(rd("Uzivatel") & ""))
            End While
        Catch ex As Exception
            ' The error is reported, not rethrown, so the combo still ends up with "Všem" and any
            ' rows read before the failure.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(rd, cm)
        End Try
        Combo.SelectedIndex = 0
        ' The match compares whole strings. If user 42 logged off since the last fill, "U_1_42" is
        ' now "U_0_42", and the selection falls back to "Všem" at index 0.
        If Selected IsNot Nothing Then
            For i As Integer = 0 To Combo.Items.Count - 1
                If Equals(Combo.Items(i).DataValue, Selected) Then Combo.SelectedIndex = i
            Next
        End If
    End Sub
End Class
End Namespace
