Imports System.Data.SqlClient

Namespace RALMETEC

#Region "Commerce internet connection"

    ''' <summary>
    ''' Price list of Commerce internet product prices
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <Serializable()> Public Class CatlogItemPriceList

        ''' <summary>
        ''' Keyed by IDProdukt plus "_KEY", e.g. "42_KEY" for product 42. Positions follow insertion
        ''' order.
        ''' </summary>
        Private iList As New Collection

#Region "Methods"


        ''' <summary>
        ''' A product already in the list is skipped without error, so the first price added for an
        ''' IDProdukt is the one kept.
        ''' </summary>
        Public Sub Add(ByVal Item As CatalogItemPrice)
            If Not iList.Contains(CStr(Item.IDProdukt) & "_KEY") Then iList.Add(Item, CStr(Item.IDProdukt) & "_KEY")
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' index is a position in the VB Collection, starting at 1, not an IDProdukt. Use
        ''' ItemByIDProdukt to look up by product.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As CatalogItemPrice
            Get
                Return iList.Item(index)
            End Get
        End Property

        Public ReadOnly Property ItemByIDProdukt(ByVal IDProdukt As Integer) As CatalogItemPrice
            Get
                'Lookup the collection, if not found return a new item with ID -1
                Dim res As CatalogItemPrice
                If iList.Contains(CStr(IDProdukt) & "_KEY") Then
                    res = iList.Item(CStr(IDProdukt) & "_KEY")
                Else
                    ' The placeholder is not stored, so a miss leaves Count unchanged and returns
                    ' a new instance each time.
                    res = New CatalogItemPrice(-1)

                End If
                Return res
            End Get
        End Property

        Public ReadOnly Property Count()
            Get
                Return iList.Count
            End Get
        End Property


#End Region

    End Class

#End Region

    ''' <summary> 
    ''' Detailní soupis cen položky. 
    ''' </summary> 
    <Serializable()> Public Class IndividualPrice

        Private _mnozstvi As Decimal = 0
        Private _cena As Decimal = 0

        ''' <summary>
        ''' Vytvoří instanci individuální ceny produktu.
        ''' </summary>
        ''' <param name="mnozstvi">Objednané množství</param>
        Public Sub New(ByVal mnozstvi As Decimal, ByVal cena As Decimal)
            _mnozstvi = mnozstvi
            _cena = cena
        End Sub

        ''' <summary>
        ''' Množství.
        ''' </summary>
        Public ReadOnly Property Mnozstvi() As Decimal
            Get
                Return _mnozstvi
            End Get
        End Property

        ''' <summary>
        ''' Cena.
        ''' </summary>
        Public ReadOnly Property Cena() As Decimal
            Get
                Return _cena
            End Get
        End Property

    End Class

End Namespace
