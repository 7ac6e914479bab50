Imports Core.Printing.Enums

Namespace Printing
''' <summary>Tisk na tiskovem serveru na zvolenou tiskarnu a tisk pres virtualni tiskarnu (016 Manager_MJVeSkladech).</summary>
Partial Public Module Print
    ''' <summary>Zaradi tiskopis DocID do tiskove fronty pro tiskarnu Printer strediska IDStredisko; uloha patri prihlasenemu uzivateli.</summary>
    Public Function PrintOnServer(ByVal DocID As Integer, ByVal DocName As String, ByVal Qry As String, ByVal Qry2 As String, ByVal Qry3 As String, ByVal Qry4 As String, ByVal Qry5 As String, ByVal Printer As String, ByVal Copies As Integer, ByVal Quality As String, ByVal PaperSource As String, ByVal IDStredisko As Integer) As Boolean
        Return Global.Core.Shared.Print.Print.PrintOnServer(DocID, DocName, Qry, Qry2, Qry3, Qry4, Qry5, Printer, CStr(Copies), Quality, PaperSource, IDStredisko, Global.Core.CurrentConnection.mdCurrent.User.ID)
    End Function

    ''' <summary>Zaradi tiskopis DocID do tiskove fronty pro virtualni tiskarnu VSName; druh vyberu Type urcuje tiskopis sam.</summary>
    Public Function PrintOnVirtualPrinter(ByVal DocID As Integer, ByVal Qry As String, ByVal Qry2 As String, ByVal Qry3 As String, ByVal Qry4 As String, ByVal Qry5 As String, ByVal Copies As Integer, ByVal Type As QryType, ByVal VSName As String) As Boolean
        Return Print(DocID, "", Qry, Qry2, Qry3, Qry4, Qry5, "", VSName, Copies)
    End Function
End Module
End Namespace
