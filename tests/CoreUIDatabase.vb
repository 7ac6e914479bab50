''' <summary>
''' Points Core's database access at the SQL Server stand-in (stubs/SqlServer/start.sh), as the
''' program does after its connect file is read.
''' </summary>
Public Module CoreUIDatabase
    Public Sub Connect()
        Dim port = Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT")
        Dim server = If(String.IsNullOrEmpty(port) OrElse port = "1433", "127.0.0.1", "127.0.0.1," & port)
        Core.NETCore.Database.InitDatabase("server=" & server & ";Database=IxleZa;User ID=ixleza;password=ixleza;Pooling=false")
    End Sub
End Module
