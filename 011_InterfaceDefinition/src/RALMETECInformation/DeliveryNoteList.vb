' Reads delivery notes from an XML document whose root is Ixleza.XMLService into this list, and
' writes the list back out in two XML layouts: that same Ixleza layout and a GALLENEX layout with
' Czech element names. The list itself holds all state. The loader clears it and refills it with
' one DeliveryNote per DeliveryNote element, each carrying DeliveryNoteItem objects built from its
' Item elements, while the savers only read it. The file-path loader parses the file and hands the
' document to the document loader. Numeric text is converted with cSysnum or CInt/CLng, and dates
' with GetDateFromXMLAttribute.
Imports System.Xml
Imports InterfaceDefinition.InterfaceFunctions

Namespace RALMETECInformation
    ''' <summary>
    ''' Marking the list serializable lets the whole collection go through .NET binary
    ''' serialization, which also requires each DeliveryNote and DeliveryNoteItem it holds to be
    ''' serializable.
    ''' </summary>
    <Serializable()> _
Public Class DeliveryNoteList
    Inherits List(Of DeliveryNote)

    ''' <summary>
    ''' XmlDocument.Load errors here, such as a missing file or malformed XML, are raised before the
    ''' guarded overload runs, so they reach the caller. Errors inside note data reach it as well.
    ''' </summary>
    Public Sub LoadFromXML_Ixleza(ByVal XMLFile As String)
        Dim XMLDoc As New XmlDocument
        ' Without a resolver, Load does not fetch external DTDs or other resources that the file
        ' refers to.
        XMLDoc.XmlResolver = Nothing
        ' XMLFile is given to Load as a path or URI, and the whole document is parsed into memory
        ' before any note is read.
        XMLDoc.Load(XMLFile)
        ' Parsing has finished by this call, so any error raised from here on comes from note
        ' data. The overload below then clears this list and refills it.
        LoadFromXML_Ixleza(XMLDoc)
    End Sub

    ''' <summary>
    ''' Načte dodací listy ze XML
    ''' </summary>
    ''' <param name="x">Zdrojový XMLDocument</param>
    Public Sub LoadFromXML_Ixleza(ByVal x As XmlDocument)
        ' Any exception in this block ends the load and is passed on to the caller. The list then
        ' keeps only the notes fully read before the failing one. The note being read is dropped
        ' with all its items, because it is added only at the end of its loop. The caller
        ' therefore can tell a partial list from a complete one.
        Try
            ' Clearing first makes a load replace the earlier contents instead of appending to
            ' them. A failure on the very first note therefore leaves the list empty rather than
            ' holding data from a previous load.
            Me.Clear()
            ' The note count is taken once, but the same XPath is evaluated again for every
            ' attribute. The root element must be named exactly Ixleza.XMLService. Any other root
            ' yields zero notes and an empty list, with no error.
            Dim xRecords As Integer = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Count
            ' The index walks from 0 to xRecords - 1. With xRecords 0 the test 0 <= -1 is false
            ' and the body never runs; with 3 notes it reads indexes 0, 1 and 2.
            Dim i As Integer
            i = 0
            Do While i <= xRecords - 1
                ' Each field starts at a default that stays in place when its attribute is
                ' missing: -1 for IDs, an empty string for text, 0 for amounts, and Nothing for
                ' the date, which in Visual Basic is the minimum Date value. The declarations
                ' carry initializers inside the loop, so they reset for every note and nothing
                ' carries over from the previous one.
                Dim dID As Int64 = -1
                Dim dNum As String = ""
                Dim dSupName As String = "", dSupA1 As String = "", dSupA2 As String = ""
                Dim dSupA3 As String = "", dSupA4 As String = ""
                Dim dSupRegNo1Name As String = "", dSupRegNo2Name As String = "", dSupVatNo As String = ""
                Dim dCusRegNo1Name As String = "", dCusRegNo2Name As String = "", dCusVatNo As String = ""
                Dim dCusName As String = "", dCusID As Integer = -1, dCusA1 As String = ""
                Dim dCusA2 As String = "", dCusA3 As String = "", dCusA4 As String = ""
                Dim dNameDel As String = "", dIDDel As Integer = -1, dADel1 As String = ""
                Dim dADel2 As String = "", dADel3 As String = "", dADel4 As String = ""
                Dim dCreate As Date = Nothing, dCurrencyDef As String = "", dCurrencyPayment As String = ""
                Dim dTransportType As String = ""
                Dim dValue As Double = 0, dValueWithVat As Double = 0
                Dim iSkladId As Integer = -1, iSkladname As String = ""
                Dim iStrID As Integer = -1, iStrname As String = ""

                ' Each attribute is tested for presence before its value is read, because indexing
                ' Attributes by a missing name returns Nothing. Only presence is checked: an
                ' attribute that exists but holds empty or non-numeric text, such as
                ' DeliveryNoteID="", makes CLng throw and ends the load.
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryNoteID") IsNot Nothing Then dID = CLng(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryNoteID").Value)
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("Number") IsNot Nothing Then dNum = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("Number").Value
                ' Distributor, customer and delivery parties each have a name and four address
                ' lines, stored exactly as written, without trimming.
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorName") IsNot Nothing Then dSupName = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorName").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorAddress1") IsNot Nothing Then dSupA1 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorAddress1").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorAddress2") IsNot Nothing Then dSupA2 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorAddress2").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorAddress3") IsNot Nothing Then dSupA3 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorAddress3").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorAddress4") IsNot Nothing Then dSupA4 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorAddress4").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorRegNo1") IsNot Nothing Then dSupRegNo1Name = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorRegNo1").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorRegNo2") IsNot Nothing Then dSupRegNo2Name = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorRegNo2").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorVATNo") IsNot Nothing Then dSupVatNo = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DistributorVATNo").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerRegNo1") IsNot Nothing Then dCusRegNo1Name = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerRegNo1").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerRegNo2") IsNot Nothing Then dCusRegNo2Name = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerRegNo2").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerVATNo") IsNot Nothing Then dCusVatNo = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerVATNo").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerName") IsNot Nothing Then dCusName = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerName").Value
                ' CInt keeps CustomerID_Internal within the Integer range, while DeliveryNoteID
                ' above is read with CLng into an Int64. A customer ID above 2147483647 raises an
                ' overflow and stops the load.
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerID_Internal") IsNot Nothing Then dCusID = CInt(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerID_Internal").Value)
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerAddress1") IsNot Nothing Then dCusA1 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerAddress1").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerAddress2") IsNot Nothing Then dCusA2 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerAddress2").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerAddress3") IsNot Nothing Then dCusA3 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerAddress3").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerAddress4") IsNot Nothing Then dCusA4 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CustomerAddress4").Value
                ' Delivery name and address come only from their own attributes. Nothing copies
                ' customer data into them, so an absent DeliveryAddress1 stays an empty string.
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryName") IsNot Nothing Then dNameDel = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryName").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryID_Internal") IsNot Nothing Then dIDDel = CInt(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryID_Internal").Value)
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryAddress1") IsNot Nothing Then dADel1 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryAddress1").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryAddress2") IsNot Nothing Then dADel2 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryAddress2").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryAddress3") IsNot Nothing Then dADel3 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryAddress3").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryAddress4") IsNot Nothing Then dADel4 = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DeliveryAddress4").Value
                ' The date text is trimmed of surrounding spaces before GetDateFromXMLAttribute
                ' turns it into a Date. Without the attribute, dCreate keeps the minimum Date
                ' value.
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DateCreated") IsNot Nothing Then dCreate = GetDateFromXMLAttribute(Trim(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("DateCreated").Value & ""))
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CurrencyDefault") IsNot Nothing Then dCurrencyDef = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CurrencyDefault").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CurrencyOfPayment") IsNot Nothing Then dCurrencyPayment = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("CurrencyOfPayment").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("TransportType") IsNot Nothing Then dTransportType = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("TransportType").Value
                ' Both amounts go through cSysnum instead of CDbl, so Value and ValueWithVAT are
                ' parsed by one shared rule. Any exception it raises ends the load, just like the
                ' integer conversions.
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("Value") IsNot Nothing Then dValue = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("Value").Value)
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("ValueWithVAT") IsNot Nothing Then dValueWithVat = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("ValueWithVAT").Value)
                ' IDSklad and IDStredisko are converted with CInt, so each must be numeric text
                ' within the Integer range when present. The names Sklad and Stredisko are taken
                ' as written.
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("IDSklad") IsNot Nothing Then iSkladId = CInt(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("IDSklad").Value)
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("Sklad") IsNot Nothing Then iSkladname = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("Sklad").Value
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("IDStredisko") IsNot Nothing Then iStrID = CInt(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("IDStredisko").Value)
                If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("Stredisko") IsNot Nothing Then iStrname = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).Attributes("Stredisko").Value

                ' Arguments are positional and many neighbours are Strings, so swapping two of
                ' them, for example a distributor and a customer address line, still compiles but
                ' stores the values in the wrong properties. The order here has to follow the
                ' DeliveryNote constructor exactly.
                Dim deln As New DeliveryNote(dID, dNum, _
                    dSupName, dSupA1, dSupA2, dSupA3, dSupA4, _
                    dSupRegNo1Name, dSupRegNo2Name, dSupVatNo, _
                    dCusRegNo1Name, dCusRegNo2Name, dCusVatNo, _
                    dCusName, dCusID, dCusA1, dCusA2, dCusA3, dCusA4, _
                    dNameDel, dIDDel, dADel1, dADel2, dADel3, dADel4, _
                    dCreate, dCurrencyDef, dCurrencyPayment, dTransportType, dValue, dValueWithVat, iSkladId, iSkladname, iStrID, iStrname)

                ' polozky dodaciho listu
                Dim i_j As Integer = 0
                ' The loop condition re-runs both XPath queries on every pass, so the item count
                ' is recomputed each time. The path is relative to the current note and selects
                ' only Item elements under that note's DeliveryNoteItems children, so a note
                ' without such a child gets zero items.
                Do While i_j <= x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Count - 1
                    ' Item fields follow the same default rule as the note fields: -1 for IDs,
                    ' empty text, and 0 for amounts, reset for every item.
                    Dim dItemID As Integer = -1
                    Dim dItemTypeID As Integer = -1
                    Dim iItemGroupId As Integer = -1, iItemProdId As Integer = -1
                    Dim dProdKey As String = ""
                    Dim dGrKey As String = ""
                    Dim dMark As String = ""
                    Dim dQuantity As Double = 0, dDiscount As Double = 0
                    Dim dUPAD As Double = 0, dUPADWVat As Double = 0
                    Dim dTPAD As Double = 0, dTPADWVat As Double = 0
                    Dim dTPMC As Double = 0
                    Dim dUnit As String = ""
                    Dim dText As String = ""
                    Dim sItemType As String = ""
                    Dim dVat As Double = 0
                    Dim sOrderNrIntern As String = "", sOrderNrCust As String = ""

                    ' Items are read with the same pattern as notes: a presence check, then a
                    ' conversion. ItemID, ItemTypeID, GroupID and ProductID use CInt, so empty or
                    ' non-numeric text in any of them ends the whole load.
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ItemID") IsNot Nothing Then dItemID = CInt(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ItemID").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ItemTypeID") IsNot Nothing Then dItemTypeID = CInt(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ItemTypeID").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("GroupID") IsNot Nothing Then iItemGroupId = CInt(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("GroupID").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ProductID") IsNot Nothing Then iItemProdId = CInt(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ProductID").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("GroupKey") IsNot Nothing Then dGrKey = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("GroupKey").Value
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ProductKey") IsNot Nothing Then dProdKey = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ProductKey").Value
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("Mark") IsNot Nothing Then dMark = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("Mark").Value
                    ' Quantity, discount, the four prices, TotalPriceMC and VAT all go through
                    ' cSysnum. A missing Quantity stays 0, which makes the GALLENEX export fall
                    ' back to the stored unit price for CENA_KS.
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("Quantity") IsNot Nothing Then dQuantity = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("Quantity").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("DiscountPercent") IsNot Nothing Then dDiscount = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("DiscountPercent").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("UnitPriceAfterDiscount") IsNot Nothing Then dUPAD = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("UnitPriceAfterDiscount").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("UnitPriceAfterDiscountWithVAT") IsNot Nothing Then dUPADWVat = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("UnitPriceAfterDiscountWithVAT").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("TotalPriceAfterDiscount") IsNot Nothing Then dTPAD = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("TotalPriceAfterDiscount").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("TotalPriceAfterDiscountWithVAT") IsNot Nothing Then dTPADWVat = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("TotalPriceAfterDiscountWithVAT").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("TotalPriceMC") IsNot Nothing Then dTPMC = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("TotalPriceMC").Value)
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("Unit") IsNot Nothing Then dUnit = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("Unit").Value
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("Text") IsNot Nothing Then dText = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("Text").Value
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ItemType") IsNot Nothing Then sItemType = x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("ItemType").Value
                    If x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("VAT") IsNot Nothing Then dVat = cSysnum(x.SelectNodes("/Ixleza.XMLService/DeliveryNote").Item(i).SelectNodes("DeliveryNoteItems/Item").Item(i_j).Attributes("VAT").Value)

                    ' The item is attached with the note's own Add method. The argument order,
                    ' including GroupKey before ProductKey, must match the DeliveryNoteItem
                    ' constructor, because the Strings and Doubles here can be swapped without a
                    ' compile error.
                    deln.Add(New DeliveryNoteItem(dItemID, dItemTypeID, iItemGroupId, iItemProdId, dGrKey, dProdKey, dMark, _
                                                 dQuantity, dDiscount, _
                                                 dUPAD, dUPADWVat, dTPAD, dTPADWVat, dTPMC, _
                                                 dUnit, dText, sItemType, dVat, sOrderNrIntern, sOrderNrCust))
                    ' Both counters advance at the end of their loops. Leaving either one out
                    ' would read the same element again on every pass and never finish.
                    i_j = i_j + 1
                Loop

                Me.Add(deln)
                i = i + 1
            Loop
        Catch
            ' A bare Throw passes the original exception on with its stack trace intact, so the
            ' caller sees the line where a conversion or XPath step failed.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds a document in the layout that LoadFromXML_Ixleza reads. The root gets a Version
    ''' attribute, and each note becomes a DeliveryNote element with an Item per line under
    ''' DeliveryNoteItems. An empty list yields only the declaration and the root. Exceptions are
    ''' rethrown to the caller.
    ''' </summary>
    Public Function SaveToXML_Ixleza() As XmlDocument
        Try
            'Function slouzi k vytvoreni xml dokumentu s podobnou strukturou, jakou pouziva Ixleza
            Dim returnDoc As XmlDocument
            ' The document is built from scratch on each call. Two calls therefore return
            ' independent documents, and later edits to one touch neither the other nor this list.
            Dim importDoc As New XmlDocument
            Dim xDec As XmlDeclaration
            ' The declaration carries only the XML version, with no encoding attribute, so the
            ' bytes of a saved document follow whatever encoding the caller's Save call or writer
            ' uses.
            xDec = importDoc.CreateXmlDeclaration("1.0", Nothing, Nothing)
            importDoc.AppendChild(xDec)

            ' The root name must stay Ixleza.XMLService, because LoadFromXML_Ixleza looks for
            ' notes only under /Ixleza.XMLService/DeliveryNote. Renaming it would make a reload of
            ' this output return an empty list.
            Dim rootnode As XmlElement = importDoc.CreateElement("Ixleza.XMLService")
            importDoc.AppendChild(rootnode)
            Dim xa As XmlAttribute
            xa = importDoc.CreateAttribute("Version")
            ' Version holds the running application's assembly version in its dotted text form;
            ' the loader never reads it back.
            xa.Value = My.Application.Info.Version.ToString
            rootnode.Attributes.Append(xa)

            If Me.Count > 0 Then
                ' xa is reused for every attribute. Each CreateAttribute call makes a new node,
                ' and Append attaches it to the current element before the variable is pointed at
                ' the next one.
                For Each dn As DeliveryNote In Me
                    'zapis hlavicky dodaciho listu
                    Dim dnheader As XmlElement
                    ' Every DeliveryNote element is appended directly to the root, which is the
                    ' only place the loader's XPath finds notes.
                    dnheader = importDoc.CreateElement("DeliveryNote")
                    rootnode.AppendChild(dnheader)

                    xa = importDoc.CreateAttribute("DeliveryNoteID")
                    ' Trim converts non-string properties to text with Visual Basic's implicit
                    ' conversion and strips surrounding spaces. An Int64 ID of 1005 is written as
                    ' 1005, and a note loaded without the attribute carries -1 and writes -1.
                    xa.Value = Trim(dn.DeliveryNoteID)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("Number")
                    ' For String properties, Trim turns Nothing into an empty string, so an unset
                    ' Number is written as an empty attribute instead of causing an error.
                    xa.Value = Trim(dn.Number)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DistributorName")
                    xa.Value = Trim(dn.DistributorName)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DistributorAddress1")
                    xa.Value = Trim(dn.DistributorAddress1)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DistributorAddress2")
                    xa.Value = Trim(dn.DistributorAddress2)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DistributorAddress3")
                    xa.Value = Trim(dn.DistributorAddress3)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DistributorAddress4")
                    xa.Value = Trim(dn.DistributorAddress4)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DistributorRegNo1")
                    xa.Value = Trim(dn.DistributorRegNo1)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DistributorRegNo2")
                    xa.Value = Trim(dn.DistributorRegNo2)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DistributorVATNo")
                    xa.Value = Trim(dn.DistributorVATNo)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerRegNo1")
                    xa.Value = Trim(dn.CustomerRegNo1)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerRegNo2")
                    xa.Value = Trim(dn.CustomerRegNo2)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerVATNo")
                    xa.Value = Trim(dn.CustomerVATNo)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerName")
                    xa.Value = Trim(dn.CustomerName)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerID_Internal")
                    ' CustomerID_Internal is written as the plain text of its Integer, which CInt
                    ' in the loader can read back.
                    xa.Value = Trim(dn.CustomerID_Internal)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerAddress1")
                    xa.Value = Trim(dn.CustomerAddress1)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerAddress2")
                    xa.Value = Trim(dn.CustomerAddress2)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerAddress3")
                    xa.Value = Trim(dn.CustomerAddress3)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CustomerAddress4")
                    xa.Value = Trim(dn.CustomerAddress4)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DeliveryName")
                    xa.Value = Trim(dn.DeliveryName)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DeliveryID_Internal")
                    xa.Value = Trim(dn.DeliveryID_Internal)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DeliveryAddress1")
                    xa.Value = Trim(dn.DeliveryAddress1)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DeliveryAddress2")
                    xa.Value = Trim(dn.DeliveryAddress2)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DeliveryAddress3")
                    xa.Value = Trim(dn.DeliveryAddress3)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DeliveryAddress4")
                    xa.Value = Trim(dn.DeliveryAddress4)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("DateCreated")
                    ' The date goes through Visual Basic's date-to-string conversion for the
                    ' current culture, not a fixed pattern like the dd.MM.yyyy of the GALLENEX
                    ' export. The text therefore differs between machines with different regional
                    ' settings.
                    xa.Value = Trim(dn.DateCreated)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("CurrencyDefault")
                    xa.Value = Trim(dn.CurrencyDefault)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("TransportType")
                    xa.Value = Trim(dn.TransportType)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("Value")
                    ' Value and ValueWithVAT become text through implicit Double conversion, which
                    ' uses the current culture's decimal separator. Where the comma is the
                    ' separator, 12.5 is written as 12,5.
                    xa.Value = Trim(dn.Value)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("ValueWithVAT")
                    xa.Value = Trim(dn.ValueWithVAT)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("IDSklad")
                    ' Val turns the Integer ID into a Double, which is then converted to text.
                    ' Whole numbers print without a fraction, so -1 stays -1 and 7 stays 7.
                    xa.Value = Val(dn.IDSklad)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("Sklad")
                    xa.Value = Trim(dn.Sklad)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("IDStredisko")
                    xa.Value = Val(dn.IDStredisko)
                    dnheader.Attributes.Append(xa)

                    xa = importDoc.CreateAttribute("Stredisko")
                    xa.Value = Trim(dn.Stredisko)
                    dnheader.Attributes.Append(xa)


                    'zapis jednotlivych polozek
                    Dim dispatchnoteitems As XmlElement
                    ' Every note gets a DeliveryNoteItems element, even one with no items. The
                    ' loader accepts it when empty and then builds a note without items.
                    dispatchnoteitems = importDoc.CreateElement("DeliveryNoteItems")
                    dnheader.AppendChild(dispatchnoteitems)

                    ' Items are written in the order in which dn.Items yields its Values, and each
                    ' one becomes one Item element under DeliveryNoteItems.
                    For Each item As DeliveryNoteItem In dn.Items.Values
                        Dim dnot As XmlElement
                        dnot = importDoc.CreateElement("Item")
                        dispatchnoteitems.AppendChild(dnot)

                        xa = importDoc.CreateAttribute("ItemID")
                        ' Integer item fields pass through Trim just as the header IDs do. The
                        ' loader reads ItemID, ItemTypeID, GroupID and ProductID back with CInt.
                        xa.Value = Trim(item.ItemID)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("ItemTypeID")
                        xa.Value = Trim(item.ItemTypeID)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("GroupID")
                        xa.Value = Trim(item.GroupID)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("ProductID")
                        xa.Value = Trim(item.ProductID)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("ProductKey")
                        xa.Value = Trim(item.ProductKey)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("GroupKey")
                        xa.Value = Trim(item.GroupKey)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("Mark")
                        xa.Value = Trim(item.Mark)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("Quantity")
                        ' Quantity, discount and the price fields are Doubles turned into text
                        ' with the current culture, the same rule as the header amounts, so the
                        ' decimal separator depends on the machine's regional settings.
                        xa.Value = Trim(item.Quantity)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("DiscountPercent")
                        xa.Value = Trim(item.DiscountPercent)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("UnitPriceAfterDiscount")
                        xa.Value = Trim(item.UnitPriceAfterDiscount)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("UnitPriceAfterDiscountWithVAT")
                        xa.Value = Trim(item.UnitPriceAfterDiscountWithVAT)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("TotalPriceAfterDiscount")
                        xa.Value = Trim(item.TotalPriceAfterDiscount)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("TotalPriceAfterDiscountWithVAT")
                        xa.Value = Trim(item.TotalPriceAfterDiscountWithVAT)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("TotalPriceMC")
                        xa.Value = Trim(item.TotalPriceMC)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("Unit")
                        xa.Value = Trim(item.Unit)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("Text")
                        xa.Value = Trim(item.Text)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("ItemType")
                        xa.Value = Trim(item.ItemType)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("VAT")
                        xa.Value = Trim(item.VAT)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("OrderNumber_Internal")
                        ' Both order number attributes are written for each item, and Trim turns
                        ' an unset value into an empty attribute.
                        xa.Value = Trim(item.OrderNumber_Internal)
                        dnot.Attributes.Append(xa)

                        xa = importDoc.CreateAttribute("OrderNumber_Customer")
                        xa.Value = Trim(item.OrderNumber_Customer)
                        dnot.Attributes.Append(xa)
                    Next
                Next
            End If
            ' returnDoc only names the finished document, which is returned with every note and
            ' item already attached.
            returnDoc = importDoc
            Return returnDoc
        Catch ex As Exception
            ' Throw ex rethrows the same exception object but restarts its stack trace at this
            ' line. The caller therefore sees this function as the origin rather than the property
            ' access that failed.
            Throw ex
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Writes the notes in the GALLENEX layout, using partnerID as the customer number of every
    ''' note instead of each note's own CustomerID_Internal as the parameterless overload does.
    ''' Apart from those two places, the header ZAKAZNICKE_CISLO and the item CISLO_DL prefix, both
    ''' overloads build the same document.
    ''' </summary>
    Public Function SaveToXML_GALLENEX(ByVal partnerID As Integer) As XmlDocument
        ' Any exception in the body is caught and dropped. Control then reaches End Function
        ' without a Return, so the caller receives Nothing and no error, and must test the result
        ' for Nothing.
        Try
            Dim returnDoc As XmlDocument

            Dim rspData As New XmlDocument
            Dim xDec As XmlDeclaration
            ' The declaration names windows-1250 as the encoding, and XmlDocument.Save to a file
            ' or stream writes the output in the encoding named there.
            xDec = rspData.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            rspData.AppendChild(xDec)
            ' A document has one root: a single note is the DODACI_LIST itself, several notes go
            ' under one DODACI_LISTY.
            Dim xRoot As XmlNode = rspData
            If Me.Count > 1 Then xRoot = rspData.AppendChild(rspData.CreateElement("DODACI_LISTY"))

            ' With zero notes neither branch adds an element, so the document holds only the
            ' declaration and has no root element.
            If Me.Count > 0 Then
                For Each itm As DeliveryNote In Me
                    Dim xDN As XmlElement
                    ' Each note becomes one DODACI_LIST holding INFORMATION, HLAVICKA and POLOZKY.
                    ' The order of the AppendChild calls below fixes that element order in the
                    ' output.
                    xDN = rspData.CreateElement("DODACI_LIST")
                    xRoot.AppendChild(xDN)

                    Dim xINFO As XmlElement
                    xINFO = rspData.CreateElement("INFORMATION")
                    xDN.AppendChild(xINFO)

                    Dim xINFO_VER As XmlElement
                    xINFO_VER = rspData.CreateElement("VERSION")
                    ' The same fixed text is written for every note. It does not depend on the
                    ' application version used by the Ixleza export.
                    xINFO_VER.InnerText = "127"
                    xINFO.AppendChild(xINFO_VER)

                    ' HEADER
                    Dim xHEAD As XmlElement
                    xHEAD = rspData.CreateElement("HLAVICKA")
                    xDN.AppendChild(xHEAD)

                    Dim xHEAD_ID As XmlElement
                    xHEAD_ID = rspData.CreateElement("CISLO_DL")
                    ' The header number is the note's Number as stored, without the trimming the
                    ' Ixleza export applies.
                    xHEAD_ID.InnerText = itm.Number
                    xHEAD.AppendChild(xHEAD_ID)

                    Dim xHEAD_deliveryCondition As XmlElement
                    xHEAD_deliveryCondition = rspData.CreateElement("DODACI_PODMINKY")
                    ' DODACI_PODMINKY, CISLO_OBJEDNAVKY and both POZNAMKA elements are always
                    ' present but always empty, since no note or item data goes into them.
                    xHEAD_deliveryCondition.InnerText = ""
                    xHEAD.AppendChild(xHEAD_deliveryCondition)

                    Dim xHEAD_orderNumber As XmlElement
                    xHEAD_orderNumber = rspData.CreateElement("CISLO_OBJEDNAVKY")
                    xHEAD_orderNumber.InnerText = ""
                    xHEAD.AppendChild(xHEAD_orderNumber)

                    Dim xCUST As XmlElement
                    xCUST = rspData.CreateElement("ZAKAZNICKE_CISLO")
                    ' CStr gives plain digits for the Integer, for example 42, and the same
                    ' partnerID also starts every item's CISLO_DL below.
                    xCUST.InnerText = CStr(partnerID)
                    xHEAD.AppendChild(xCUST)

                    Dim xHEAD_DATE As XmlElement
                    xHEAD_DATE = rspData.CreateElement("DATUM")
                    ' dd.MM.yyyy always gives a two-digit day and month and a four-digit year. The
                    ' dots are literal characters, so the culture does not change this text. A
                    ' note whose date was never set writes the minimum Date value in this form.
                    xHEAD_DATE.InnerText = itm.DateCreated.ToString("dd.MM.yyyy")
                    xHEAD.AppendChild(xHEAD_DATE)

                    Dim xHEAD_COMMENT As XmlElement
                    xHEAD_COMMENT = rspData.CreateElement("POZNAMKA")
                    xHEAD_COMMENT.InnerText = ""
                    xHEAD.AppendChild(xHEAD_COMMENT)

                    ' ITEMS
                    Dim xITEMS As XmlElement
                    xITEMS = rspData.CreateElement("POLOZKY")
                    xDN.AppendChild(xITEMS)

                    ' Positions restart at 1 for each note because iPoz is declared inside the
                    ' note loop. A note with three items gets POZICE 1, 2 and 3, in the order
                    ' Items.Values yields them.
                    Dim iPoz As Integer = 1
                    For Each dni As DeliveryNoteItem In itm.Items.Values
                        Dim xITEM As XmlElement
                        xITEM = rspData.CreateElement("POLOZKA")
                        xITEMS.AppendChild(xITEM)

                        Dim xITEMS_NUM As XmlElement
                        xITEMS_NUM = rspData.CreateElement("CISLO_DL")
                        ' Every item of a note repeats the same composed number: partnerID, the
                        ' fixed _VYD_ text, then the note Number. With partnerID 42 and Number D7
                        ' it is 42_VYD_D7, while the header CISLO_DL holds only D7.
                        xITEMS_NUM.InnerText = partnerID & "_VYD_" & itm.Number
                        xITEM.AppendChild(xITEMS_NUM)

                        Dim xITEMS_POS As XmlElement
                        xITEMS_POS = rspData.CreateElement("POZICE")
                        ' iPoz becomes text through implicit Integer conversion and is incremented
                        ' right after, so the next item gets the next number.
                        xITEMS_POS.InnerText = iPoz
                        xITEM.AppendChild(xITEMS_POS)
                        iPoz += 1

                        Dim xITEMS_GID As XmlElement
                        xITEMS_GID = rspData.CreateElement("VYROBEK_ID")
                        ' VYROBEK_ID takes the item's GroupKey, not its ProductKey, so items that
                        ' share a group write the same VYROBEK_ID.
                        xITEMS_GID.InnerText = dni.GroupKey
                        xITEM.AppendChild(xITEMS_GID)

                        Dim xITEMS_GNAME As XmlElement
                        xITEMS_GNAME = rspData.CreateElement("VYROBEK")
                        ' VYROBEK and OBECNY_VYROBEK both receive the item Text, so the two
                        ' elements always hold identical values.
                        xITEMS_GNAME.InnerText = dni.Text
                        xITEM.AppendChild(xITEMS_GNAME)

                        Dim xITEMS_OVYROBEK As XmlElement
                        xITEMS_OVYROBEK = rspData.CreateElement("OBECNY_VYROBEK")
                        xITEMS_OVYROBEK.InnerText = dni.Text
                        xITEM.AppendChild(xITEMS_OVYROBEK)

                        Dim xITEMS_COMMENT As XmlElement
                        xITEMS_COMMENT = rspData.CreateElement("POZNAMKA")
                        xITEMS_COMMENT.InnerText = ""
                        xITEM.AppendChild(xITEMS_COMMENT)

                        Dim xITEMS_QUAN As XmlElement
                        xITEMS_QUAN = rspData.CreateElement("MNOZSTVI")
                        ' Quantity is formatted with the invariant culture and two decimals, so
                        ' the separator is always a dot whatever the regional settings: 3 becomes
                        ' 3.00 and 1.234 becomes 1.23.
                        xITEMS_QUAN.InnerText = dni.Quantity.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
                        xITEM.AppendChild(xITEMS_QUAN)

                        Dim xITEMS_UWVAT As XmlElement
                        xITEMS_UWVAT = rspData.CreateElement("CENA_MC")
                        ' Math.Round to two places keeps a Double. Assigning it to InnerText
                        ' converts it with the current culture and drops trailing zeros: 12.3456
                        ' becomes 12.35, and 12.5 stays 12.5, written as 12,5 where the comma is
                        ' the decimal separator. This differs from the fixed dot in MNOZSTVI.
                        xITEMS_UWVAT.InnerText = Math.Round(dni.TotalPriceMC, 2)
                        xITEM.AppendChild(xITEMS_UWVAT)

                        Dim xITEMS_per As XmlElement
                        xITEMS_per = rspData.CreateElement("CENA_KS")
                        ' The unit price is derived from the line total with VAT rather than read
                        ' from UnitPriceAfterDiscountWithVAT, so it matches CENA_CELKEM divided by
                        ' a non-zero quantity. For example, a total of 121 at quantity 4 gives
                        ' 30.25. The text conversion follows the same culture rules as CENA_MC.
                        xITEMS_per.InnerText = If(dni.Quantity <> 0, Math.Round(dni.TotalPriceAfterDiscountWithVAT / dni.Quantity, 2), Math.Round(dni.UnitPriceAfterDiscountWithVAT, 2))
                        xITEM.AppendChild(xITEMS_per)

                        Dim xITEMS_TP As XmlElement
                        xITEMS_TP = rspData.CreateElement("CENA_CELKEM")
                        ' CENA_CELKEM is the stored line total with VAT rounded to two places, not
                        ' recomputed from quantity and unit price. A total of 100.004 is written
                        ' as 100, with no fractional part.
                        xITEMS_TP.InnerText = Math.Round(dni.TotalPriceAfterDiscountWithVAT, 2)
                        xITEM.AppendChild(xITEMS_TP)

                        Dim xITEMS_ju As XmlElement
                        xITEMS_ju = rspData.CreateElement("JEDNOTKA_GALLENEX")
                        ' JEDNOTKA_GALLENEX carries the item's Unit text unchanged.
                        xITEMS_ju.InnerText = dni.Unit
                        xITEM.AppendChild(xITEMS_ju)

                        Dim xITEMS_Mnozstvi As XmlElement
                        xITEMS_Mnozstvi = rspData.CreateElement("MNOZSTVI_GALLENEX")
                        ' MNOZSTVI_GALLENEX repeats MNOZSTVI with the same invariant two-decimal
                        ' format, so the two elements always match.
                        xITEMS_Mnozstvi.InnerText = dni.Quantity.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
                        xITEM.AppendChild(xITEMS_Mnozstvi)

                    Next
                Next

            End If
            ' Reaching this point means the whole document was built. With one note its root is
            ' that DODACI_LIST; with several it is DODACI_LISTY.
            returnDoc = rspData
            Return returnDoc
        Catch

        End Try
    End Function

    ''' <summary>
    ''' Writes the GALLENEX layout, taking the customer number from each note's CustomerID_Internal,
    ''' so one document can carry notes for different customers. A note whose CustomerID_Internal is
    ''' -1 writes -1 both in ZAKAZNICKE_CISLO and at the start of each item's CISLO_DL.
    ''' </summary>
    Public Function SaveToXML_GALLENEX() As XmlDocument
        ' As in the partnerID overload, an exception here is swallowed and the function returns
        ' Nothing to its caller.
        Try
            Dim returnDoc As XmlDocument

            Dim rspData As New XmlDocument
            Dim xDec As XmlDeclaration
            xDec = rspData.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)
            rspData.AppendChild(xDec)
            ' The root choice matches the partnerID overload. With Count 1, xRoot stays the
            ' document itself; with Count 3, it becomes a new DODACI_LISTY element holding three
            ' DODACI_LIST children.
            Dim xRoot As XmlNode = rspData
            If Me.Count > 1 Then xRoot = rspData.AppendChild(rspData.CreateElement("DODACI_LISTY"))

            If Me.Count > 0 Then
                For Each itm As DeliveryNote In Me
                    Dim xDN As XmlElement
                    xDN = rspData.CreateElement("DODACI_LIST")
                    xRoot.AppendChild(xDN)

                    Dim xINFO As XmlElement
                    xINFO = rspData.CreateElement("INFORMATION")
                    xDN.AppendChild(xINFO)

                    Dim xINFO_VER As XmlElement
                    xINFO_VER = rspData.CreateElement("VERSION")
                    ' The VERSION text is the same fixed value as in the partnerID overload, so
                    ' changing one without the other makes the two exports disagree.
                    xINFO_VER.InnerText = "127"
                    xINFO.AppendChild(xINFO_VER)

                    ' HEADER
                    Dim xHEAD As XmlElement
                    xHEAD = rspData.CreateElement("HLAVICKA")
                    xDN.AppendChild(xHEAD)

                    Dim xHEAD_ID As XmlElement
                    xHEAD_ID = rspData.CreateElement("CISLO_DL")
                    xHEAD_ID.InnerText = itm.Number
                    xHEAD.AppendChild(xHEAD_ID)

                    Dim xHEAD_deliveryCondition As XmlElement
                    xHEAD_deliveryCondition = rspData.CreateElement("DODACI_PODMINKY")
                    xHEAD_deliveryCondition.InnerText = ""
                    xHEAD.AppendChild(xHEAD_deliveryCondition)

                    Dim xHEAD_orderNumber As XmlElement
                    xHEAD_orderNumber = rspData.CreateElement("CISLO_OBJEDNAVKY")
                    xHEAD_orderNumber.InnerText = ""
                    xHEAD.AppendChild(xHEAD_orderNumber)

                    Dim xCUST As XmlElement
                    xCUST = rspData.CreateElement("ZAKAZNICKE_CISLO")
                    ' CustomerID_Internal is an Integer converted to text implicitly, for example
                    ' 42. It is the header value that differs from the partnerID overload.
                    xCUST.InnerText = itm.CustomerID_Internal
                    xHEAD.AppendChild(xCUST)

                    Dim xHEAD_DATE As XmlElement
                    xHEAD_DATE = rspData.CreateElement("DATUM")
                    xHEAD_DATE.InnerText = itm.DateCreated.ToString("dd.MM.yyyy")
                    xHEAD.AppendChild(xHEAD_DATE)

                    Dim xHEAD_COMMENT As XmlElement
                    xHEAD_COMMENT = rspData.CreateElement("POZNAMKA")
                    xHEAD_COMMENT.InnerText = ""
                    xHEAD.AppendChild(xHEAD_COMMENT)

                    ' ITEMS
                    Dim xITEMS As XmlElement
                    xITEMS = rspData.CreateElement("POLOZKY")
                    xDN.AppendChild(xITEMS)

                    Dim iPoz As Integer = 1
                    For Each dni As DeliveryNoteItem In itm.Items.Values
                        Dim xITEM As XmlElement
                        xITEM = rspData.CreateElement("POLOZKA")
                        xITEMS.AppendChild(xITEM)

                        Dim xITEMS_NUM As XmlElement
                        xITEMS_NUM = rspData.CreateElement("CISLO_DL")
                        ' The item number prefix is the note's CustomerID_Internal. Customer 42
                        ' with Number D7 gives 42_VYD_D7, matching the ZAKAZNICKE_CISLO of the
                        ' same note.
                        xITEMS_NUM.InnerText = itm.CustomerID_Internal & "_VYD_" & itm.Number
                        xITEM.AppendChild(xITEMS_NUM)

                        Dim xITEMS_POS As XmlElement
                        xITEMS_POS = rspData.CreateElement("POZICE")
                        xITEMS_POS.InnerText = iPoz
                        xITEM.AppendChild(xITEMS_POS)
                        iPoz += 1

                        Dim xITEMS_GID As XmlElement
                        xITEMS_GID = rspData.CreateElement("VYROBEK_ID")
                        xITEMS_GID.InnerText = dni.GroupKey
                        xITEM.AppendChild(xITEMS_GID)

                        Dim xITEMS_GNAME As XmlElement
                        xITEMS_GNAME = rspData.CreateElement("VYROBEK")
                        xITEMS_GNAME.InnerText = dni.Text
                        xITEM.AppendChild(xITEMS_GNAME)

                        Dim xITEMS_OVYROBEK As XmlElement
                        xITEMS_OVYROBEK = rspData.CreateElement("OBECNY_VYROBEK")
                        xITEMS_OVYROBEK.InnerText = dni.Text
                        xITEM.AppendChild(xITEMS_OVYROBEK)

                        Dim xITEMS_COMMENT As XmlElement
                        xITEMS_COMMENT = rspData.CreateElement("POZNAMKA")
                        xITEMS_COMMENT.InnerText = ""
                        xITEM.AppendChild(xITEMS_COMMENT)

                        Dim xITEMS_QUAN As XmlElement
                        xITEMS_QUAN = rspData.CreateElement("MNOZSTVI")
                        xITEMS_QUAN.InnerText = dni.Quantity.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
                        xITEM.AppendChild(xITEMS_QUAN)

                        Dim xITEMS_UWVAT As XmlElement
                        xITEMS_UWVAT = rspData.CreateElement("CENA_MC")
                        xITEMS_UWVAT.InnerText = Math.Round(dni.TotalPriceMC, 2)
                        xITEM.AppendChild(xITEMS_UWVAT)

                        Dim xITEMS_per As XmlElement
                        xITEMS_per = rspData.CreateElement("CENA_KS")
                        ' CENA_KS follows the same rule as in the partnerID overload: the line
                        ' total with VAT divided by quantity, or the stored unit price when
                        ' quantity is 0. For example, a total of 50 at quantity 0.5 gives 100.
                        xITEMS_per.InnerText = If(dni.Quantity <> 0, Math.Round(dni.TotalPriceAfterDiscountWithVAT / dni.Quantity, 2), Math.Round(dni.UnitPriceAfterDiscountWithVAT, 2))
                        xITEM.AppendChild(xITEMS_per)

                        Dim xITEMS_TP As XmlElement
                        xITEMS_TP = rspData.CreateElement("CENA_CELKEM")
                        xITEMS_TP.InnerText = Math.Round(dni.TotalPriceAfterDiscountWithVAT, 2)
                        xITEM.AppendChild(xITEMS_TP)

                        Dim xITEMS_ju As XmlElement
                        xITEMS_ju = rspData.CreateElement("JEDNOTKA_GALLENEX")
                        xITEMS_ju.InnerText = dni.Unit
                        xITEM.AppendChild(xITEMS_ju)

                        Dim xITEMS_Mnozstvi As XmlElement
                        xITEMS_Mnozstvi = rspData.CreateElement("MNOZSTVI_GALLENEX")
                        xITEMS_Mnozstvi.InnerText = dni.Quantity.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
                        xITEM.AppendChild(xITEMS_Mnozstvi)

                    Next
                Next

            End If
            ' The document returned here has the same element layout as the partnerID overload's
            ' output; only the customer number values differ.
            returnDoc = rspData
            Return returnDoc

        Catch

        End Try
    End Function

End Class
End Namespace
