' Defines a text-based view of an electro catalog entry and converts it to and from
' WebCatalogResult. ElectroCatalogItem groups four parts. ElectroCatalogResult fills its Items
' from a WebCatalogResult through LoadFromWCR, and SaveToWRC walks Items back, building one
' WebCatalogItem per entry and passing each to AddElectro. Numeric identifiers travel as text on
' this side and are parsed with CInt on the way back, so they must stay numeric for a round trip.
' The two SaveToWRC overloads map fields identically and differ only in the source type they set.
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace RALMETEC.Electro3

    ''' <summary>
    ''' Class, ktera v sobe uchovava veskere informace o prodejni polozce
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ElectroItem

        Property GroupID As String = String.Empty
        Property GroupCode As String = String.Empty
        Property GroupCode2 As String = String.Empty
        Property HideGroupNumber As String = String.Empty
        Property ProductID As String = String.Empty
        Property ProductCode As String = String.Empty
        Property ProductName As String = String.Empty
        Property Name As String = String.Empty
        Property Name2 As String = String.Empty
        Property Note As String = String.Empty
        Property Note2 As String = String.Empty
        Property Mark As String = String.Empty
        ''' <summary>
        ''' MinimumOrder, VATRate and VATRateID start at -1, and StateInfo at _NA, until LoadFromWCR
        ''' or a caller sets them.
        ''' </summary>
        Property MinimumOrder As Double = -1
        Property VATRate As Integer = -1
        Property VATRateID As Integer = -1
        Property StateInfo As CatalogItem.ItemStateInfoOptions = CatalogItem.ItemStateInfoOptions._NA

    End Class

    ''' <summary>
    ''' Dalsi trida
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ElectroItemDetail
        Property GroupID As String = String.Empty
        Property ProductID As String = String.Empty
        Property ProductCode As String = String.Empty
        Property ProductMark As String = String.Empty
        Property HideNotOnStock As Boolean = False
    End Class

    ''' <summary>
    ''' Dalsi trida
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ElectroCrossItem
        Property OEMID As String = String.Empty
        Property OEMCode As String = String.Empty
        Property Name As String = String.Empty
        Property Mark As String = String.Empty
    End Class

    ''' <summary>
    ''' Dalsi trida
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ElectroTecDocItem
        Property CodePair As String = String.Empty
        Property BrandID As Integer = -1
    End Class

    ''' <summary>
    ''' Jedn polozka katalogu
    ''' </summary>
	''' <remarks></remarks>
    Public Class ElectroCatalogItem

        ''' <summary>
        ''' All four parts are created with the entry, so LoadFromWCR can write into their
        ''' properties without allocating them first.
        ''' </summary>
        Property Item As New ElectroItem
        Property ItemDetail As New ElectroItemDetail
        Property CrossItem As New ElectroCrossItem
		Property TecDocItem As New ElectroTecDocItem

    End Class
