' Builds an EDI automated-import configuration from the EDI_* columns of one GLOBAL_Tasks row and
' passes it, together with the supplier EDI_IDPartner, to the EDI interface, returning that call's
' result.
Namespace NETCore.TaskScheduller
''' <summary>
''' Uloha automatu EDI (GLOBAL_Tasks typu 5, jak ji uklada frmEDITask 046): spusti import dokladu
''' dodavatele EDI_IDPartner rozhranim EDI (EDIOnline) s nastavenim ze sloupcu EDI_*.
''' </summary>
Public Class TI_EDIAutomatedImport
    Public Function RunTask(ByVal ID As Integer) As Boolean
        ' Rows(0) assumes the task exists; an unknown ID raises an error here.
        Dim r As DataRow = Database.Tabulka("SELECT * FROM GLOBAL_Tasks WHERE ID=@ID", "@ID", ID).Rows(0)
        ' Cislo reads a column as a number through Val, so null or non-numeric text gives 0; flags
        ' are on only when that number is 1.
        Dim Cislo = Function(Sloupec As String) CInt(Val(r(Sloupec) & ""))
        ' Seznam splits a comma-separated list and keeps only positive entries, so "3,,0,7"
        ' becomes 3 and 7.
        Dim Seznam = Function(Sloupec As String) CStr(r(Sloupec) & "").Split(","c).Where(Function(s) Val(s) > 0).Select(Function(s) CInt(Val(s))).ToList
        Dim Nastaveni As New EDI.EDIAutomaterConfiguration With {
            .IDStredisko = Cislo("EDI_IDStredisko"), .ImportFromOrders = Cislo("EDI_FromOrders") = 1,
            .iGetDeliveryNotes = Cislo("EDI_GetDeliveryNotes") = 1, .iGetInvoices = Cislo("EDI_GetInvoices") = 1, .iAutoCommit = Cislo("EDI_AutoCommit") = 1,
            .iInvoiceAsDeliveryNote = Cislo("EDI_InvoiceAsDelivery") = 1, .iInvoiceAutoPair = Cislo("EDI_InvoiceAutoPair") = 1, .iDaysBack = Cislo("EDI_DaysBack"),
            .FilteredBranch = Seznam("EDI_FilterBranch"), .FilteredWhs = Seznam("EDI_FilterWhs"), .ImportBaseIDSklad = Cislo("EDI_BaseIDSklad"),
            .ImportNegative = Cislo("EDI_Negative") = 1, .ImportNegativeIDSklad = Cislo("EDI_NegativeIDSklad"), .ErrorBehavior = CType(Cislo("EDI_ErrBehavior"), EDI.EDIAutomaterErrBehavior),
            .AutoReinvoice = Cislo("EDI_AutoReinvoice") = 1, .AutoReinvoiceIDPartner = Cislo("EDI_AutoReinvoiceIDCustomer"), .AutoReinvoiceIDPartnerBranch = Cislo("EDI_AutoReinvoiceIDCustomerBranch"),
            .AutoReinvoiceCurrencyOption = CType(Cislo("EDI_AutoReinvoiceCurrencyOption"), EDI.EDIAutomaterConfiguration.AutoReinvoiceCurrencyOptions)}
        Return EDI.EDIOnline.GetInterface.EDIAutomatedImport(Cislo("EDI_IDPartner"), Nastaveni)
    End Function
End Class
End Namespace
