Namespace NETCore.Accounting.Config.Export

    ''' <summary>Účetní systémy, do nichž se exportují doklady (EDI export).</summary>
    Public Enum ACCOUNTING_TYPES
        ' Stejná čísla jako ExportType v 023, která FrmExport předává (i náhledu) jako účetní systém.
        HeliosOrange = 1000
        HELIOS_ORANGE = 1000
        MoneyS4 = 2000
        MONEY_S4 = 2000
        MoneyS3 = 3000
        MONEY_S3 = 3000
        Caesar = 4000
        Pohoda = 5000
        PohodaXml = 5000
        Symfonia = 6000
        Universal = 9000
    End Enum

    Public Enum DOC_TYPES_EXPORTFORM
        Vydane = 1
        Prijate = 2
        VydaneAPrijate = 3
    End Enum

    Public Enum EXPORT_FOREIGN_DOC
        Vse = 1
        Tuzemske = 2
        Zahranicni = 3
    End Enum

    Public Enum EXPORT_CONTACTS
        NO = 0
        YES = 1
    End Enum

    Public Enum EXPORT_FORMAT
        TEXT = 0
        EXCEL = 1
        HTML = 2
    End Enum

End Namespace
