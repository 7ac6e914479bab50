Namespace Settings.User
Partial Public Class UserInterface
    ''' <summary>Po uzavreni kosiku s polozkami k objednani nabidnout proforma dodaci list (016 BasketFinisher, frmFinishBasket).</summary>
    Public Shared Function ShowProformaDLDialog(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(30000290, IDUzivatel)
    End Function
End Class

Partial Public Class ConatactCenter
    ''' <summary>Pri uzavreni kosiku do objednavky tisknout predexpedicni prikaz (016 frmFinishBasket).</summary>
    Public Shared Function TisknoutPredexpedici(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(30000291, IDUzivatel)
    End Function
End Class
End Namespace
