' Exposes per-customer e-shop settings as shared properties indexed by customer ID. Each property
' reads and writes one named column through the imported Partner alias. Flag settings are read
' with Partner.Priznak and numeric ones with Partner.Cislo, and every setter writes with
' Partner.Nastavit under the same column name as its getter. The list methods fill Infragistics
' combo boxes with translated option texts whose item values are the numbers these settings hold,
' then select the given value. CustomerAdvancedServices follows the same pattern for advanced
' services.
Imports Partner = Core.NETCore.Partneri.Partner

Namespace NETCore.Eshop.Configuration
    ''' <summary>Nastaveni e-shopu pro zakaznika (sloupce SYSTEM_Kontakty).</summary>
    Public Class Customer

        ''' <summary>
        ''' The getter and setter use the same column string. If one were changed alone, they would
        ''' read and write different columns.
        ''' </summary>
        Public Shared Property Eshop_EnableChildRegistration(ByVal ID As Integer) As Boolean
            Get
                Return Partner.Priznak(ID, "Eshop_EnableChildRegistration")
            End Get
            Set(ByVal Value As Boolean)
                Partner.Nastavit(ID, "Eshop_EnableChildRegistration", Value)
            End Set
        End Property

        Public Shared Property Eshop_IndividualZamykaniUctu(ByVal ID As Integer) As Boolean
            Get
                Return Partner.Priznak(ID, "Eshop_IndividualZamykaniUctu")
            End Get
            Set(ByVal Value As Boolean)
                Partner.Nastavit(ID, "Eshop_IndividualZamykaniUctu", Value)
            End Set
        End Property

        ''' <summary>
        ''' This is an integer setting kept in its own column, separate from the flag above.
        ''' </summary>
        Public Shared Property Eshop_IndividualZamykaniUctu_PocetHledani(ByVal ID As Integer) As Integer
            Get
                ' Cislo reads the column as an integer, where the flag properties use Priznak.
                Return Partner.Cislo(ID, "Eshop_IndividualZamykaniUctu_PocetHledani")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Eshop_IndividualZamykaniUctu_PocetHledani", Value)
            End Set
        End Property

        Public Shared Property Eshop_ViewBonusInfo(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Eshop_ViewBonusInfo")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Eshop_ViewBonusInfo", Value)
            End Set
        End Property

        Public Shared Property Eshop_ViewDiscount(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Eshop_ViewDiscount")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Eshop_ViewDiscount", Value)
            End Set
        End Property

        Public Shared Property Eshop_ViewInvoices(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Eshop_ViewInvoices")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Eshop_ViewInvoices", Value)
            End Set
        End Property

        Public Shared Property Eshop_ViewMechanicalItemsDetail(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Eshop_ViewMechanicalItemsDetail")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Eshop_ViewMechanicalItemsDetail", Value)
            End Set
        End Property

        Public Shared Property Eshop_ViewOrders(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Eshop_ViewOrders")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Eshop_ViewOrders", Value)
            End Set
        End Property

        Public Shared Property Eshop_ViewSellInfo(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Eshop_ViewSellInfo")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Eshop_ViewSellInfo", Value)
            End Set
        End Property

        Public Shared Property Eshop_ZablokovatDenniSlevy(ByVal ID As Integer) As Boolean
            Get
                Return Partner.Priznak(ID, "Eshop_ZablokovatDenniSlevy")
            End Get
            Set(ByVal Value As Boolean)
                Partner.Nastavit(ID, "Eshop_ZablokovatDenniSlevy", Value)
            End Set
        End Property

        Public Shared Property Eshop_ZobrazitCislaSkupin(ByVal ID As Integer) As Boolean
            Get
                Return Partner.Priznak(ID, "Eshop_ZobrazitCislaSkupin")
            End Get
            Set(ByVal Value As Boolean)
                Partner.Nastavit(ID, "Eshop_ZobrazitCislaSkupin", Value)
            End Set
        End Property

        Public Shared Property Eshop_ZpetneListyRights(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Eshop_ZpetneListyRights")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Eshop_ZpetneListyRights", Value)
            End Set
        End Property

        Public Shared Property ViewTypeStock(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "ViewTypeStock")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "ViewTypeStock", Value)
            End Set
        End Property

        ''' <summary>Zda e-shop zakaznikovi zobrazi zalozku (0 ano, 1 ne, 2 jen hlavnimu uctu).</summary>
        Public Shared Sub LoadList_TabViewTypes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
            ' Values come from text position: 0 show, 1 hide, 2 main account only. Reordering
            ' these texts would change what stored numbers mean.
            Naplnit(Cbo, Selected, "Zobrazit", "Skrýt", "Jen hlavnímu účtu")
        End Sub

        ''' <summary>Jak e-shop ukaze stav skladu.</summary>
        Public Shared Sub LoadList_StockViewTypes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
            ' Values by position: 0 quantity, 1 in stock or not in stock, 2 not shown.
            Naplnit(Cbo, Selected, "Množství", "Skladem / není skladem", "Nezobrazovat")
        End Sub

        ''' <summary>Volby 0, 1, 2 ... s prelozenymi texty Texty; vybrana je Selected.</summary>
        Private Shared Sub Naplnit(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal ParamArray Texty() As String)
            ' Clearing first lets the same combo be refilled without duplicate items.
            Cbo.Items.Clear()
            ' Each text's index becomes its value, so three texts give 0, 1 and 2. An empty Texty
            ' leaves the combo with no items.
            For i As Integer = 0 To Texty.Length - 1
                Cbo.Items.Add(i, Ixleza.Controls.TSaver.TranslateObject(Texty(i)))
            Next
            ' The selection is applied only after the items exist, so Selected matches an item
            ' only when it is one of these indexes.
            Cbo.Value = Selected
        End Sub

        ''' <summary>Prava zakaznika k zpetnym listum v e-shopu.</summary>
        Public Shared Sub LoadList_EshopZpetneListyRights(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
            ' Values by position: 0 not allowed, 1 view only, 2 create.
            Naplnit(Cbo, Selected, "Nepovoleno", "Jen prohlížet", "Vytvářet")
        End Sub

    End Class

    ''' <summary>Rozsirene sluzby e-shopu zakaznika (sloupce SYSTEM_Kontakty).</summary>
    Public Class CustomerAdvancedServices

        ''' <summary>
        ''' Stored as an integer. The options FillListOfAdvancedServiceOptions builds carry values
        ''' -1 to 3.
        ''' </summary>
        Public Shared Property TecRMI(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "TecRMI")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "TecRMI", Value)
            End Set
        End Property

        Public Shared Property Subshop(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Subshop")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Subshop", Value)
            End Set
        End Property

        Public Shared Property Mechanic(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "Mechanic")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "Mechanic", Value)
            End Set
        End Property

        Public Shared Property LAXIMO(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "LAXIMO")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "LAXIMO", Value)
            End Set
        End Property

        ''' <summary>Volby rozsirene sluzby e-shopu (nedostupna, povolena, jen hlavnimu uctu ...); parametry rikaji, ktere volby nabidnout.</summary>
        Public Shared Sub FillListOfAdvancedServiceOptions(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal Vychozi As Boolean, ByVal Zakazano As Boolean, ByVal Povoleno As Boolean, ByVal HlavniUcet As Boolean, ByVal VsechnyUcty As Boolean)
            ' Unlike Naplnit, each option has a fixed value, so leaving one out never renumbers
            ' the others. With only Povoleno and HlavniUcet, the items are 1 and 2.
            Cbo.Items.Clear()
            ' -1 stands for following the e-shop's own setting instead of a customer value.
            If Vychozi Then Cbo.Items.Add(-1, Ixleza.Controls.TSaver.TranslateObject("Podle nastavení e-shopu"))
            If Zakazano Then Cbo.Items.Add(0, Ixleza.Controls.TSaver.TranslateObject("Zakázáno"))
            If Povoleno Then Cbo.Items.Add(1, Ixleza.Controls.TSaver.TranslateObject("Povoleno"))
            If HlavniUcet Then Cbo.Items.Add(2, Ixleza.Controls.TSaver.TranslateObject("Jen hlavní účet"))
            If VsechnyUcty Then Cbo.Items.Add(3, Ixleza.Controls.TSaver.TranslateObject("Všechny účty"))
            ' If the flag for Selected's option was False, no listed item carries that value.
            Cbo.Value = Selected
        End Sub

    End Class
End Namespace
