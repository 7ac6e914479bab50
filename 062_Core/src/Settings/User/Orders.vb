Namespace Settings.User
''' <summary>
''' Osobni nastaveni objednavek (GLOBAL_Setting_User): po prijeti objednavky z e-shopu ukazat jeji
''' dialog (hlavni okno 020). Nenastavene = ne.
''' </summary>
Public Class Orders
    Friend Const ID_ShowDialogOnEshopOrderReceived As Integer = 30000048

    Public Shared Function ShowDialogOnEshopOrderReceived(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(ID_ShowDialogOnEshopOrderReceived, IDUzivatel)
    End Function
End Class
End Namespace
