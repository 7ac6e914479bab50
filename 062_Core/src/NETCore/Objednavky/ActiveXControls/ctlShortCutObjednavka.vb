' Shows the order number of the chosen customer-order item and lets the user pick another from a
' list of open order items. The inherited AX_Vazba keeps the chosen ID in IDVazba, and IDPolozka
' reads and writes that value. On reload, Nacist clears IDObjednavka, and Popis sets it again only
' when the item is found. Vyber filters the list by IDTypSeznamu, IDProdukt and IDOdberatel, where
' -1 switches the product or customer filter off.
Namespace NETCore.Objednavky.ActiveXControls
''' <summary>
''' Odkaz na polozku objednavky: cislo objednavky vybrane polozky s tlacitky vybrat a zrusit.
''' Nabizi otevrene polozky objednavek druhu IDTypSeznamu s produktem IDProdukt (-1 vsechny),
''' u odberatele IDOdberatel (-1 vsichni). View_EditButton se jen pamatuje.
''' </summary>
Public Class ctlShortCutObjednavka
    Inherits AX_Vazba

    Public Enum AXFormat
        Classic = 0
        OnlyButtons = 1
    End Enum

    Public Property Format As AXFormat
    Public Property IDTypSeznamu As Enums.TypObjednavky = Enums.TypObjednavky.Prijata
    Public Property IDProdukt As Integer = -1
    Public Property IDDodavatel As Integer = -1
    Public Property IDOdberatel As Integer = -1
    Public Property IDObjednavka As Integer = -1
    Public Property View_EditButton As Boolean

    ''' <summary>ID vybrane polozky objednavky; -1 (i 0) zadna.</summary>
    Public Property IDPolozka As Integer
        Get
            Return IDVazba
        End Get
        Set(ByVal value As Integer)
            IDVazba = value
        End Set
    End Property

    Protected Overrides Sub Nacist()
        ' Cleared before the base reload, so if the item lookup finds no row, IDObjednavka is -1
        ' and does not keep the previous order.
        IDObjednavka = -1
        MyBase.Nacist()
    End Sub

    Protected Overrides Function Popis(ByVal ID As Integer) As String
        ' In the designer, or without an open connection, the control shows a placeholder and does
        ' not query.
        If DesignMode OrElse NETCore.Database.Connection Is Nothing Then Return "<není>"
        Dim t As DataTable = NETCore.Database.Tabulka("SELECT o.ID, o.Cislo_Objednavky FROM OBJEDNAVKY_Polozky p INNER JOIN OBJEDNAVKY o ON o.ID=p.ID_Objednavka WHERE p.ID=@ID", "@ID", ID)
        ' Nothing is returned when no item has this ID, for example after a deletion or when the
        ' ID is -1.
        If t.Rows.Count = 0 Then Return Nothing
        IDObjednavka = CInt(t.Rows(0)("ID"))
        Return Trim(t.Rows(0)("Cislo_Objednavky") & "")
    End Function

    Protected Overrides Function Vyber() As Integer
        ' Only orders with Je_Vyrizeno null or 0 qualify, newest first. For example, with
        ' IDProdukt -1 and IDOdberatel 5, every item of customer 5's open orders of the chosen
        ' type is offered.
        Return VyberRadek("Výběr položky objednávky", 520, NETCore.Database.Tabulka("SELECT p.ID, o.Cislo_Objednavky, o.Datum, p.Produkt_Text, p.Mnozstvi FROM OBJEDNAVKY_Polozky p INNER JOIN OBJEDNAVKY o ON o.ID=p.ID_Objednavka " &
                                 "WHERE o.ID_Typ=@Typ AND (@IDProdukt=-1 OR p.ID_Produkt=@IDProdukt) AND (@IDOdberatel=-1 OR o.ID_Kontakt=@IDOdberatel) AND isnull(o.Je_Vyrizeno,0)=0 ORDER BY o.Datum DESC",
                                                 "@Typ", CInt(IDTypSeznamu), "@IDProdukt", IDProdukt, "@IDOdberatel", IDOdberatel))
    End Function
End Class
End Namespace
