' Export file formats and the document kinds exported to a partner.
Namespace NETCore.Partneri.Config.Export

    Public Enum EXPORT_FORMAT
        TEXT = 0
        EXCEL = 1
        HTML = 2
        EDI = 3
    End Enum

    ''' <summary>Co se partnerovi exportuje.</summary>
    Public Enum DOC_TYPES
        ''' <summary>
        ''' Numbering starts at 1.
        ''' </summary>
        Cenik = 1
        Sklad = 2
    End Enum

End Namespace
