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
        Dim cm As New SqlCommand("SELECT UsePrintServer FROM PRINT_Report WHERE ID=@ID", Global.Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDReport)
            Dim r As Object = cm.ExecuteScalar
            Return If(r Is Nothing OrElse IsDBNull(r), PrinterUseTCPServer.Default, CType(CInt(r), PrinterUseTCPServer))
        Finally
            Global.Core.NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
