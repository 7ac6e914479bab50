' Holds one report's printing configuration. It names the local printer that receives the output,
' the text-output, external-application and direct-port options with their command and port name,
' copy and duplex types, the TextFileLF, TextFileLFHeader and CutPaperSequence values, and a lock
' flag. The single constructor fixes every setting, and all of them are read-only except
' LocalPrinter, which callers may change afterwards. PrinterMappings stores these objects keyed on
' IDReport and ignores a second mapping whose IDReport is already present.
Namespace ClassesVirtualPrintServer

Public Class PrinterMapping
    ''' <summary>
    ''' None of these initializers survives: the only constructor assigns all fourteen fields, so
    ''' these defaults would apply only to a constructor added later.
    ''' </summary>
    Private iIDReport As Integer = -1
    Private iReportName As String = ""
    Private iLocalPrinter As String = ""
    Private iGenerateTextOutput As Boolean = False
    Private iUseExternalAppForPrint As Boolean = False
    Private iUseDirectPortTransfer As Boolean = False
    Private iPrintCopyType As Enums.PrintCopyTypes = Enums.PrintCopyTypes.UseGlobalSettings
    Private iDuplexType As Enums.DuplexType = Enums.DuplexType.Simplex
    Private iDirectPortName As String = ""
    Private iExternalAppCommand As String = ""
    Private iTextFileLF As Integer = 1
    Private iTextFileLFHeader As Integer = 1
    Private iCutPaperSequence As String = ""
    Private iMappingLocked As Boolean = False

    Public ReadOnly Property DuplexType() As Enums.DuplexType
        Get
            Return iDuplexType
        End Get
    End Property

    Public ReadOnly Property PrintCopyType() As Enums.PrintCopyTypes
        Get
            Return iPrintCopyType
        End Get
    End Property

    Public ReadOnly Property MappingLocked() As Boolean
        Get
            Return iMappingLocked
        End Get
    End Property

    ''' <summary>
    ''' Serves as the PrinterMappings key ("K_" followed by this number); it cannot change after
    ''' construction, so the stored key and the object stay in agreement.
    ''' </summary>
    Public ReadOnly Property IDReport() As Integer
        Get
            Return iIDReport
        End Get
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return iReportName
        End Get
    End Property

    ''' <summary>
    ''' The only writable setting. PrinterMappings hands out the stored object itself, so assigning
    ''' a printer here also changes what the collection returns for this report.
    ''' </summary>
    Public Property LocalPrinter() As String
        Get
            Return iLocalPrinter
        End Get
        Set(ByVal value As String)
            iLocalPrinter = value
        End Set
    End Property

    Public ReadOnly Property GenerateTextOutput() As Boolean
        Get
            Return iGenerateTextOutput
        End Get
    End Property

    Public ReadOnly Property UseExternalAppForPrint() As Boolean
        Get
            Return iUseExternalAppForPrint
        End Get
    End Property

    Public ReadOnly Property ExternalAppCommand() As String
        Get
            Return iExternalAppCommand
        End Get
    End Property

    Public ReadOnly Property UseDirectPortTransfer() As Boolean
        Get
            Return iUseDirectPortTransfer
        End Get
    End Property

    Public ReadOnly Property DirectPortName() As String
        Get
            Return iDirectPortName
        End Get
    End Property

    Public ReadOnly Property TextFileLF() As Integer
        Get
            Return iTextFileLF
        End Get
    End Property

    Public ReadOnly Property TextFileLFHeader() As Integer
        Get
            Return iTextFileLFHeader
        End Get
    End Property

    Public ReadOnly Property CutPaperSequence() As String
        Get
            Return iCutPaperSequence
        End Get
    End Property

    ''' <summary>
    ''' The parameters do not follow the field order: MappingLocked comes before
    ''' UseDirectPortTransfer and DirectPortName, and PrintCopyType and DuplexType come last, so
    ''' positional callers must match this list. No value is checked, e.g. a negative IDReport or an
    ''' empty printer name is stored as given.
    ''' </summary>
    Public Sub New(ByVal _IDReport As Integer, ByVal _ReportName As String, ByVal _LocalPrinter As String, ByVal _GenerateTextOutput As Boolean, ByVal _UseExternalAppForPrint As Boolean, ByVal _ExternalAppCommand As String, ByVal _TextFileLF As Integer, ByVal _TextFileLFHeader As Integer, ByVal _CutPaperSequence As String, ByVal _MappingLocked As Boolean, ByVal _UseDirectPortTransfer As Boolean, ByVal _DirectPortName As String, ByVal _PrintCopyType As Enums.PrintCopyTypes, ByVal _DuplexType As Enums.DuplexType)
        iIDReport = _IDReport
        iReportName = _ReportName
        iLocalPrinter = _LocalPrinter
        iGenerateTextOutput = _GenerateTextOutput
        iUseExternalAppForPrint = _UseExternalAppForPrint
        iExternalAppCommand = _ExternalAppCommand
        iTextFileLF = _TextFileLF
        iTextFileLFHeader = _TextFileLFHeader
        iCutPaperSequence = _CutPaperSequence
        iMappingLocked = _MappingLocked

        iUseDirectPortTransfer = _UseDirectPortTransfer
        iDirectPortName = _DirectPortName
        iPrintCopyType = _PrintCopyType
        iDuplexType = _DuplexType
    End Sub

End Class

End Namespace