#Region "Transformace mezi WebCatalogItem"


    Public Class ElectroCatalogResult
        Property Items As New List(Of ElectroCatalogItem)
        ''' <summary>
        ''' Neither constructor sets ErrorState, and LoadFromWCR does not set it either.
        ''' </summary>
        Property ErrorState As ErrorState

        Public Sub New()

        End Sub
        ''' <summary>
        ''' Builds the list straight from a WebCatalogResult; the parameterless constructor instead
        ''' leaves Items empty for callers to fill.
        ''' </summary>
        Public Sub New(wcr As WebCatalogResult)
            LoadFromWCR(wcr)
        End Sub

        ''' <summary>
        ''' Appends one ElectroCatalogItem per value in wcr.Items, in that collection's order.
        ''' Entries already in Items are kept, so calling this twice lists every source item twice.
        ''' Numeric source fields go into string properties by implicit conversion, so an IDSkupina
        ''' of 42 becomes "42". wcr and each value's four parts must be non-null, or the member
        ''' access throws.
        ''' </summary>
        Public Sub LoadFromWCR(wcr As WebCatalogResult)
            Dim itemTransformed As ElectroCatalogItem
            For Each item In wcr.Items.Values
                itemTransformed = New ElectroCatalogItem

                itemTransformed.Item.GroupID = item.CatalogItem.IDSkupina
                itemTransformed.Item.GroupCode = item.CatalogItem.KodSkupiny
                itemTransformed.Item.GroupCode2 = item.CatalogItem.KodSkupiny2
                ' SaveToWRC parses this text with CBool, so it must hold something CBool accepts,
                ' such as "True", "False" or a number.
                itemTransformed.Item.HideGroupNumber = item.CatalogItem.HideGroupNumber
                itemTransformed.Item.Name = item.CatalogItem.Nazev
                itemTransformed.Item.Name2 = item.CatalogItem.Nazev2
                itemTransformed.Item.Note = item.CatalogItem.Popis1
                itemTransformed.Item.Note2 = item.CatalogItem.Popis2
                itemTransformed.Item.Mark = item.CatalogItem.Znacka
                itemTransformed.Item.MinimumOrder = item.CatalogItem.MinimumOrderSize
                itemTransformed.Item.VATRate = item.CatalogItem.DPHSazba
                itemTransformed.Item.VATRateID = item.CatalogItem.IDDph
                itemTransformed.Item.StateInfo = item.CatalogItem.StateInfo

                itemTransformed.ItemDetail.GroupID = item.CatalogItemDetail.IDSkupina
                itemTransformed.ItemDetail.ProductID = item.CatalogItemDetail.IDProdukt
                itemTransformed.ItemDetail.ProductCode = item.CatalogItemDetail.KodProduktu
                ' ProductMark takes its value from Dodavatel, and SaveToWRC writes it back to that
                ' same field.
                itemTransformed.ItemDetail.ProductMark = item.CatalogItemDetail.Dodavatel
                itemTransformed.ItemDetail.HideNotOnStock = item.CatalogItemDetail.SkrytPokudNeniSkladem

                itemTransformed.CrossItem.OEMID = item.CrossItem.IDOem
                itemTransformed.CrossItem.OEMCode = item.CrossItem.KodOem
                itemTransformed.CrossItem.Name = item.CrossItem.Nazev
                itemTransformed.CrossItem.Mark = item.CrossItem.Znacka

				' The TecDoc article number is kept under CodePair and mapped back to ArticleNo on
				' save.
				itemTransformed.TecDocItem.CodePair = item.TecDocItem.ArticleNo
                itemTransformed.TecDocItem.BrandID = item.TecDocItem.BrandID

                Items.Add(itemTransformed)
            Next
        End Sub

        ''' <summary>
        ''' Appends each entry of Items to the given wcr through AddElectro, marks it as Allstar,
        ''' and returns that same wcr. Both GroupIDs, ProductID and OEMID go through CInt, which
        ''' gives 42 for "42" but throws on empty or non-numeric text. Entries still holding their
        ''' String.Empty defaults therefore cannot be saved. Items is not cleared, so repeated calls
        ''' add the same entries again.
        ''' </summary>
        Public Function SaveToWRC(ByVal wcr As WebCatalogResult)
            Dim webItem As WebCatalogItem
            For Each item In Items
                webItem = New WebCatalogItem


                webItem.CatalogItem.IDSkupina = CInt(item.Item.GroupID)
                webItem.CatalogItem.KodSkupiny = item.Item.GroupCode
                webItem.CatalogItem.KodSkupiny2 = item.Item.GroupCode2
                webItem.CatalogItem.HideGroupNumber = CBool(item.Item.HideGroupNumber)
                ' Names and notes go through setter methods rather than direct assignment, so
                ' whatever those setters do applies on every save.
                webItem.CatalogItem.SetName(item.Item.Name)
                webItem.CatalogItem.SetName2(item.Item.Name2)
                webItem.CatalogItem.SetNote(item.Item.Note)
                webItem.CatalogItem.SetNote2(item.Item.Note2)
                webItem.CatalogItem.Znacka = item.Item.Mark
                webItem.CatalogItem.MinimumOrderSize = item.Item.MinimumOrder
                webItem.CatalogItem.DPHSazba = item.Item.VATRate
                webItem.CatalogItem.IDDph = item.Item.VATRateID
                webItem.CatalogItem.StateInfo = item.Item.StateInfo
                ' The catalog item and the TecDoc item are both flagged valid with
                ' SetValidity(True) for every saved entry, whatever their content.
                webItem.CatalogItem.SetValidity(True)

                webItem.CatalogItemDetail.IDSkupina = CInt(item.ItemDetail.GroupID)
                webItem.CatalogItemDetail.IDProdukt = CInt(item.ItemDetail.ProductID)
                webItem.CatalogItemDetail.KodProduktu = item.ItemDetail.ProductCode
                webItem.CatalogItemDetail.Dodavatel = item.ItemDetail.ProductMark
                webItem.CatalogItemDetail.SkrytPokudNeniSkladem = item.ItemDetail.HideNotOnStock
				' The cross item is rebuilt through its constructor and replaces
				' webItem.CrossItem, with an empty string as the fourth argument, which
				' ElectroCrossItem has no field for.
				Dim crossItem As New RALMETEC.CrossItem(CInt(item.CrossItem.OEMID), item.CrossItem.OEMCode, item.CrossItem.Name, "", item.CrossItem.Mark)
                webItem.CrossItem = crossItem

 				webItem.TecDocItem.ArticleNo = item.TecDocItem.CodePair
                webItem.TecDocItem.BrandID = item.TecDocItem.BrandID
                webItem.TecDocItem.SetValidity(True)

                webItem.ItemSourceType = WebCatalogItem.WebCatalogItemSourceType.Allstar

                wcr.AddElectro(webItem)

            Next

            Return wcr
        End Function

        ''' <summary>
        ''' Same mapping as the overload above, except that the caller chooses the ItemSourceType; a
        ''' mapping change must be made in both overloads to keep them in step.
        ''' </summary>
        Public Function SaveToWRC(ByVal wcr As WebCatalogResult, itemSource As WebCatalogItem.WebCatalogItemSourceType)
            Dim webItem As WebCatalogItem
            For Each item In Items
                webItem = New WebCatalogItem


                webItem.CatalogItem.IDSkupina = CInt(item.Item.GroupID)
                webItem.CatalogItem.KodSkupiny = item.Item.GroupCode
                webItem.CatalogItem.KodSkupiny2 = item.Item.GroupCode2
                webItem.CatalogItem.HideGroupNumber = CBool(item.Item.HideGroupNumber)
                webItem.CatalogItem.SetName(item.Item.Name)
                webItem.CatalogItem.SetName2(item.Item.Name2)
                webItem.CatalogItem.SetNote(item.Item.Note)
                webItem.CatalogItem.SetNote2(item.Item.Note2)
                webItem.CatalogItem.Znacka = item.Item.Mark
                webItem.CatalogItem.MinimumOrderSize = item.Item.MinimumOrder
                webItem.CatalogItem.DPHSazba = item.Item.VATRate
                webItem.CatalogItem.IDDph = item.Item.VATRateID
                webItem.CatalogItem.StateInfo = item.Item.StateInfo
                webItem.CatalogItem.SetValidity(True)

                webItem.CatalogItemDetail.IDSkupina = CInt(item.ItemDetail.GroupID)
                webItem.CatalogItemDetail.IDProdukt = CInt(item.ItemDetail.ProductID)
                webItem.CatalogItemDetail.KodProduktu = item.ItemDetail.ProductCode
                webItem.CatalogItemDetail.Dodavatel = item.ItemDetail.ProductMark
                webItem.CatalogItemDetail.SkrytPokudNeniSkladem = item.ItemDetail.HideNotOnStock
                Dim crossItem As New RALMETEC.CrossItem(CInt(item.CrossItem.OEMID), item.CrossItem.OEMCode, item.CrossItem.Name, "", item.CrossItem.Mark)
                webItem.CrossItem = crossItem

                webItem.TecDocItem.ArticleNo = item.TecDocItem.CodePair
                webItem.TecDocItem.BrandID = item.TecDocItem.BrandID
                webItem.TecDocItem.SetValidity(True)

                webItem.ItemSourceType = itemSource

                wcr.AddElectro(webItem)

            Next

            Return wcr
        End Function

    End Class

#End Region
End Namespace
