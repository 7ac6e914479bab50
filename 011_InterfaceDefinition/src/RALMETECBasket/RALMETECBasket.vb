' Models a shopping basket and its summaries. BasketContent stores items in a sorted list keyed by
' a prefix plus the item ID, so a regular item and a bonus-flagged item with the same ID can sit
' side by side. It also records one history descriptor per HistoryKey among the regular items it
' accepts. BasketInfo is a value snapshot of counts, prices and two currencies. Its ToXml builds a
' BasketInfo element from the caller's XmlDocument and returns it unattached. BasketGroup and
' BasketContentGrouped group items under a descriptor and a string key.
Imports xml = System.Xml
Imports ralmetec = InterfaceDefinition.RALMETEC
Imports ilb = InterfaceDefinition.RALMETECLibraries
Imports ism = InterfaceDefinition.ISysModuleBase
Imports sys = System
Imports lic = Microsoft.VisualBasic
Imports idcc = InterfaceDefinition.RALMETECCurrency

Namespace RALMETECBasket

  Public Structure BasketInfo
    Public ItemsCount As Integer
    Public ItemsPrice As Double
    Public ItemsPriceInPaymentCurrency As Double
    Public ItemsPriceInclVAT As Double
    Public ItemsPriceInPaymentCurrencyInclVAT As Double
    Public ItemsPriceTotal As Double
    Public ItemsPriceTotalInPaymentCurrency As Double
    Public ItemsPriceTotalInclVAT As Double
    Public ItemsPriceTotalInPaymentCurrencyInclVAT As Double
    Public ItemsCurrencyDefault As idcc.CurrencyInfo
    Public ItemsCurrencyPayment As idcc.CurrencyInfo
    Public Kurz As Double
    ''' <summary>
    ''' Adds one child per field, in declaration order. Prices are rounded to two decimals with
    ''' Math.Round's default to-even midpoint rule and written in the invariant culture, so 0.125
    ''' becomes "0.12" and 1234.5 stays "1234.5", with a dot and no padding zero.
    ''' </summary>
    Public Function ToXml(ByVal doc As xml.XmlDocument) As xml.XmlElement
      Dim xElement As xml.XmlElement = doc.CreateElement("BasketInfo")
      Dim xElementChild As xml.XmlElement
      Dim xElementChild2 As xml.XmlElement
      Dim xElementChild3 As xml.XmlElement

      xElementChild = doc.CreateElement("ItemsCount")
      xElementChild.InnerXml = ItemsCount.ToString()
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsPrice")
      xElementChild.InnerXml = sys.Math.Round(ItemsPrice, 2).ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsPriceInPaymentCurrency")
      xElementChild.InnerXml = sys.Math.Round(ItemsPriceInPaymentCurrency, 2).ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsPriceInclVAT")
      xElementChild.InnerXml = sys.Math.Round(ItemsPriceInclVAT, 2).ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsPriceInPaymentCurrencyInclVAT")
      xElementChild.InnerXml = sys.Math.Round(ItemsPriceInPaymentCurrencyInclVAT, 2).ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsPriceTotal")
      xElementChild.InnerXml = sys.Math.Round(ItemsPriceTotal, 2).ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsPriceTotalInPaymentCurrency")
      xElementChild.InnerXml = sys.Math.Round(ItemsPriceTotalInPaymentCurrency, 2).ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsPriceTotalInclVAT")
      xElementChild.InnerXml = sys.Math.Round(ItemsPriceTotalInclVAT, 2).ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsPriceTotalInPaymentCurrencyInclVAT")
      xElementChild.InnerXml = sys.Math.Round(ItemsPriceTotalInPaymentCurrencyInclVAT, 2).ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      'ItemsCurrencyDefault intentionally appended before ItemsCurrencyPayment so the information about 
      'default currency precedes the definition of payment currency
      xElementChild = doc.CreateElement("ItemsCurrencyDefault")
      xElementChild2 = doc.CreateElement("ID")
      xElementChild2.InnerXml = CStr(ItemsCurrencyDefault.ID)
      xElementChild.AppendChild(xElementChild2)

      xElementChild2 = doc.CreateElement("Name")
      xElementChild2.InnerXml = ItemsCurrencyDefault.Nazev
      xElementChild.AppendChild(xElementChild2)

      xElementChild2 = doc.CreateElement("Symbol")
      xElementChild2.InnerXml = ItemsCurrencyDefault.Symbol
      xElementChild.AppendChild(xElementChild2)

      xElementChild2 = doc.CreateElement("ShortName")
      xElementChild2.InnerXml = ItemsCurrencyDefault.Zkratka
      xElementChild.AppendChild(xElementChild2)
      xElement.AppendChild(xElementChild)

      xElementChild = doc.CreateElement("ItemsCurrencyPayment")
      xElementChild2 = doc.CreateElement("ID")
      xElementChild2.InnerXml = CStr(ItemsCurrencyPayment.ID)
      xElementChild.AppendChild(xElementChild2)

      xElementChild2 = doc.CreateElement("Name")
      xElementChild2.InnerXml = ItemsCurrencyPayment.Nazev
      xElementChild.AppendChild(xElementChild2)

      xElementChild2 = doc.CreateElement("Symbol")
      xElementChild2.InnerXml = ItemsCurrencyPayment.Symbol
      xElementChild.AppendChild(xElementChild2)

      xElementChild2 = doc.CreateElement("ShortName")
      xElementChild2.InnerXml = ItemsCurrencyPayment.Zkratka
      xElementChild.AppendChild(xElementChild2)
      xElement.AppendChild(xElementChild)

      ' The exchange rate is not rounded, unlike the prices, so it keeps every digit the invariant
      ' format produces.
      xElementChild = doc.CreateElement("ExRate")
      xElementChild.InnerXml = Kurz.ToString(Globalization.CultureInfo.InvariantCulture)
      xElement.AppendChild(xElementChild)

      Return xElement
    End Function
  End Structure

  ''' <summary>
  ''' A reduced summary with a count, two prices and a currency string. The fields default to zero
  ''' and empty, so an instance nobody fills describes an empty basket.
  ''' </summary>
  Public Class BasketInfo2Customer
    Public ItemsCount As Integer = 0
    Public ItemsPrice As Double = CDbl(0)
    Public ItemsPriceInclVAT As Double = CDbl(0)
    Public Currency As String = String.Empty
  End Class

  ''' <summary>
  ''' A list of basket items tied to the descriptor passed at construction; the descriptor can be
  ''' read later but not replaced.
  ''' </summary>
  <Serializable()> _
  Public Class BasketGroup
    Inherits sys.Collections.Generic.List(Of BasketItem)
    Private _shi As ralmetec.SearchHistoryItemDescriptor
    Public Sub New(ByVal shi As ralmetec.SearchHistoryItemDescriptor)
      MyBase.New()
      _shi = shi
    End Sub
    Public ReadOnly Property SHI As ralmetec.SearchHistoryItemDescriptor
      Get
        Return _shi
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Keeps string keys in sorted order, so enumeration returns the groups in key order.
  ''' </summary>
  <Serializable()> _
    Public Class BasketContentGrouped
    Inherits sys.Collections.Generic.SortedList(Of String, BasketGroup)
    Public Sub New()
      MyBase.New()
    End Sub
  End Class

  <Serializable()> _
  Public Class BasketContent
    ''' <summary>
    ''' Regular items are keyed "KEY_" plus the ID, and items with AkcniBonus set "KEYB_" plus the
    ''' ID. Keys sort as strings, so Items lists ID 10 ("KEY_10") before ID 9 ("KEY_9").
    ''' </summary>
    Private iList As New sys.Collections.Generic.SortedList(Of String, BasketItem)
    ''' <summary>
    ''' Holds the HistoryInfo of accepted regular items, stored under their HistoryKey as the
    ''' collection key, so each key appears once.
    ''' </summary>
    Private iListHistoryGroups As New Collection
    ''' <summary>
    ''' Tries the regular key first, so when ID 42 exists as both "KEY_42" and "KEYB_42", only the
    ''' regular entry is removed. Returns False when neither key exists. History groups are left as
    ''' they are, so DescriptionGroupsCount does not drop when a group's last item goes.
    ''' </summary>
    Public Function RemoveByID(ByVal ID As Integer) As Boolean
      If iList.ContainsKey("KEY_" & ID) Then
        Return iList.Remove("KEY_" & ID)
      ElseIf iList.ContainsKey("KEYB_" & ID) Then
        Return iList.Remove("KEYB_" & ID)
      End If
    End Function
    Public ReadOnly Property Count
      Get
        Return iList.Count
      End Get
    End Property
    Public ReadOnly Property Items As sys.Collections.Generic.List(Of BasketItem)
      Get
        ' Builds a fresh list on each call, so adding to or removing from it leaves the basket
        ' unchanged.
        Dim iczList As New sys.Collections.Generic.List(Of BasketItem)
        iczList.AddRange(iList.Values)
        Return iczList
      End Get
    End Property
    Public ReadOnly Property AciItems As sys.Collections.Generic.List(Of BasketItem)
      Get
        Dim iczList As New sys.Collections.Generic.List(Of BasketItem)
        For Each ii As BasketItem In iList.Values
          If ii.AkcniBonus Then
            iczList.Add(ii)
          End If
        Next
        Return iczList
      End Get
    End Property
    ''' <summary>
    ''' Uses the same lookup order as RemoveByID. The regular entry wins over a bonus entry with the
    ''' same ID, and Nothing is returned when neither exists.
    ''' </summary>
    Default Public ReadOnly Property ItemByID(ByVal ID As Integer) As BasketItem
      Get
        If iList.ContainsKey("KEY_" & ID) Then
          Return iList.Item("KEY_" & ID)
        ElseIf iList.ContainsKey("KEYB_" & ID) Then
          Return iList.Item("KEYB_" & ID)
        Else
          Return Nothing
        End If
      End Get
    End Property
    ''' <summary>
    ''' An item whose key is already present is ignored without error, so a second Add of ID 42
    ''' keeps the first instance. Bonus-flagged items never register a history group.
    ''' </summary>
    Public Sub Add(ByVal Item As BasketItem)
      If Item.AkcniBonus Then
        If Not iList.ContainsKey("KEYB_" & Item.ID) Then
          iList.Add("KEYB_" & Item.ID, Item)
        End If
      ElseIf Not iList.ContainsKey("KEY_" & Item.ID) Then
        iList.Add("KEY_" & Item.ID, Item)
        ' The group check runs only when a new regular key was just added, so a group is recorded
        ' by the first regular item carrying its HistoryKey.
        If Not iListHistoryGroups.Contains(Item.HistoryInfo.HistoryKey) Then
          iListHistoryGroups.Add(Item.HistoryInfo, Item.HistoryInfo.HistoryKey)
        End If
      End If
    End Sub
    Public ReadOnly Property DescriptionGroupsCount As Integer
      Get
        Return iListHistoryGroups.Count
      End Get
    End Property
    ''' <summary>
    ''' Finds the descriptor by position. When it is the no-group descriptor, its HistoryDesc is
    ''' overwritten with NoGroupText on every read. The change stays on the stored object, so later
    ''' reads see the last text passed.
    ''' </summary>
    Public ReadOnly Property DescriptionGroup(Index As Integer, ByVal NoGroupText As String) As ralmetec.SearchHistoryItemDescriptor
      Get
        If DirectCast(iListHistoryGroups.Item(Index), ralmetec.SearchHistoryItemDescriptor).IsNoGroup Then
          DirectCast(iListHistoryGroups.Item(Index), ralmetec.SearchHistoryItemDescriptor).HistoryDesc = NoGroupText
        End If
        Return DirectCast(iListHistoryGroups.Item(Index), ralmetec.SearchHistoryItemDescriptor)
      End Get
    End Property
    ''' <summary>
    ''' Works like the positional overload but finds the descriptor by its HistoryKey, which must
    ''' already have been registered through Add.
    ''' </summary>
    Public ReadOnly Property DescriptionGroup(HistoryKey As String, ByVal NoGroupText As String) As ralmetec.SearchHistoryItemDescriptor
      Get
        If DirectCast(iListHistoryGroups.Item(HistoryKey), ralmetec.SearchHistoryItemDescriptor).IsNoGroup Then
          DirectCast(iListHistoryGroups.Item(HistoryKey), ralmetec.SearchHistoryItemDescriptor).HistoryDesc = NoGroupText
        End If
        Return DirectCast(iListHistoryGroups.Item(HistoryKey), ralmetec.SearchHistoryItemDescriptor)
      End Get
    End Property
  End Class

End Namespace
