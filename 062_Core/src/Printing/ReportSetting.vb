Imports Core.Enums

Namespace Printing
''' <summary>
''' Nastaveni tiskopisu ulozena v jeho radku PRINT_Report.
''' </summary>
Public Class ReportSetting

    ''' <summary>
    ''' Zda a jak tiskopis IDReport tiskne pres tiskovy server (PRINT_Report.UsePrintServer);
    ''' bez nastaveni Default.
    ''' </summary>
    Public Shared Function UsePrintServer(ByVal IDReport As Integer) As PrinterUseTCPServer
        Dim r As Object = Global.Core.NETCore.Database.Scalar("SELECT UsePrintServer FROM PRINT_Report WHERE ID=@ID", "@ID", IDReport)
        Return If(r Is Nothing OrElse IsDBNull(r), PrinterUseTCPServer.Default, CType(CInt(r), PrinterUseTCPServer))
    End Function
End Class
End Namespace
