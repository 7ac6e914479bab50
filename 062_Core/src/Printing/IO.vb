Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace Printing
''' <summary>
''' Soubory tiskovych sestav ulozene v databazi (PRINT_Report.Report).
''' </summary>
Public Module IO

    ''' <summary>
    ''' Nacte sestavu tiskopisu IDReport; jeji tabulky ctou z aktualni databaze.
    ''' </summary>
    Public Function GetReport(ByVal IDReport As Integer) As ReportDocument
        Return LoadReport("SELECT Report FROM PRINT_Report with (nolock) WHERE ID=@ID", IDReport)
    End Function

    ''' <summary>
    ''' Ulozi soubor sestavy z radku (dotaz Sql s @ID) do docasneho souboru a nacte ho; tabulkam
    ''' nastavi prihlaseni k aktualni databazi. Bez ulozene sestavy vyhodi chybu.
    ''' </summary>
    Friend Function LoadReport(ByVal Sql As String, ByVal ID As Integer) As ReportDocument
        Dim cm As New SqlCommand(Sql, Global.Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim Data As Object
        Try
            Data = cm.ExecuteScalar()
        Finally
            Global.Core.NETCore.Database.Close(cm)
        End Try
        If Data Is Nothing OrElse IsDBNull(Data) Then Throw New ApplicationException("Sestava " & ID & " není v databázi uložena.")
        Dim FileName As String = System.IO.Path.GetTempFileName()
        System.IO.File.WriteAllBytes(FileName, CType(Data, Byte()))
        Dim Report As New ReportDocument
        Report.Load(FileName)
        Dim Logon As New TableLogOnInfo
        With Global.Core.CurrentConnection.mdCurrent.ConnectFile
            Logon.ConnectionInfo.ServerName = .DBServerName
            Logon.ConnectionInfo.DatabaseName = .DBDatabaseName
            Logon.ConnectionInfo.UserID = .DBUserName
            Logon.ConnectionInfo.Password = .DBUserPwd
        End With
        For Each t As Table In Report.Database.Tables
            t.ApplyLogOnInfo(Logon)
        Next
        Return Report
    End Function

End Module
End Namespace
