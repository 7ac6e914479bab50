''' <summary>
''' Rozpis vypoctu prodejni ceny produktu pro zakaznika a prijemce (016 seznam produktu, tlacitko
''' vypoctu ceny): ceny, slevy a nastaveni, jak je vratil vypocet ceny zakaznika.
''' </summary>
Public Class frmPriceInfo
    Inherits Form

    Private ReadOnly Seznam As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

    Public Sub New(ByVal IDProdukt As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer)
        Text = "Výpočet ceny - " & NETCore.Produkty.Produkt.KodProduktu(IDProdukt)
        Width = 520
        Height = 560
        StartPosition = FormStartPosition.CenterParent
        Seznam.Columns.Add("Položka", 240)
        Seznam.Columns.Add("Hodnota", 240)
        Controls.Add(Seznam)
        Dim Cena = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(IDKontakt, IDPrijemce, IDProdukt, False)
        For Each p In Cena.GetType.GetProperties
            If p.GetIndexParameters.Length > 0 OrElse Not p.CanRead Then Continue For
            Dim v As Object = p.GetValue(Cena, Nothing)
            If v Is Nothing OrElse TypeOf v Is ICollection Then Continue For
            Seznam.Items.Add(New ListViewItem({p.Name, v.ToString}))
        Next
    End Sub
End Class
