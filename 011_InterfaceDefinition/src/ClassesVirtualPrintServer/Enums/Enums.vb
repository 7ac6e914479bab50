' Print-job settings for how extra copies are made and which duplex mode is used; both start at 1,
' so 0 has no name.
Namespace ClassesVirtualPrintServer.Enums

    Public Enum PrintCopyTypes
        UseGlobalSettings = 1
        PrintCopyAsStandAloneTask = 2
        PrintCopyViaPrinterDriver = 3
    End Enum


    Public Enum DuplexType As Integer
        Simplex = 1
        Vertical = 2
        Horizontal = 3
    End Enum
End Namespace
