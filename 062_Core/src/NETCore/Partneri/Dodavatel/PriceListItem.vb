' Holds one row of a customer price list, either a group or a product, and turns it into a
' semicolon-separated text line whose columns follow ComaDelimitedStringHeader. The group
' constructor fills the shared fields. The product constructor runs it first and then adds the
' product-only fields, so a group row keeps IDProdukt -1 and empty product texts. Neither
' constructor sets Cena, yet ComaDelimitedString reads its members.
Namespace NETCore.Partneri.Dodavatel
''' <summary>Jedna polozka exportovaneho ceniku (skupina nebo produkt) s cenou pro zakaznika; radek CSV.</summary>
Public Class PriceListItem
    ''' <summary>
    ''' -1 marks a group row; only the product constructor replaces it.
    ''' </summary>
    Public IDProdukt As Integer = -1
    Public IDSkupina As Integer
    Public CisloProduktu As String = ""
    Public CisloSkupiny As String = ""
    Public MJSkladem As Double
    Public Nazev As String = ""
    Public Vyrobce As String = ""
    Public Dodavatel As String = ""
    Public Sortiment As String = ""
    Public ProduktSkupina As String = ""
    Public Poznamka As String = ""
    Public OwnBrandID As Integer
    Public BrandGroup As String = ""
    Public Cena As InterfaceDefinition.RALMETEC.CatalogItemPrice

    Public Sub New(ByVal IDSkupina As Integer, ByVal CisloSkupiny As String, ByVal MJSkladem As Double, ByVal Nazev As String, ByVal Vyrobce As String, ByVal Sortiment As String, ByVal ProduktSkupina As String, ByVal BrandGroup As String)
        Me.IDSkupina = IDSkupina : Me.CisloSkupiny = CisloSkupiny : Me.MJSkladem = MJSkladem : Me.Nazev = Nazev
        Me.Vyrobce = Vyrobce : Me.Sortiment = Sortiment : Me.ProduktSkupina = ProduktSkupina : Me.BrandGroup = BrandGroup
    End Sub

    Public Sub New(ByVal IDProdukt As Integer, ByVal IDSkupina As Integer, ByVal CisloProduktu As String, ByVal CisloSkupiny As String, ByVal MJSkladem As Double, ByVal Nazev As String, ByVal Vyrobce As String,
                   ByVal Dodavatel As String, ByVal Sortiment As String, ByVal ProduktSkupina As String, ByVal Poznamka As String, ByVal OwnBrandID As Integer, ByVal BrandGroup As String)
        Me.New(IDSkupina, CisloSkupiny, MJSkladem, Nazev, Vyrobce, Sortiment, ProduktSkupina, BrandGroup)
        Me.IDProdukt = IDProdukt : Me.CisloProduktu = CisloProduktu : Me.Dodavatel = Dodavatel : Me.Poznamka = Poznamka : Me.OwnBrandID = OwnBrandID
    End Sub

    Public Shared ReadOnly Property ComaDelimitedStringHeader As String
        Get
            ' Thirteen columns in the same order as the values in ComaDelimitedString: Skupina
            ' carries ProduktSkupina, Skladem carries MJSkladem and Rabat carries RabatCelkem.
            Return "CisloSkupiny;CisloProduktu;Nazev;Vyrobce;Dodavatel;Sortiment;Skupina;Skladem;CenaPultova;CenaProdejni;Rabat;Priplatky;BrandGroup"
        End Get
    End Property

    Public ReadOnly Property ComaDelimitedString As String
        Get
            ' Numbers go through CStr, which uses the current culture's format, so 1.5 may become
            ' "1,5". IDProdukt, IDSkupina, Poznamka and OwnBrandID are not exported.
            Return String.Join(";", {CisloSkupiny, CisloProduktu, Nazev, Vyrobce, Dodavatel, Sortiment, ProduktSkupina, CStr(MJSkladem),
                                     CStr(Cena.CenaPultova), CStr(Cena.CenaProdejni), CStr(Cena.RabatCelkem), CStr(Cena.PriplatkyPrint), BrandGroup})
        End Get
    End Property
End Class
End Namespace
