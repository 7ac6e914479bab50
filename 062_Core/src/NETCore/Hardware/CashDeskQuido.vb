Namespace NETCore.Hardware
Partial Public Class CashDesk
    ''' <summary>
    ''' Stand-in for the Quido I/O module whose relay opens the cash drawer: there is no device
    ''' here, so opening the drawer records when it was opened on this computer
    ''' (Kasa.Otevreno in SYSTEM_FiskalSetting).
    ''' </summary>
    Public Class Quido
        Public Class Control
            Public Shared Sub OpenTray()
                FiscalRegister.UlozHodnotu("Kasa.Otevreno", Now.ToString("s"))
            End Sub
        End Class
    End Class
End Class
End Namespace
