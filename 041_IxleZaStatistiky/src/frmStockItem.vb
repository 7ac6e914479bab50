' Builds a form showing price history, a price chart and movement history for one product group in
' one warehouse. The constructor stores the three IDs, captions the form with the group's code,
' brand and name, then loads each control. With a supplier, the price views load a single stock
' card; without one, they load the whole group in that warehouse.
Imports Infragistics.Win
Imports System.Windows.Forms
Imports Core.NETCore.System.SMail
Imports Core.NETCore.Zbozi
Imports Core.NETCore.Produkty
Imports Core.NETCore.Kusovnik
Imports Core.NETCore
Imports Ixleza.Controls

Public Class frmStockItem
    Dim iIDSkupina As Integer = -1
    Dim iIDSklad As Integer = -1
    Dim iIDDodavatel As Integer = -1

    ''' <summary>
    ''' Konstuktor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(IDSkupina As Integer, IDSklad As Integer, IDDodavatel As Integer, ViewOtherSuppliers As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.iIDSkupina = IDSkupina
        Me.iIDSklad = IDSklad
        Me.iIDDodavatel = IDDodavatel

        ICaptionEditForm1.Description = Produkty.Skupina.KodSkupiny(IDSkupina) & " " & Produkty.Skupina.Znacka(IDSkupina) & " - " & Produkty.Skupina.Nazev(IDSkupina)

        ' A supplier ID of zero or below, such as the -1 default, takes the group-wide Else
        ' branch.
        If iIDDodavatel > 0 Then
            Dim IDProduktu As Integer = Produkt.GetID(IDSkupina, IDDodavatel, False)
            Dim IDStockItem As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDProduktu, IDSklad, False)

            CtlStockItemsPriceHistory1.Nacist(IDStockItem)
            CtlStockItemPriceHistoryChart1.Nacist(IDStockItem)

        Else
            CtlStockItemsPriceHistory1.Nacist(Me.iIDSkupina, Me.iIDSklad)
            CtlStockItemPriceHistoryChart1.Nacist(Me.iIDSkupina, Me.iIDSklad)
        End If

        ' Movements load the same way in both cases, from the stored IDs, with ViewOtherSuppliers
        ' passed straight through.
        CtlStockItemMovementsHistory1.Nacist(Me.iIDSkupina, Me.iIDSklad, Me.iIDDodavatel, ViewOtherSuppliers)
        lblSklad.Caption = Core.NETCore.Warehouse.Sklady.Name(Me.iIDSklad, True)
    End Sub


End Class
