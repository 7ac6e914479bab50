' Converts invoice lists between XML and Invoice objects that hold keyed InvoiceItem children. The
' list can be written back in the same attribute layout or as FAKTURA elements. The path overload
' of LoadFromXML_Ixleza only loads the document and hands it to the document overload, which does
' all the parsing. That overload reads each Invoice element's attributes into local defaults,
' builds the Invoice, attaches its items under string keys and adds the invoice to the list, which
' is the only state the methods share. Amounts, quantities and dates go through InterfaceFunctions
' helpers, and IDs go through VB's own conversions. The two save methods read the list and do not
' change it.
Imports System.Xml

Namespace RALMETECInformation

    ''' <summary>
    ''' Holds invoices read from and written to the Ixleza XML format, and written to the FAKTURA
    ''' layout. Serialising the list also serialises each Invoice, so Invoice must be serialisable
    ''' too.
    ''' </summary>
    <Serializable()> Public Class InvoiceList
        Inherits List(Of Invoice)

        ''' <summary>
        ''' Declared with no access modifier, so as a Sub in a class it is Public, like the overload
        ''' below. It loads the whole file into memory and leaves all parsing to that overload.
        ''' </summary>
        Sub LoadFromXML_Ixleza(ByVal XMLFile As String)

            Dim XMLDoc As New Xml.XmlDocument
            ' Load sits outside any Try, so a missing file or malformed XML throws to the caller.
            ' Errors in the content are rethrown to the caller by the overload below.
            XMLDoc.Load(XMLFile)
            ' The overload clears the list before reading it. A well-formed file with no matching
            ' Invoice elements therefore leaves the list empty instead of keeping the invoices
            ' from an earlier load.
            Me.LoadFromXML_Ixleza(XMLDoc)

        End Sub

        ''' <summary>
        ''' Replaces the list with the invoices found under /Ixleza.XMLService/Invoice. Any
        ''' exception ends the load and is rethrown to the caller. This includes non-numeric
        ''' text in an ID attribute. The list is then left empty, as ImportEDI expects after a
        ''' failed load. A document with another root name yields an empty list.
        ''' </summary>
        Public Sub LoadFromXML_Ixleza(ByVal x As Xml.XmlDocument)
            ' Everything, including the Clear, sits inside the Try, so the Catch below runs for
            ' any failure from the first invoice onward.
            Try

                ' Clearing first makes the load a replacement rather than an append. Loading the
                ' same document twice yields one copy of each invoice, not two.
                Me.Clear()

                ' The count is taken once. The loop then re-runs the same XPath for every
                ' attribute and indexes the result with i, which reaches the same element each
                ' time because this method never changes the document. The path is absolute, so
                ' the root must be named Ixleza.XMLService and Invoice elements must be its direct
                ' children; deeper Invoice elements are not counted.
                Dim Cnt As Integer = x.SelectNodes("/Ixleza.XMLService/Invoice").Count
                ' i walks the invoices. ii is reused by the item loop below and restarts at 0 for
                ' each invoice, so item positions, and the fallback keys built from them, are
                ' counted per invoice.
                Dim i As Integer = 0, ii As Integer = 0

                While (i < Cnt)

                    ' Every field starts at a default that stands when its attribute is missing:
                    ' -1 for IDs, an empty string for text and 0.0 for amounts. An attribute that
                    ' is present but empty is not treated as missing. A text field then gets an
                    ' empty string, while an ID read by implicit conversion throws on the empty
                    ' value and ends the load.
                    Dim f_InvoiceID As Long = -1
                    Dim f_DocTypeID As Integer = -1
                    Dim f_Number As String = ""
                    Dim f_DistributorName As String = ""
                    Dim f_DistributorAddress1 As String = ""
                    Dim f_DistributorAddress2 As String = ""
                    Dim f_DistributorAddress3 As String = ""
                    Dim f_DistributorAddress4 As String = ""
                    Dim f_DistributorRegNo1 As String = ""
                    Dim f_DistributorRegNo2 As String = ""
                    Dim f_DistributorVATNo As String = ""
                    Dim f_DistributorBankName As String = ""
                    Dim f_DistributorBankAccount As String = ""
                    Dim f_CustomerRegNo1 As String = ""
                    Dim f_CustomerRegNo2 As String = ""
                    Dim f_CustomerVATNo As String = ""
                    Dim f_CustomerName As String = ""
                    Dim f_CustomerID_Internal As Integer = -1
                    Dim f_CustomerAddress1 As String = ""
                    Dim f_CustomerAddress2 As String = ""
                    Dim f_CustomerAddress3 As String = ""
                    Dim f_CustomerAddress4 As String = ""
                    Dim f_DeliveryName As String = ""
                    Dim f_DeliveryID_Internal As Integer = -1
                    Dim f_DeliveryAddress1 As String = ""
                    Dim f_DeliveryAddress2 As String = ""
                    Dim f_DeliveryAddress3 As String = ""
                    Dim f_DeliveryAddress4 As String = ""
                    ' Assigning Nothing to a Date gives Date.MinValue. An invoice without
                    ' DateCreated, DatePayment or DateUZP carries that minimum date into the
                    ' Invoice and into both save formats.
                    Dim f_DateCreated As Date = Nothing
                    Dim f_DatePayment As Date = Nothing
                    Dim f_DateUZP As Date = Nothing
                    Dim f_CurrencyDefault As String = ""
                    Dim f_CurrencyOfPayment As String = ""
                    Dim f_InvoiceType As String = ""
                    ' PaymentTypeID defaults to -1 like the other IDs, but it is read with Val
                    ' below, so it behaves differently on bad text.
                    Dim f_PaymentTypeID As Integer = -1
                    Dim f_PaymentType As String = ""
                    Dim f_TransportType As String = ""
                    ' Amounts stay at 0.0 when their attribute is absent, so after loading a
                    ' missing Value cannot be told apart from a Value of zero.
                    Dim f_Value As Double = 0.0
                    Dim f_ValueWithVAT As Double = 0.0
                    Dim f_ValueWithVAT_Payed As Double = 0.0
                    Dim f_ValueWithVAT_ToPay As Double = 0.0
                    Dim f_VariabilniSymbol As String = ""
                    Dim f_KonstantniSymbol As String = ""
                    Dim f_IDSklad As Integer = -1
                    Dim f_Sklad As String = ""
                    Dim f_IDStredisko As Integer = -1
                    Dim f_Stredisko As String = ""

                    ' read data from XML
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("InvoiceID") IsNot Nothing Then f_InvoiceID = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("InvoiceID").Value
                    ' IDs such as InvoiceID and DocTypeID are assigned straight from the attribute
                    ' text, so VB converts the string implicitly. Text that is not a number throws
                    ' InvalidCastException and ends the whole load through the Catch below.
                    ' InvoiceID goes into a Long and the others into Integer, so a value beyond
                    ' the Integer range overflows here.
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DocTypeID") IsNot Nothing Then f_DocTypeID = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DocTypeID").Value
                    ' Text attributes are copied as they are, without Trim. Leading and trailing
                    ' spaces are stripped only on the way out, in SaveToXML_Ixleza.
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("Number") IsNot Nothing Then f_Number = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("Number").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorName") IsNot Nothing Then f_DistributorName = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorName").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorAddress1") IsNot Nothing Then f_DistributorAddress1 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorAddress1").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorAddress2") IsNot Nothing Then f_DistributorAddress2 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorAddress2").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorAddress3") IsNot Nothing Then f_DistributorAddress3 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorAddress3").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorAddress4") IsNot Nothing Then f_DistributorAddress4 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorAddress4").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorRegNo1") IsNot Nothing Then f_DistributorRegNo1 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorRegNo1").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorRegNo2") IsNot Nothing Then f_DistributorRegNo2 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorRegNo2").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorVATNo") IsNot Nothing Then f_DistributorVATNo = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorVATNo").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorBankName") IsNot Nothing Then f_DistributorBankName = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorBankName").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorBankAccount") IsNot Nothing Then f_DistributorBankAccount = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DistributorBankAccount").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerRegNo1") IsNot Nothing Then f_CustomerRegNo1 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerRegNo1").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerRegNo2") IsNot Nothing Then f_CustomerRegNo2 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerRegNo2").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerVATNo") IsNot Nothing Then f_CustomerVATNo = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerVATNo").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerName") IsNot Nothing Then f_CustomerName = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerName").Value
                    ' CustomerID_Internal goes through the same implicit Integer conversion as the
                    ' IDs above, so it also throws on non-numeric text. Its -1 default ends up in
                    ' ZAKAZNICKE_CISLO of the FAKTURA output.
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerID_Internal") IsNot Nothing Then f_CustomerID_Internal = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerID_Internal").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerAddress1") IsNot Nothing Then f_CustomerAddress1 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerAddress1").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerAddress2") IsNot Nothing Then f_CustomerAddress2 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerAddress2").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerAddress3") IsNot Nothing Then f_CustomerAddress3 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerAddress3").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerAddress4") IsNot Nothing Then f_CustomerAddress4 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CustomerAddress4").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryName") IsNot Nothing Then f_DeliveryName = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryName").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryID_Internal") IsNot Nothing Then f_DeliveryID_Internal = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryID_Internal").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryAddress1") IsNot Nothing Then f_DeliveryAddress1 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryAddress1").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryAddress2") IsNot Nothing Then f_DeliveryAddress2 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryAddress2").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryAddress3") IsNot Nothing Then f_DeliveryAddress3 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryAddress3").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryAddress4") IsNot Nothing Then f_DeliveryAddress4 = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DeliveryAddress4").Value
                    ' Appending "" turns the attribute value into a string, and Trim then strips
                    ' the padding. A value written with surrounding spaces therefore reaches
                    ' GetDateFromXMLAttribute without them; which forms that helper accepts is
                    ' decided there.
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DateCreated") IsNot Nothing Then f_DateCreated = InterfaceFunctions.GetDateFromXMLAttribute(Trim(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DateCreated").Value & ""))
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DatePayment") IsNot Nothing Then f_DatePayment = InterfaceFunctions.GetDateFromXMLAttribute(Trim(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DatePayment").Value & ""))
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DateUZP") IsNot Nothing Then f_DateUZP = InterfaceFunctions.GetDateFromXMLAttribute(Trim(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("DateUZP").Value & ""))
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CurrencyDefault") IsNot Nothing Then f_CurrencyDefault = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CurrencyDefault").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CurrencyOfPayment") IsNot Nothing Then f_CurrencyOfPayment = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("CurrencyOfPayment").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("InvoiceType") IsNot Nothing Then f_InvoiceType = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("InvoiceType").Value
                    ' Unlike the implicit conversions above, Val never throws on text. It reads
                    ' leading digits and stops at the first character it cannot use, so "12abc"
                    ' gives 12, and "abc" or "" gives 0. The Double it returns is rounded into the
                    ' Integer, so "2.7" becomes 3.
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("PaymentTypeID") IsNot Nothing Then f_PaymentTypeID = Val(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("PaymentTypeID").Value)
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("PaymentType") IsNot Nothing Then f_PaymentType = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("PaymentType").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("TransportType") IsNot Nothing Then f_TransportType = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("TransportType").Value
                    ' Amounts go through InterfaceFunctions.cSysnum rather than an implicit
                    ' conversion, so that helper decides how separators and bad text are handled.
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("Value") IsNot Nothing Then f_Value = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("Value").Value)
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("ValueWithVAT") IsNot Nothing Then f_ValueWithVAT = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("ValueWithVAT").Value)
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("ValueWithVAT_Payed") IsNot Nothing Then f_ValueWithVAT_Payed = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("ValueWithVAT_Payed").Value)
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("ValueWithVAT_ToPay") IsNot Nothing Then f_ValueWithVAT_ToPay = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("ValueWithVAT_ToPay").Value)
                    ' VariabilniSymbol and KonstantniSymbol are kept as text, so any leading zeros
                    ' survive loading.
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("VariabilniSymbol") IsNot Nothing Then f_VariabilniSymbol = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("VariabilniSymbol").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("KonstantniSymbol") IsNot Nothing Then f_KonstantniSymbol = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("KonstantniSymbol").Value
                    ' IDSklad and IDStredisko are converted implicitly like the other IDs, while
                    ' Sklad and Stredisko stay text. SaveToXML_Ixleza writes these two IDs back
                    ' through Val rather than Trim.
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("IDSklad") IsNot Nothing Then f_IDSklad = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("IDSklad").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("Sklad") IsNot Nothing Then f_Sklad = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("Sklad").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("IDStredisko") IsNot Nothing Then f_IDStredisko = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("IDStredisko").Value
                    If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("Stredisko") IsNot Nothing Then f_Stredisko = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).Attributes("Stredisko").Value

                    ' Arguments are positional and must stay in the order of the Invoice
                    ' constructor's parameters. The literals "", False, "" after
                    ' ValueWithVAT_ToPay and the final "" fill parameters for which this loader
                    ' reads no attribute, so every invoice built here gets those fixed values
                    ' there.
                    Dim newInvoice As New Invoice( _
                        f_InvoiceID, _
                        f_DocTypeID, _
                        f_Number, _
                        f_DistributorName, _
                        f_DistributorAddress1, _
                        f_DistributorAddress2, _
                        f_DistributorAddress3, _
                        f_DistributorAddress4, _
                        f_DistributorRegNo1, _
                        f_DistributorRegNo2, _
                        f_DistributorVATNo, _
                        f_DistributorBankName, _
                        f_DistributorBankAccount, _
                        f_CustomerRegNo1, _
                        f_CustomerRegNo2, _
                        f_CustomerVATNo, _
                        f_CustomerName, _
                        f_CustomerID_Internal, _
                        f_CustomerAddress1, _
                        f_CustomerAddress2, _
                        f_CustomerAddress3, _
                        f_CustomerAddress4, _
                        f_DeliveryName, _
                        f_DeliveryID_Internal, _
                        f_DeliveryAddress1, _
                        f_DeliveryAddress2, _
                        f_DeliveryAddress3, _
                        f_DeliveryAddress4, _
                        f_DateCreated, _
                        f_DatePayment, _
                        f_DateUZP, _
                        f_CurrencyDefault, _
                        f_CurrencyOfPayment, _
                        f_InvoiceType, _
                        f_PaymentTypeID, _
                        f_PaymentType, _
                        f_TransportType, _
                        f_Value, _
                        f_ValueWithVAT, _
                        f_ValueWithVAT_Payed, _
                        f_ValueWithVAT_ToPay, _
                        "", _
                        False, _
                        "", _
                        f_VariabilniSymbol, _
                        f_KonstantniSymbol, _
                        f_IDSklad, _
                        f_Sklad, _
                        f_IDStredisko, _
                        f_Stredisko, _
                        "")

                    ' items data
                    For ii = 0 To x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Count - 1

                        ' A fresh set of defaults is made for every item, so a value from the
                        ' previous item never carries over to one whose attribute is missing. The
                        ' item path is relative to the Invoice element, so only its
                        ' InvoiceItems/Item children are read. An invoice with none skips this
                        ' body and gets no items added.
                        Dim f_ItemID As Integer = -1
                        Dim f_ItemTypeID As Integer = -1
                        Dim f_GroupID As Integer = -1
                        Dim f_ProductID As Integer = -1
                        Dim f_GroupKey As String = ""
                        Dim f_ProductKey As String = ""
                        Dim f_Mark As String = ""
                        Dim f_Quantity As Double = 0.0
                        Dim f_DiscountPercent As Double = 0.0
                        Dim f_UnitPriceAfterDiscount As Double = 0.0
                        Dim f_UnitPriceAfterDiscountWithVAT As Double = 0.0
                        Dim f_TotalPriceAfterDiscount As Double = 0.0
                        Dim f_TotalPriceAfterDiscountWithVAT As Double = 0.0
                        Dim f_TotalPriceMC As Double = 0.0
                        Dim f_Unit As String = ""
                        Dim f_Text As String = ""
                        Dim f_ItemType As String = ""
                        Dim f_StockDocumentNumber As String = ""
                        ' StockDocumentID defaults to -1. SaveToXML_Ixleza groups items by this
                        ' value, so all items left at -1 share one StockDocumentsList entry.
                        Dim f_StockDocumentID As Integer = -1
                        Dim f_VAT As Double = 0.0

                        ' ItemID goes through the same implicit Integer conversion as the invoice
                        ' IDs, and its value also forms the item's key below.
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ItemID") IsNot Nothing Then f_ItemID = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ItemID").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ItemTypeID") IsNot Nothing Then f_ItemTypeID = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ItemTypeID").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("GroupID") IsNot Nothing Then f_GroupID = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("GroupID").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ProductID") IsNot Nothing Then f_ProductID = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ProductID").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("GroupKey") IsNot Nothing Then f_GroupKey = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("GroupKey").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ProductKey") IsNot Nothing Then f_ProductKey = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ProductKey").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("Mark") IsNot Nothing Then f_Mark = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("Mark").Value
                        ' Quantity and all price fields go through cSysnum, just like the invoice
                        ' amounts.
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("Quantity") IsNot Nothing Then f_Quantity = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("Quantity").Value)
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("DiscountPercent") IsNot Nothing Then f_DiscountPercent = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("DiscountPercent").Value)
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("UnitPriceAfterDiscount") IsNot Nothing Then f_UnitPriceAfterDiscount = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("UnitPriceAfterDiscount").Value)
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("UnitPriceAfterDiscountWithVAT") IsNot Nothing Then f_UnitPriceAfterDiscountWithVAT = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("UnitPriceAfterDiscountWithVAT").Value)
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("TotalPriceAfterDiscount") IsNot Nothing Then f_TotalPriceAfterDiscount = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("TotalPriceAfterDiscount").Value)
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("TotalPriceAfterDiscountWithVAT") IsNot Nothing Then f_TotalPriceAfterDiscountWithVAT = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("TotalPriceAfterDiscountWithVAT").Value)
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("TotalPriceMC") IsNot Nothing Then f_TotalPriceMC = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("TotalPriceMC").Value)
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("Unit") IsNot Nothing Then f_Unit = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("Unit").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("Text") IsNot Nothing Then f_Text = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("Text").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ItemType") IsNot Nothing Then f_ItemType = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("ItemType").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("StockDocumentNumber") IsNot Nothing Then f_StockDocumentNumber = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("StockDocumentNumber").Value
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("StockDocumentID") IsNot Nothing Then f_StockDocumentID = x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("StockDocumentID").Value
                        ' Two items with the same explicit ItemID produce the same key in the Add
                        ' below. Items without an ItemID differ by position: the third item in an
                        ' invoice gets "KEY_-1_2". An explicit ItemID of -1 is treated exactly
                        ' like a missing one.
                        If x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("VAT") IsNot Nothing Then f_VAT = InterfaceFunctions.cSysnum(x.SelectNodes("/Ixleza.XMLService/Invoice").Item(i).SelectNodes("InvoiceItems/Item").Item(ii).Attributes("VAT").Value)

                        ' Items are keyed "KEY_" plus the ItemID, e.g. ItemID 17 gives "KEY_17".
                        ' An item without an ItemID attribute gets "KEY_-1_" plus its position.
                        newInvoice.Items.Add("KEY_" & f_ItemID & IIf(f_ItemID = -1, "_" & ii, ""), _
                            New InvoiceItem( _
                            f_ItemID, _
                            f_ItemTypeID, _
                            f_GroupID, _
                            f_ProductID, _
                            f_GroupKey, _
                            f_ProductKey, _
                            f_Mark, _
                            f_Quantity, _
                            f_DiscountPercent, _
                            f_UnitPriceAfterDiscount, _
                            f_UnitPriceAfterDiscountWithVAT, _
                            f_TotalPriceAfterDiscount, _
                            f_TotalPriceAfterDiscountWithVAT, _
                            f_TotalPriceMC, _
                            f_Unit, _
                            f_Text, _
                            f_ItemType, _
                            f_StockDocumentNumber, _
                            f_StockDocumentID, _
                            f_VAT, _
                            "", "", ""))

                    Next
                    ' The invoice joins the list only after all its items are built, so an invoice
                    ' whose items failed to parse is never added.
                    Me.Add(newInvoice)

                    ' Advanced at the end of the body, counting toward the Cnt taken before the
                    ' loop.
                    i += 1
                End While
            Catch ex As Exception
                ' Clearing here also drops the invoices added before the failing one, so earlier
                ' successes in the same document are discarded too.
                Me.Clear()
                ' A bare Throw passes on the same exception with its original stack trace, so the
                ' caller sees which conversion or parse failed.
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Writes every invoice and its items as attributes, in the layout LoadFromXML_Ixleza
        ''' reads. It also writes a StockDocumentsList per invoice. An exception is rethrown to the
        ''' caller.
        ''' </summary>
        Public Function SaveToXML_Ixleza() As XmlDocument
            ' The whole build is inside the Try, so an error reaches the caller as an exception
            ' and no partial document is returned.
            Try

                ' create xml document 
                Dim Xntp_Attrib As XmlAttribute
                ' Xntp_Attrib is reused for every attribute. Each CreateAttribute call makes a new
                ' node, so reusing the variable never shares one attribute between elements.
                Dim Xntp_RootNode As XmlElement
                Dim xmlDec As XmlDeclaration
                Dim xmlDoc As New XmlDocument

                ' Passing Nothing for encoding and standalone gives a declaration that states only
                ' version="1.0", so the encoding of the saved text is left to the writer the
                ' caller saves with.
                xmlDec = xmlDoc.CreateXmlDeclaration("1.0", Nothing, Nothing)

                ' create nodes
                ' the header
                xmlDoc.AppendChild(xmlDec)
                ' The root name must match the path the loader selects,
                ' "/Ixleza.XMLService/Invoice", or a saved document reloads as an empty list.
                Xntp_RootNode = xmlDoc.CreateElement("Ixleza.XMLService")
                ' The root is appended after the declaration, because XmlDocument requires the
                ' declaration to be the first node.
                xmlDoc.AppendChild(Xntp_RootNode)
                Xntp_Attrib = xmlDoc.CreateAttribute("Version")
                ' The version of this project's assembly, as My.Application.Info reports it, is
                ' written on the root. LoadFromXML_Ixleza does not read it back.
                Xntp_Attrib.Value = My.Application.Info.Version.ToString
                Xntp_RootNode.Attributes.Append(Xntp_Attrib)

                If Me.Count > 0 Then
                    ' Invoices are written in list order. After LoadFromXML_Ixleza that is the
                    ' document order of the Invoice elements, so a load followed by a save keeps
                    ' their sequence.
                    For Each oInvo As Invoice In Me
                        Dim NodeInvoice As XmlElement
                        NodeInvoice = xmlDoc.CreateElement("Invoice")
                        Xntp_RootNode.AppendChild(NodeInvoice)

                        Xntp_Attrib = xmlDoc.CreateAttribute("InvoiceID")
                        ' Trim on a numeric property makes VB convert it to its text form first:
                        ' an InvoiceID of 1234 becomes "1234". A defaulted -1 is written as "-1"
                        ' rather than left out, so a reload sees an explicit -1.
                        Xntp_Attrib.Value = Trim(oInvo.InvoiceID)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DocTypeID")
                        Xntp_Attrib.Value = Trim(oInvo.DocTypeID)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("Number")
                        ' Strings are trimmed on output only, so leading and trailing spaces kept
                        ' by the loader are lost after a save; inner spaces stay.
                        Xntp_Attrib.Value = Trim(oInvo.Number)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorName")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorName)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorAddress1")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorAddress1)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorAddress2")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorAddress2)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorAddress3")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorAddress3)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorAddress4")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorAddress4)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorRegNo1")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorRegNo1)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorRegNo2")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorRegNo2)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorVATNo")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorVATNo)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorBankName")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorBankName)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DistributorBankAccount")
                        Xntp_Attrib.Value = Trim(oInvo.DistributorBankAccount)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerRegNo1")
                        Xntp_Attrib.Value = Trim(oInvo.CustomerRegNo1)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerRegNo2")
                        Xntp_Attrib.Value = Trim(oInvo.CustomerRegNo2)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerVATNo")
                        Xntp_Attrib.Value = Trim(oInvo.CustomerVATNo)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerName")
                        Xntp_Attrib.Value = Trim(oInvo.CustomerName)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerID_Internal")
                        ' CustomerID_Internal is written even at its -1 default, and the same
                        ' holds for DeliveryID_Internal below.
                        Xntp_Attrib.Value = Trim(oInvo.CustomerID_Internal)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerAddress1")
                        Xntp_Attrib.Value = Trim(oInvo.CustomerAddress1)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerAddress2")
                        Xntp_Attrib.Value = Trim(oInvo.CustomerAddress2)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerAddress3")
                        Xntp_Attrib.Value = Trim(oInvo.CustomerAddress3)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CustomerAddress4")
                        Xntp_Attrib.Value = Trim(oInvo.CustomerAddress4)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DeliveryName")
                        Xntp_Attrib.Value = Trim(oInvo.DeliveryName)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DeliveryID_Internal")
                        Xntp_Attrib.Value = Trim(oInvo.DeliveryID_Internal)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DeliveryAddress1")
                        Xntp_Attrib.Value = Trim(oInvo.DeliveryAddress1)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DeliveryAddress2")
                        Xntp_Attrib.Value = Trim(oInvo.DeliveryAddress2)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DeliveryAddress3")
                        Xntp_Attrib.Value = Trim(oInvo.DeliveryAddress3)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DeliveryAddress4")
                        Xntp_Attrib.Value = Trim(oInvo.DeliveryAddress4)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DateCreated")
                        ' A Date passed to Trim is converted in the current culture's date format,
                        ' so the attribute text depends on the machine's regional settings. An
                        ' unset date, Date.MinValue, is written too. Reading the date back depends
                        ' on what GetDateFromXMLAttribute accepts.
                        Xntp_Attrib.Value = Trim(oInvo.DateCreated)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DatePayment")
                        Xntp_Attrib.Value = Trim(oInvo.DatePayment)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("DateUZP")
                        Xntp_Attrib.Value = Trim(oInvo.DateUZP)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CurrencyDefault")
                        Xntp_Attrib.Value = Trim(oInvo.CurrencyDefault)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("CurrencyOfPayment")
                        Xntp_Attrib.Value = Trim(oInvo.CurrencyOfPayment)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("InvoiceType")
                        Xntp_Attrib.Value = Trim(oInvo.InvoiceType)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("PaymentTypeID")
                        ' PaymentTypeID is written through Trim like the other IDs, although it
                        ' was read through Val. A value the loader turned into 0 or rounded is
                        ' written in that form.
                        Xntp_Attrib.Value = Trim(oInvo.PaymentTypeID)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("PaymentType")
                        Xntp_Attrib.Value = Trim(oInvo.PaymentType)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("TransportType")
                        Xntp_Attrib.Value = Trim(oInvo.TransportType)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("Value")
                        ' A Double converted through Trim also follows the current culture, so the
                        ' decimal separator in Value and the other amounts can be a comma or a
                        ' point depending on the machine. cSysnum is what reads them back in.
                        Xntp_Attrib.Value = Trim(oInvo.Value)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("ValueWithVAT")
                        Xntp_Attrib.Value = Trim(oInvo.ValueWithVAT)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("ValueWithVAT_Payed")
                        Xntp_Attrib.Value = Trim(oInvo.ValueWithVAT_Payed)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("ValueWithVAT_ToPay")
                        Xntp_Attrib.Value = Trim(oInvo.ValueWithVAT_ToPay)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("VariabilniSymbol")
                        ' Symbols are written as text, so leading zeros kept by the loader come
                        ' out unchanged.
                        Xntp_Attrib.Value = Trim(oInvo.VariabilniSymbol)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("KonstantniSymbol")
                        Xntp_Attrib.Value = Trim(oInvo.KonstantniSymbol)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("IDSklad")
                        ' IDSklad is written through Val instead of Trim, so the attribute holds
                        ' the numeric result as text: "-1" for the loader's default or "7" for 7.
                        ' IDStredisko is handled the same way below.
                        Xntp_Attrib.Value = Val(oInvo.IDSklad)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("Sklad")
                        Xntp_Attrib.Value = Trim(oInvo.Sklad)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("IDStredisko")
                        Xntp_Attrib.Value = Val(oInvo.IDStredisko)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Xntp_Attrib = xmlDoc.CreateAttribute("Stredisko")
                        Xntp_Attrib.Value = Trim(oInvo.Stredisko)
                        NodeInvoice.Attributes.Append(Xntp_Attrib)

                        Dim NodeItems As XmlNode
                        ' Items go into an InvoiceItems child so that the loader's relative path
                        ' InvoiceItems/Item finds them. The element is created even when the
                        ' invoice has no items.
                        NodeItems = xmlDoc.CreateElement("InvoiceItems")

                        NodeInvoice.AppendChild(NodeItems)
                        ' items data
                        Dim CollStockList As New Collection
                        ' CollStockList is a new VB Collection for each invoice. It is 1-based and
                        ' keyed by string; the key is the StockDocumentID converted to text and
                        ' the value is the StockDocumentNumber. Because of the Contains check,
                        ' only the first item with a given ID supplies the number: items with IDs
                        ' 5, 5, 7 and numbers "A", "B", "C" give the entries "A" and "C".
                        For Each OItem As InvoiceItem In oInvo.Items.Values
                            With OItem

                                ' list all delivery notes
                                If Not CollStockList.Contains(.StockDocumentID) Then _
                                    CollStockList.Add(.StockDocumentNumber, .StockDocumentID)

                                Dim NodeItem As XmlNode
                                NodeItem = xmlDoc.CreateElement("Item")

                                ' Each Item element is appended before its attributes are set. The
                                ' attribute names match the ones LoadFromXML_Ixleza looks for, so
                                ' renaming one here requires the same change in the loader.
                                NodeItems.AppendChild(NodeItem)

                                Xntp_Attrib = xmlDoc.CreateAttribute("ItemID")
                                ' ItemID is written even when it is -1. On reload such items get
                                ' position-based keys again, because the loader treats -1 like a
                                ' missing ID.
                                Xntp_Attrib.Value = Trim(.ItemID)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("ItemTypeID")
                                Xntp_Attrib.Value = Trim(.ItemTypeID)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("GroupID")
                                Xntp_Attrib.Value = Trim(.GroupID)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("ProductID")
                                Xntp_Attrib.Value = Trim(.ProductID)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("GroupKey")
                                Xntp_Attrib.Value = Trim(.GroupKey)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("ProductKey")
                                Xntp_Attrib.Value = Trim(.ProductKey)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("Mark")
                                Xntp_Attrib.Value = Trim(.Mark)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("Quantity")
                                ' Quantity and the price fields become text in the current
                                ' culture, unlike the invariant "0.00" form used for MNOZSTVI in
                                ' SaveToXML_GALLENEX.
                                Xntp_Attrib.Value = Trim(.Quantity)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("DiscountPercent")
                                Xntp_Attrib.Value = Trim(.DiscountPercent)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("UnitPriceAfterDiscount")
                                Xntp_Attrib.Value = Trim(.UnitPriceAfterDiscount)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("UnitPriceAfterDiscountWithVAT")
                                Xntp_Attrib.Value = Trim(.UnitPriceAfterDiscountWithVAT)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("TotalPriceAfterDiscount")
                                Xntp_Attrib.Value = Trim(.TotalPriceAfterDiscount)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("TotalPriceAfterDiscountWithVAT")
                                Xntp_Attrib.Value = Trim(.TotalPriceAfterDiscountWithVAT)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("TotalPriceMC")
                                Xntp_Attrib.Value = Trim(.TotalPriceMC)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("Unit")
                                Xntp_Attrib.Value = Trim(.Unit)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("Text")
                                Xntp_Attrib.Value = Trim(.Text)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("ItemType")
                                Xntp_Attrib.Value = Trim(.ItemType)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("StockDocumentNumber")
                                Xntp_Attrib.Value = Trim(.StockDocumentNumber)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("StockDocumentID")
                                ' StockDocumentID is written on each item, as well as serving as
                                ' the grouping key for the stock document list.
                                Xntp_Attrib.Value = Trim(.StockDocumentID)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("VAT")
                                Xntp_Attrib.Value = Trim(.VAT)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("OrderNumber_Internal")
                                ' The loader reads neither OrderNumber attribute, so both are
                                ' written out but not restored by LoadFromXML_Ixleza. A reloaded
                                ' item takes its values for them from the InvoiceItem constructor
                                ' call there.
                                Xntp_Attrib.Value = Trim(.OrderNumber_Internal)
                                NodeItem.Attributes.Append(Xntp_Attrib)

                                Xntp_Attrib = xmlDoc.CreateAttribute("OrderNumber_Customer")
                                Xntp_Attrib.Value = Trim(.OrderNumber_Customer)
                                NodeItem.Attributes.Append(Xntp_Attrib)
                            End With

                        Next

                        ' iCol indexes the Collection starting at 1, its first position.
                        Dim iCol As Integer

                        Dim NodeStockDocumentsList As XmlNode
                        ' StockDocumentsList sits beside InvoiceItems under the Invoice element.
                        ' Its children are also named Item, but the loader's path
                        ' InvoiceItems/Item does not reach them, so this list is written only.
                        NodeStockDocumentsList = xmlDoc.CreateElement("StockDocumentsList")

                        NodeInvoice.AppendChild(NodeStockDocumentsList)

                        ' Entries come out in the order each StockDocumentID first appeared among
                        ' the items. With no items the loop does not run and the list element
                        ' stays empty.
                        For iCol = 1 To CollStockList.Count

                            ' Entries whose number is empty or only spaces are skipped. An ID
                            ' group whose first item had no StockDocumentNumber therefore writes
                            ' nothing, even if a later item with that ID had one.
                            If Trim(CollStockList(iCol)).Length > 0 Then
                                Dim NodeItem As XmlNode
                                NodeItem = xmlDoc.CreateElement("Item")

                                NodeStockDocumentsList.AppendChild(NodeItem)

                                Xntp_Attrib = xmlDoc.CreateAttribute("StockDocumentNumber")
                                ' The number is written trimmed, like the item attributes.
                                Xntp_Attrib.Value = Trim(CollStockList(iCol))
                                NodeItem.Attributes.Append(Xntp_Attrib)
                            End If

                        Next

                    Next
                End If
                ' With no invoices the document holds only the declaration and the root.
                Return xmlDoc
            Catch ex As Exception
                Throw ex
            Finally
            End Try
        End Function

        ''' <summary>
        ''' Builds a document in the FAKTURA layout. For each invoice it writes an INFORMATION
        ''' block, a HLAVICKA header with the number, the customer and three dates, and a POLOZKY
        ''' block with one POLOZKA per item. Values are copied from the list, which is left
        ''' unchanged.
        ''' </summary>
        Public Function SaveToXML_GALLENEX() As XmlDocument
            Try
                ' create xml document 
                Dim xmlDoc As New XmlDocument

                Dim xmlDec As XmlDeclaration
                ' When the document is saved to a file or stream, XmlDocument encodes the text
                ' with the encoding named in this declaration.
                xmlDec = xmlDoc.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)

                xmlDoc.AppendChild(xmlDec)

                If Me.Count > 0 Then
                    For Each oInvo As Invoice In Me
                        Dim FNodeElement As XmlElement
                        ' Everything for one invoice is built under its own FAKTURA element.
                        FNodeElement = xmlDoc.CreateElement("FAKTURA")
                        xmlDoc.AppendChild(FNodeElement)

                        Dim InformationNodeElement As XmlElement
                        InformationNodeElement = xmlDoc.CreateElement("INFORMATION")
                        FNodeElement.AppendChild(InformationNodeElement)

                        Dim VersionElement As XmlElement
                        VersionElement = xmlDoc.CreateElement("VERSION")
                        ' VERSION holds fixed text, not the application version written on the
                        ' Ixleza root.
                        VersionElement.InnerText = "127"
                        InformationNodeElement.AppendChild(VersionElement)


                        Dim HeaderNodeElement As XmlElement
                        HeaderNodeElement = xmlDoc.CreateElement("HLAVICKA")
                        FNodeElement.AppendChild(HeaderNodeElement)

                        Dim CisloFakturyElement As XmlElement
                        CisloFakturyElement = xmlDoc.CreateElement("CISLO_FA")
                        ' Number is written as stored, without the Trim used in the Ixleza
                        ' output.
                        CisloFakturyElement.InnerText = oInvo.Number
                        HeaderNodeElement.AppendChild(CisloFakturyElement)

                        Dim ZakaznickeCisloElement As XmlElement
                        ZakaznickeCisloElement = xmlDoc.CreateElement("ZAKAZNICKE_CISLO")
                        ' The Integer CustomerID_Internal is converted to text implicitly, so an
                        ' invoice loaded without that attribute writes "-1".
                        ZakaznickeCisloElement.InnerText = oInvo.CustomerID_Internal
                        HeaderNodeElement.AppendChild(ZakaznickeCisloElement)

                        Dim DatumVystaveniElement As XmlElement
                        DatumVystaveniElement = xmlDoc.CreateElement("DATUM_VYSTAVENI")
                        ' The custom format gives a two-digit day and month and a four-digit year,
                        ' separated by dots. Unlike "/", the dot is a literal, so the regional
                        ' date separator does not change it. An unset date prints Date.MinValue in
                        ' this form.
                        DatumVystaveniElement.InnerText = oInvo.DateCreated.ToString("dd.MM.yyyy")
                        HeaderNodeElement.AppendChild(DatumVystaveniElement)

                        Dim DatumDPElement As XmlElement
                        DatumDPElement = xmlDoc.CreateElement("DATUM_DAN_PLNENI")
                        ' DATUM_DAN_PLNENI takes DateUZP and DATUM_SPLATNOSTI below takes
                        ' DatePayment, both in the same format.
                        DatumDPElement.InnerText = oInvo.DateUZP.ToString("dd.MM.yyyy")
                        HeaderNodeElement.AppendChild(DatumDPElement)

                        Dim DatumSplatnostiElement As XmlElement
                        DatumSplatnostiElement = xmlDoc.CreateElement("DATUM_SPLATNOSTI")
                        DatumSplatnostiElement.InnerText = oInvo.DatePayment.ToString("dd.MM.yyyy")
                        HeaderNodeElement.AppendChild(DatumSplatnostiElement)

                        Dim PoznamkaElement As XmlElement
                        PoznamkaElement = xmlDoc.CreateElement("POZNAMKA")
                        ' POZNAMKA is written empty for every invoice; no field of the Invoice
                        ' feeds it.
                        PoznamkaElement.InnerText = ""
                        HeaderNodeElement.AppendChild(PoznamkaElement)

                        ' items data
                        Dim PolozkyNodeElement As XmlElement
                        ' POLOZKY is created even for an invoice without items, in which case it
                        ' has no POLOZKA children.
                        PolozkyNodeElement = xmlDoc.CreateElement("POLOZKY")
                        FNodeElement.AppendChild(PolozkyNodeElement)

                        ' Pos is reset for each invoice, so the first item of every invoice is
                        ' position 1.
                        Dim Pos As Integer = 1
                        For Each OItem As InvoiceItem In oInvo.Items.Values
                            With OItem
                                Dim PolozkaElement As XmlElement
                                PolozkaElement = xmlDoc.CreateElement("POLOZKA")
                                PolozkyNodeElement.AppendChild(PolozkaElement)

                                Dim CisloDLElement As XmlElement
                                CisloDLElement = xmlDoc.CreateElement("CISLO_DL")
                                ' CISLO_DL takes the item's StockDocumentNumber as stored, without
                                ' the trimming or grouping that SaveToXML_Ixleza applies.
                                CisloDLElement.InnerText = .StockDocumentNumber
                                PolozkaElement.AppendChild(CisloDLElement)

                                Dim PoziceElement As XmlElement
                                PoziceElement = xmlDoc.CreateElement("POZICE")
                                ' The Integer becomes text implicitly: the first item writes "1"
                                ' and the third writes "3". Pos follows the order in which
                                ' Items.Values yields the items, not the ItemID.
                                PoziceElement.InnerText = Pos
                                PolozkaElement.AppendChild(PoziceElement)
                                Pos += 1

                                Dim VyrobekIDElement As XmlElement
                                VyrobekIDElement = xmlDoc.CreateElement("VYROBEK_ID")
                                ' VYROBEK_ID carries GroupKey; ProductKey is not written in this
                                ' layout.
                                VyrobekIDElement.InnerText = .GroupKey
                                PolozkaElement.AppendChild(VyrobekIDElement)

                                Dim VyrobekElement As XmlElement
                                VyrobekElement = xmlDoc.CreateElement("VYROBEK")
                                VyrobekElement.InnerText = .Text
                                PolozkaElement.AppendChild(VyrobekElement)

                                Dim ObecnyVyrobekElement As XmlElement
                                ObecnyVyrobekElement = xmlDoc.CreateElement("OBECNY_VYROBEK")
                                ' VYROBEK and OBECNY_VYROBEK both receive the item's Text.
                                ObecnyVyrobekElement.InnerText = .Text
                                PolozkaElement.AppendChild(ObecnyVyrobekElement)

                                Dim PoznamkaElement2 As XmlElement
                                PoznamkaElement2 = xmlDoc.CreateElement("POZNAMKA")
                                PoznamkaElement2.InnerText = ""
                                PolozkaElement.AppendChild(PoznamkaElement2)

                                Dim MnozstviElement As XmlElement
                                MnozstviElement = xmlDoc.CreateElement("MNOZSTVI")
                                ' "0.00" with the invariant culture gives a point and exactly two
                                ' decimals, with no grouping separator. A Quantity of 3 writes
                                ' "3.00", and 1234.567 writes "1234.57".
                                MnozstviElement.InnerText = .Quantity.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
                                PolozkaElement.AppendChild(MnozstviElement)

                                Dim CenaMCElement As XmlElement
                                CenaMCElement = xmlDoc.CreateElement("CENA_MC")
                                ' The value is rounded to two places with Math.Round, whose
                                ' default rounds midpoints to even. It is then converted to text
                                ' implicitly, in the current culture and without fixed decimals.
                                ' So 12.3456 writes "12.35", or "12,35" where the culture uses a
                                ' comma, and 12.5 writes "12.5", not "12.50".
                                CenaMCElement.InnerText = Math.Round(.TotalPriceMC, 2)
                                PolozkaElement.AppendChild(CenaMCElement)

                                Dim CenaKSElement As XmlElement
                                CenaKSElement = xmlDoc.CreateElement("CENA_KS")
                                ' CENA_KS is derived, not stored: the VAT-inclusive total after
                                ' discount divided by Quantity and rounded to two places. A total
                                ' of 121 over 4 gives 30.25, and 100 over 3 gives 33.33. It
                                ' becomes text the same way as CENA_MC.
                                CenaKSElement.InnerText = Math.Round(.TotalPriceAfterDiscountWithVAT / .Quantity, 2)
                                PolozkaElement.AppendChild(CenaKSElement)

                                Dim CenaCelkemLement As XmlElement
                                CenaCelkemLement = xmlDoc.CreateElement("CENA_CELKEM")
                                ' CENA_CELKEM rounds the stored total on its own, so CENA_KS times
                                ' MNOZSTVI need not equal it. For 100 over 3 the output shows
                                ' 33.33 per unit against a total of 100.
                                CenaCelkemLement.InnerText = Math.Round(.TotalPriceAfterDiscountWithVAT, 2)
                                PolozkaElement.AppendChild(CenaCelkemLement)

                                Dim JednotkaGALLENEXElement As XmlElement
                                JednotkaGALLENEXElement = xmlDoc.CreateElement("JEDNOTKA_GALLENEX")
                                ' Unit is written as stored, without Trim.
                                JednotkaGALLENEXElement.InnerText = .Unit
                                PolozkaElement.AppendChild(JednotkaGALLENEXElement)

                                Dim MnozstviGALLENEXElement As XmlElement
                                MnozstviGALLENEXElement = xmlDoc.CreateElement("MNOZSTVI_GALLENEX")
                                ' MNOZSTVI_GALLENEX repeats MNOZSTVI in the same invariant "0.00"
                                ' form, with no conversion applied to the quantity.
                                MnozstviGALLENEXElement.InnerText = .Quantity.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
                                PolozkaElement.AppendChild(MnozstviGALLENEXElement)

                            End With
                        Next

                    Next
                End If
                ' The finished document goes back to the caller, which decides where and how it is
                ' saved.
                Return xmlDoc
            Catch
            End Try
        End Function

    End Class


End Namespace
