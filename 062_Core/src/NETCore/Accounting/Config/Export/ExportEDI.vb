' Defines the export settings object used for each accounting system. ExportEDI adds a contacts
' option to the generic base, which supplies the format option. Both options are kept as integers
' under their property names through GetNumber and SetItem. Each accounting system has its own
' empty subclass. ExportConfig picks that subclass from an ACCOUNTING_TYPES value and returns
' Nothing for a number it does not handle.
Imports System.ComponentModel

Namespace NETCore.Accounting.Config.Export

    ''' <summary>Nastavení exportu dokladů do jednoho účetního systému.</summary>
    Public Class ExportEDI
        Inherits Core.NETCore.Common.Export.Config.ConfigurationExport(Of EXPORT_FORMAT)

        ''' <summary>
        ''' Category and DisplayName control how a PropertyGrid groups and labels this option. The
        ''' value is stored as an integer under the key "ExportContacts" and cast back to the enum
        ''' on read.
        ''' </summary>
        <Category("Export"), DisplayName("Exportovat kontakty")>
        Public Property ExportContacts As EXPORT_CONTACTS
            Get
                Return CType(GetNumber("ExportContacts"), EXPORT_CONTACTS)
            End Get
            Set(value As EXPORT_CONTACTS)
                SetItem("ExportContacts", CInt(value))
            End Set
        End Property

    End Class

    ''' <summary>
    ''' This and the following subclasses add no members; they exist only so each system gets a
    ''' distinct type.
    ''' </summary>
    Public Class HeliosOrange
        Inherits ExportEDI
    End Class

    Public Class MoneyS3
        Inherits ExportEDI
    End Class

    Public Class MoneyS4
        Inherits ExportEDI
    End Class

    Public Class Caesar
        Inherits ExportEDI
    End Class

    Public Class Pohoda
        Inherits ExportEDI
    End Class

    Public Class Symfonia
        Inherits ExportEDI
    End Class

    Public Class Universal
        Inherits ExportEDI
    End Class

    Public Module ExportConfigs

        ''' <summary>Nastavení exportu pro daný účetní systém.</summary>
        Public Function ExportConfig(ByVal AccountingType As ACCOUNTING_TYPES) As ExportEDI
            ' Alias members share numbers (HELIOS_ORANGE and HeliosOrange are both 1000, PohodaXml
            ' and Pohoda are both 5000), so either name reaches the same case.
            Select Case AccountingType
                Case ACCOUNTING_TYPES.HeliosOrange : Return New HeliosOrange
                Case ACCOUNTING_TYPES.MoneyS3 : Return New MoneyS3
                Case ACCOUNTING_TYPES.MoneyS4 : Return New MoneyS4
                Case ACCOUNTING_TYPES.Caesar : Return New Caesar
                Case ACCOUNTING_TYPES.Pohoda : Return New Pohoda
                Case ACCOUNTING_TYPES.Symfonia : Return New Symfonia
                Case ACCOUNTING_TYPES.Universal : Return New Universal
            End Select
            ' Any other number, such as 0, returns Nothing; AccountingExport reports this as
            ' MAPPING_LOAD_ERROR.
            Return Nothing
        End Function

    End Module

End Namespace

Namespace NETCore.Common.Export.Config

    ''' <summary>
    ''' Nastaveni exportu s formatem z vyctu TFormat: exporty do ucetnich systemu (Accounting) i ceniku
    ''' partneru (Partneri) maji kazdy svuj vycet formatu.
    ''' </summary>
    Public Class ConfigurationExport(Of TFormat As Structure)
        Inherits ConfigurationExport

        <Category("Export"), DisplayName("Formát")>
        Public Property ExportFormat As TFormat
            Get
                ' Enum.ToObject turns the stored integer into TFormat; with EXPORT_FORMAT a stored
                ' 2 reads back as HTML, and a number with no member yields an unnamed value rather
                ' than an error.
                Return CType([Enum].ToObject(GetType(TFormat), GetNumber("ExportFormat")), TFormat)
            End Get
            Set(value As TFormat)
                ' Convert.ToInt32 unboxes any integer-based enum, which a direct CInt on a generic
                ' TFormat cannot do.
                SetItem("ExportFormat", Convert.ToInt32(value))
            End Set
        End Property

    End Class

End Namespace
