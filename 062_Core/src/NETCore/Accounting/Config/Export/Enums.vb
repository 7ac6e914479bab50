Namespace NETCore.Accounting.Config.Export

    ''' <summary>Účetní systémy, do nichž se exportují doklady (EDI export).</summary>
    Public Enum ACCOUNTING_TYPES
        HeliosOrange = 1
        HELIOS_ORANGE = 1
        MoneyS3 = 2
        MONEY_S3 = 2
        MoneyS4 = 3
        MONEY_S4 = 3
        Caesar = 4
        Pohoda = 5
        PohodaXml = 5
        Symfonia = 6
        Universal = 7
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
