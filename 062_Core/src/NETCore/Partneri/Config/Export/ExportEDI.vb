' Binds the generic export configuration to EXPORT_FORMAT and gives each partner its own instance,
' whose prefix is built from the partner ID.
Namespace NETCore.Partneri.Config.Export

    ''' <summary>Nastavení exportu ceníku/skladu pro partnera.</summary>
    Public Class ExportEDI
        Inherits Core.NETCore.Common.Export.Config.ConfigurationExport(Of EXPORT_FORMAT)
    End Class

    ''' <summary>Nastavení exportu jednoho partnera (klíč = ID partnera).</summary>
    Public Class ExportForPartner
        Inherits ExportEDI

        Private ReadOnly PartnerID As Integer

        Public Sub New(ByVal PartnerID As Integer)
            Me.PartnerID = PartnerID
        End Sub

        Protected Overrides ReadOnly Property Prefix As String
            Get
                ' For partner 12 the prefix is Partner12.
                Return "Partner" & PartnerID
            End Get
        End Property

    End Class

    Public Module ExportConfigs

        Public Function ExportConfig(ByVal PartnerID As Integer) As ExportEDI
            ' Each call returns a new object for the partner.
            Return New ExportForPartner(PartnerID)
        End Function

    End Module

End Namespace
