Namespace Settings.User
Partial Public Class ConatactCenter
    ''' <summary>Pri uzavreni kosiku do objednavky tisknout predexpedicni prikaz (016 frmFinishBasket).</summary>
    Public Shared Function TisknoutPredexpedici(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(30000291, IDUzivatel)
    End Function
End Class
End Namespace
