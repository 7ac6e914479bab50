Namespace NETCore.EDI
''' <summary>
''' Nastaveni jednoho behu automatu EDI (uloha EDI v GLOBAL_Tasks, sloupce EDI_*): co se stahuje,
''' za kolik dni zpet, filtr stredisek a skladu, kam se naskladnuje a chovani pri chybe.
''' </summary>
Public Class EDIAutomaterConfiguration
    ''' <summary>Mena prefakturace (EDI_AutoReinvoiceCurrencyOption).</summary>
    Public Enum AutoReinvoiceCurrencyOptions
        SameAsDL = 0
        ByCustomerSettings = 1
    End Enum

    Public Property IDStredisko As Integer = -1
    Public Property ImportFromOrders As Boolean
    Public Property iGetDeliveryNotes As Boolean
    Public Property iGetInvoices As Boolean
    Public Property iAutoCommit As Boolean
    Public Property iInvoiceAsDeliveryNote As Boolean
    Public Property iInvoiceAutoPair As Boolean
    Public Property iDaysBack As Integer
    Public Property FilteredBranch As New List(Of Integer)
    Public Property FilteredWhs As New List(Of Integer)
    Public Property ImportBaseIDSklad As Integer = -1
    Public Property ImportNegative As Boolean
    Public Property ImportNegativeIDSklad As Integer = -1
    Public Property ErrorBehavior As EDIAutomaterErrBehavior = EDIAutomaterErrBehavior.Zastavit
    Public Property UpdateBuyPrice As Boolean
    Public Property UpdateSellPrice As Boolean
    Public Property AutoReinvoice As Boolean
    Public Property AutoReinvoiceIDPartner As Integer = -1
    Public Property AutoReinvoiceIDPartnerBranch As Integer = -1
    Public Property AutoReinvoiceCurrencyOption As AutoReinvoiceCurrencyOptions = AutoReinvoiceCurrencyOptions.SameAsDL
End Class
End Namespace
