Imports System.ComponentModel

Namespace NETCore.Accounting.Config.Export

    ''' <summary>Nastavení exportu dokladů do jednoho účetního systému.</summary>
    Public Class ExportEDI
        Inherits Core.NETCore.Common.Export.Config.ConfigurationExport

        <Category("Export"), DisplayName("Formát")>
        Public Property ExportFormat As EXPORT_FORMAT
            Get
                Return CType(GetNumber("ExportFormat"), EXPORT_FORMAT)
            End Get
            Set(value As EXPORT_FORMAT)
                SetItem("ExportFormat", CInt(value))
            End Set
        End Property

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
            Select Case AccountingType
                Case ACCOUNTING_TYPES.HeliosOrange : Return New HeliosOrange
                Case ACCOUNTING_TYPES.MoneyS3 : Return New MoneyS3
                Case ACCOUNTING_TYPES.MoneyS4 : Return New MoneyS4
                Case ACCOUNTING_TYPES.Caesar : Return New Caesar
                Case ACCOUNTING_TYPES.Pohoda : Return New Pohoda
                Case ACCOUNTING_TYPES.Symfonia : Return New Symfonia
                Case ACCOUNTING_TYPES.Universal : Return New Universal
            End Select
            Return Nothing
        End Function

    End Module

End Namespace
