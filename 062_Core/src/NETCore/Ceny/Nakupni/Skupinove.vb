' Handles reference-price rules and the reference purchase price of a product. A rule has a name,
' a mode, a percent and a list of items stored as XML. RefferencePriceRule parses that XML in its
' constructor and rebuilds it in XMLRules, so both must keep the same element and attribute names.
' The combo fillers list the stored rules and the price-order options. GetRCPrice takes a base
' price from the warehouse card or the product and, under a rule, raises or lowers it by the
' rule's percent.
Imports System.Data.SqlClient
Imports System.Xml.Linq
Imports Infragistics.Win.UltraWinEditors

Namespace NETCore.Ceny.Nakupni
''' <summary>
''' Skupinove (referencni) nakupni ceny: pravidla referencni ceny (SKLAD_Produkty_Cena_RCRules: RuleName,
''' RuleMode 1 = prvni cena dle poradi, 2 = prumerna, RulePercent, RuleContent = polozky pravidla v XML).
''' </summary>
Public Class Skupinove

    ''' <summary>Poradi cen, ze kterych polozka pravidla bere cenu.</summary>
    Public Enum RefPriceCondtionOptions
        ''' <summary>
        ''' These numbers are the combo values that GetList_VariablePriceOptions sets and compares
        ''' with its Selected argument.
        ''' </summary>
        KeyNC = 0
        KeyNSC = 1
        KeyOnly_SC = 2
        KeyOnly_CC = 3
    End Enum

    Public Class RefferencePriceRule

        Public Enum Modes
            NDP = 1
            VP = 2
        End Enum

        Public Class RefferencePriceRuleItem
            ''' <summary>
            ''' One rule item holds a price type, a position index and a charge, plus the suppliers
            ''' excluded from it.
            ''' </summary>
            Public Sub New(ByVal RuleID As Integer, ByVal PriceType As Integer, ByVal RuleIndex As Integer, ByVal PriceCharge As Double)
                Me.RuleID = RuleID
                Me.PriceType = PriceType
                Me.RuleIndex = RuleIndex
                Me.PriceCharge = PriceCharge
            End Sub
            Public Property RuleID As Integer
            Public Property PriceType As Integer
            Public Property RuleIndex As Integer
            Public Property PriceCharge As Double
            Public Property DisallowSuppliers As New List(Of Integer)
        End Class

        Public Sub New(ByVal Name As String, ByVal Mode As Modes, ByVal Percent As Double, ByVal XMLRules As String)
            Me.Name = Name
            Me.Mode = Mode
            Me.Percent = Percent
            ' An empty or missing XML leaves Rules empty instead of reaching the parser.
            If Trim(XMLRules & "") = "" Then Return
            ' The expected shape is a root element holding Rule elements with ID, PriceType, Index
            ' and Charge attributes, each with optional Disallow children that carry a supplier
            ' ID. Only direct Rule children of the root are read.
            For Each x In XElement.Parse(XMLRules).Elements("Rule")
                ' Charge is read here with cSysnum and written in XMLRules with cSQLnum, so the
                ' two conversions must stay paired.
                Dim itm As New RefferencePriceRuleItem(CInt(x.@ID), CInt(x.@PriceType), CInt(x.@Index), Database.cSysnum(x.@Charge))
                For Each d In x.Elements("Disallow")
                    itm.DisallowSuppliers.Add(CInt(d.@ID))
                Next
                Rules.Add(itm)
            Next
        End Sub

        Public Property Name As String
        Public Property Mode As Modes
        Public Property Percent As Double
        Public Property Rules As New List(Of RefferencePriceRuleItem)

        ''' <summary>Polozky pravidla v XML, jak je cte konstruktor.</summary>
        Public ReadOnly Property XMLRules As String
            Get
                ' Rebuilds the XML under a Rules root in the shape the constructor parses; the
                ' items keep their list order.
                Return New XElement("Rules", Rules.Select(Function(r) New XElement("Rule",
                    New XAttribute("ID", r.RuleID), New XAttribute("PriceType", r.PriceType), New XAttribute("Index", r.RuleIndex),
                    New XAttribute("Charge", Database.cSQLnum(r.PriceCharge)),
                    r.DisallowSuppliers.Select(Function(d) New XElement("Disallow", New XAttribute("ID", d)))))).ToString
            End Get
        End Property
    End Class

    ''' <summary>Naplni combo pravidly referencni ceny; s PridatVychozi i polozkou -1 (vychozi pravidlo).</summary>
    Public Shared Sub GetList_RCRules(ByVal cbo As UltraComboEditor, ByVal IDSelected As Integer, ByVal PridatVychozi As Boolean)
        cbo.Items.Clear()
        ' The default entry uses -1, which GetRCPrice treats as no rule because it is below 1.
        If PridatVychozi Then cbo.Items.Add(-1, "(výchozí)")
        Dim cmd As New SqlCommand("SELECT ID, RuleName FROM SKLAD_Produkty_Cena_RCRules ORDER BY RuleName", Database.Connection)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Try
            While dr.Read
                cbo.Items.Add(CInt(dr("ID")), dr("RuleName") & "")
            End While
        Finally
            ' The reader and the command are released before the selection loop below.
            Database.Close(dr, cmd)
        End Try
        ' Selection runs only after all items are loaded; if no item matches IDSelected, nothing
        ' is selected here.
        For Each itm In cbo.Items
            If CInt(itm.DataValue) = IDSelected Then cbo.SelectedItem = itm
        Next
    End Sub

    ''' <summary>Naplni combo poradim cen (RefPriceCondtionOptions).</summary>
    Public Shared Sub GetList_VariablePriceOptions(ByVal cbo As UltraComboEditor, ByVal Selected As Integer)
        cbo.Items.Clear()
        ' Enum values are stored as item values, so CInt(DataValue) can be compared with Selected.
        cbo.Items.Add(RefPriceCondtionOptions.KeyNC, "1.Ceníková cena, 2.Skladová cena")
        cbo.Items.Add(RefPriceCondtionOptions.KeyNSC, "1.Skladová cena, 2.Ceníková cena")
        cbo.Items.Add(RefPriceCondtionOptions.KeyOnly_SC, "Jen skladová cena")
        cbo.Items.Add(RefPriceCondtionOptions.KeyOnly_CC, "Jen ceníková cena")
        For Each itm In cbo.Items
            If CInt(itm.DataValue) = Selected Then cbo.SelectedItem = itm
        Next
    End Sub

    ''' <summary>
    ''' Referencni nakupni cena produktu na skladu: skladova cena jeho karty, bez karty nebo bez
    ''' ceny nakupni cena produktu (SKLAD_Produkty.Cena_Nakupni).
    ''' </summary>
    Public Shared Function GetRCPrice(ByVal IDProdukt As Integer, ByVal IDSklad As Integer, Optional ByVal Level As Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel = Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.SystemDefault) As Double
        ' isnull takes a card price above zero for this product and warehouse. With no such card
        ' it falls back to the product's Cena_Nakupni.
        Dim cm As New SqlCommand("SELECT isnull((SELECT TOP 1 Cena_Skladova FROM SKLAD_Karty WHERE ID_Produkt=@Produkt AND ID_Sklad=@Sklad AND isnull(Cena_Skladova,0)>0), " &
                                 "(SELECT Cena_Nakupni FROM SKLAD_Produkty WHERE ID=@Produkt))", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Produkt", IDProdukt)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            Return Database.cSysnum(cm.ExecuteScalar & "")
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Referencni cena podle pravidla IDRule (-1 vychozi); pravidlo s procentem ji o nej upravi.</summary>
    Public Shared Function GetRCPrice(ByVal IDProdukt As Integer, ByVal IDSklad As Integer, ByVal IDRule As Integer, ByVal PodlePravidla As Boolean, Optional ByVal Level As Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel = Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.SystemDefault) As Double
        Dim Cena As Double = GetRCPrice(IDProdukt, IDSklad, Level)
        ' When rule evaluation is off, or the rule ID is below 1 (such as the -1 default), the
        ' base price is returned unchanged.
        If Not PodlePravidla OrElse IDRule < 1 Then Return Cena
        ' RulePercent is a percentage of the base price: a price of 100 with 15 gives 100 * 1.15 =
        ' 115, and with -10 gives 90.
        Return Cena * (1 + Database.cSysnum(Database.Scalar("SELECT RulePercent FROM SKLAD_Produkty_Cena_RCRules WHERE ID=@ID", "@ID", IDRule) & "") / 100)
    End Function
End Class
End Namespace
