' Reads one user's list of phone extensions to show, in display order, from the per-user settings
' table. It first calls VerifySetID for this setting with an empty default, then reads the stored
' text and splits it on semicolons into a VisibleExtensionItems collection.
Namespace Settings.User
''' <summary>
''' Osobni nastaveni telefonni ustredny (GLOBAL_Setting_User): klapky, ktere uzivatel vidi v panelu
''' linek, oddelene strednikem v poradi zobrazeni. Nenastavene = vsechny.
''' </summary>
Public Class PBX
    Friend Const SETID_VisiblePhoneExtensions As Integer = 30000140

    Public Shared ReadOnly Property VisiblePhoneExtensions(ByVal IDUzivatel As Integer) As Core.PBX.VisibleExtensionItems
        Get
            Core.[Shared].Service.VerifySetID(SETID_VisiblePhoneExtensions, IDUzivatel, "")
            Dim cm As New SqlCommand("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", NETCore.Database.Connection)
            cm.Parameters.AddWithValue("@ID", SETID_VisiblePhoneExtensions)
            cm.Parameters.AddWithValue("@User", IDUzivatel)
            Dim Items As New Core.PBX.VisibleExtensionItems
            Try
                Dim Poradi As Integer = 0
                ' Appending "" turns a null or DBNull result into an empty string, so a missing
                ' value gives an empty collection. For example, " 12;;15" gives extension 12 with
                ' order 1 and extension 15 with order 2.
                For Each Klapka As String In Split(cm.ExecuteScalar & "", ";")
                    ' Blank and repeated entries are skipped before Poradi is increased, so
                    ' skipped entries use up no order number.
                    If Trim(Klapka) = "" OrElse Items.Contains(Trim(Klapka)) Then Continue For
                    Poradi += 1
                    Items.Add(New Core.PBX.VisibleExtensionItem With {.Extension = Trim(Klapka), .ExtensionSortOrder = Poradi})
                Next
            Finally
                ' The close is in Finally, so the command is closed even if the query or the
                ' parsing throws.
                NETCore.Database.Close(cm)
            End Try
            Return Items
        End Get
    End Property
End Class
End Namespace
