Namespace Settings.User
Partial Public Class UserInterface
    ''' <summary>Po uzavreni kosiku s polozkami k objednani nabidnout proforma dodaci list (016 BasketFinisher, frmFinishBasket).</summary>
    Public Shared Function ShowProformaDLDialog(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(30000290, IDUzivatel)
    End Function
End Class
End Namespace
