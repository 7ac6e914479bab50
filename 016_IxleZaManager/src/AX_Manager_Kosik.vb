''' <summary>
''' Kosik kontaktniho centra (frmContactCenter.AX_Manager_Kosik1): drzi zakaznika a jeho prijemce,
''' objednatele, dopravu a vozidlo, pridava polozky do SKLAD_Kosik a ukazuje je v seznamu ctlKosik.
''' </summary>
Public Class AX_Manager_Kosik
    Inherits System.Windows.Forms.UserControl

    ''' <summary>Kosik byl uzavren (doklad vystaven); kontaktni centrum podle nastaveni vymaze partnera.</summary>
    Public Event OnCloseBasket()

    Private WithEvents Seznam As New ctlKosik With {.Dock = DockStyle.Fill}
    Private WithEvents btnUzavrit As New Button With {.Name = "btnUzavrit", .Text = "Uzavřít košík", .Dock = DockStyle.Top}

    Public Property IDObjednatel As Integer = -1
    Public Property IDPrijemce As Integer = -1
    Public Property IDDoprava As Integer = -1
    Public Property IDVozidlo As Integer = -1
    Public Property IsInitialized As Boolean = False
    Public Property ZobrazitVsechnaStrediska As Boolean = False
    Public Property ProductListInterface As Core.Settings.User.ConatactCenter.EProductListInterface = Core.Settings.User.ConatactCenter.EProductListInterface.Compact

    Public Property IDPartner As Integer
        Get
            Return Seznam.IDPartner
        End Get
        Set(ByVal value As Integer)
            Seznam.IDPartner = value
        End Set
    End Property

    Public Sub New()
        Controls.Add(Seznam)
        Controls.Add(btnUzavrit)
    End Sub

    ''' <summary>
    ''' Prida produkt (skupinu) zakaznikovi do kosiku na dnesek; vrati ID polozky, -1 kdyz nic nepridal
    ''' (kosik jeste neni pripraven nebo produkt neexistuje). S PevnaCena se ulozi predane ceny a rabat.
    ''' </summary>
    Public Function Add(ByVal IDProdukt As Integer, ByVal Mnozstvi As Double, ByVal IDAkce As Integer, ByVal IDSklad As Integer, ByVal PevnaCena As Boolean,
                        ByVal CenaPultova As Double, ByVal CenaProdejni As Double, ByVal Rabat As Double) As Integer
        If Not IsInitialized OrElse IDProdukt <= 0 Then Return -1
        ' Skupina z hledani (ne produkt): produkt dodavatele a jeho cenu vybere seznam produktu.
        If Not PevnaCena AndAlso Not Core.NETCore.Produkty.UI.IsSubProduct(IDProdukt) Then
            Dim Seznam As IListProducts = If(ProductListInterface = Core.Settings.User.ConatactCenter.EProductListInterface.Compact, CType(New frmListProducts, IListProducts), New GetPodProdukt)
            Try
                Seznam.NewExternalInit(IDPartner, IDPrijemce, IDProdukt, IIf(IDSklad > 0, IDSklad, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad), IIf(Mnozstvi > 0, Mnozstvi, 1), -1, "")
                If Seznam.ShowDialog(Me.ParentForm) <> DialogResult.OK OrElse Seznam.extIDPodprodukt <= 0 Then Return -1
                IDProdukt = Seznam.extIDPodprodukt
                If Seznam.extPrice IsNot Nothing Then
                    PevnaCena = True
                    CenaPultova = Seznam.extPrice.CenaPultovaCizi
                    CenaProdejni = Seznam.extPrice.CenaProdejniCizi
                    Rabat = Seznam.extPrice.RabatCelkem
                End If
            Finally
                CType(Seznam, Form).Dispose()
            End Try
        End If
        Using cn = Core.NETCore.Database.Connection, cm As New SqlClient.SqlCommand(
            "INSERT INTO SKLAD_Kosik (ID_Produkt, ID_Zakaznik, ID_Uzivatel, ID_Stredisko, ID_Sklad, ID_Akce, Datum, Mnozstvi_Pozadavek, Cena_MJ_Pult, Cena_MJ, Cena_MJ_Pult_Cizi, Cena_MJ_Cizi, Rabat_Zakladni, Rabat_Dodatecny, IS_Deleted, ID_Stav, ID_Mena) " &
            "SELECT ID, @Zakaznik, @Uzivatel, @Stredisko, @Sklad, @Akce, getdate(), @Mnozstvi, @Pult, @Prodejni, @Pult, @Prodejni, @Rabat, 0, 0, 1, @Mena FROM SKLAD_Produkty WHERE ID=@Produkt; SELECT SCOPE_IDENTITY()", cn)
            With Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
                cm.Parameters.AddWithValue("@Stredisko", .IDStredisko)
                cm.Parameters.AddWithValue("@Sklad", IIf(IDSklad > 0, IDSklad, .IDSklad))
            End With
            cm.Parameters.AddWithValue("@Produkt", IDProdukt)
            cm.Parameters.AddWithValue("@Zakaznik", IDPartner)
            cm.Parameters.AddWithValue("@Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Akce", IDAkce)
            cm.Parameters.AddWithValue("@Mena", Core.NETCore.Partneri.Partner.IDCurrency(IDPartner))
            cm.Parameters.AddWithValue("@Mnozstvi", IIf(Mnozstvi > 0, Mnozstvi, 1))
            cm.Parameters.AddWithValue("@Pult", IIf(PevnaCena, CenaPultova, 0))
            cm.Parameters.AddWithValue("@Prodejni", IIf(PevnaCena, CenaProdejni, 0))
            cm.Parameters.AddWithValue("@Rabat", IIf(PevnaCena, Rabat, 0))
            Dim r = cm.ExecuteScalar()
            If r Is Nothing OrElse IsDBNull(r) Then Return -1
            Return CInt(r)
        End Using
    End Function

    ''' <summary>Nacte polozky zakaznika (den DnyNazpet zpet nebo Datum).</summary>
    Public Sub Nacist(Optional ByVal DnyNazpet As Integer = 0, Optional ByVal Datum As String = "", Optional ByVal ShowDeleted As Boolean = False)
        If Not IsInitialized Then Return
        Seznam.Nacist(DnyNazpet, Datum, ShowDeleted)
    End Sub

    ''' <summary>
    ''' Uzavre kosik zakaznika: BasketFinisher s dialogem frmFinishBasket (vsechny polozky kosiku), po
    ''' uzavreni nacte seznam znovu a ohlasi OnCloseBasket.
    ''' </summary>
    Private Sub btnUzavrit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUzavrit.Click
        If Not IsInitialized OrElse IDPartner <= 0 Then Return
        Dim Finisher As New BasketFinisher(IDPartner, If(IDPrijemce > 0, IDPrijemce, IDPartner), IDDoprava, TryCast(FindForm(), Ixleza.Controls.IForm), True)
        If Finisher.CloseBasket(New List(Of Integer)) Then
            Nacist(0, "", False)
            RaiseEvent OnCloseBasket()
        End If
    End Sub

End Class
