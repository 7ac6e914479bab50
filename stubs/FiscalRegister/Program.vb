' Stand-in for the fiscal register: runs Device on 127.0.0.1, port IXLEZA_FISCAL_PORT (9100 by
' default), its journal in the file named by the first argument (fiscal-journal.txt by default).
Module Program
    Sub Main(Args As String())
        Dim Port = CInt(Val(If(Environment.GetEnvironmentVariable("IXLEZA_FISCAL_PORT"), "9100")))
        Using d As New Device(Port, If(Args.Length > 0, Args(0), "fiscal-journal.txt"))
            Console.WriteLine("Fiscal register stand-in on 127.0.0.1:" & d.Port)
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub
End Module
