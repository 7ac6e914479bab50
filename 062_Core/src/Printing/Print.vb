Imports Core.Enums
Imports Core.Printing.Enums

Namespace Printing
''' <summary>
''' Tisk sestav. Sestavy tiskne tiskovy server: Print zaradi tiskovou ulohu do fronty
''' (OBROLIN_PrintSpooler, Core.Shared.Print.Print.PrintOnServer).
''' </summary>
Public Module Print

    ''' <summary>
    ''' Zaradi tiskopis DocID s vyberem Qry (Qry2 az Qry5) do tiskove fronty pro tiskarnu, pocet
    ''' kopii, kvalitu a zdroj papiru; uloha patri prihlasenemu uzivateli a jeho stredisku.
    ''' Vraci True, kdyz je uloha ve fronte; s NEtisknout se netiskne nic.
    ''' </summary>
    Public Function Print(ByVal DocID As Integer, ByVal DocName As String, ByVal Qry As String, Optional ByVal Qry2 As String = "", Optional ByVal Qry3 As String = "", Optional ByVal Qry4 As String = "", Optional ByVal Qry5 As String = "", Optional ByVal UserName As String = "", Optional ByVal Printer As String = "", Optional ByVal Copies As Integer = 1, Optional ByVal Quality As String = "", Optional ByVal PaperSource As String = "", Optional ByVal UseTCPServer As PrinterUseTCPServer = PrinterUseTCPServer.Default) As Boolean
        If UseTCPServer = PrinterUseTCPServer.NEtisknout Then Return False
        If Printer = UI.PrintServerName Then Printer = ""
        Dim Session = Global.Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Return Global.Core.Shared.Print.Print.PrintOnServer(DocID, DocName, Qry, Qry2, Qry3, Qry4, Qry5, Printer, CStr(Copies), Quality, PaperSource, Session.IDStredisko, Global.Core.CurrentConnection.mdCurrent.User.ID)
    End Function

    ''' <summary>
    ''' Tisk tiskopisu DocID s vyberem Qry na tiskarnu teto stanice: uloha jde do tiskove fronty
    ''' (Print) s danou tiskarnou a poctem kopii. Druh vyberu Type urcuje tiskopis sam.
    ''' </summary>
    Public Function PrintOnLocal(ByVal DocID As Integer, ByVal Qry As String, ByVal Qry2 As String, ByVal Qry3 As String, ByVal Qry4 As String, ByVal Qry5 As String, ByVal Printer As String, ByVal Copies As Integer, ByVal Type As QryType, ByVal DocName As String) As Boolean
        Return Print(DocID, DocName, Qry, Qry2, Qry3, Qry4, Qry5, "", Printer, Copies)
    End Function

    ''' <summary>
    ''' Nahled sestavy ukazuje prohlizec tiskovych sestav, ktery v teto instalaci neni.
    ''' </summary>
    Public Sub NahledTisk(ByVal DocID As Integer, ByVal Qry As String, Optional ByVal Qry2 As String = "", Optional ByVal Qry3 As String = "", Optional ByVal Qry4 As String = "", Optional ByVal Qry5 As String = "", Optional ByVal Printer As String = "", Optional ByVal Type As QryType = QryType.Report, Optional ByVal DocName As String = "")
        Throw New NotSupportedException("Náhled tiskopisu " & DocID & " (" & DocName & ") ukazuje prohlížeč tiskových sestav, který zde není.")
    End Sub

End Module
End Namespace
