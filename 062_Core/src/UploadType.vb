''' <summary>
''' Druhy priloh (FILES.AttachDocType), jak je jmenuji seznamy dokladu; cisla jako AttachDocType.
''' </summary>
Public Enum UploadType
    Internal_Doc = Global.Core.IO.Files.Enums.AttachDocType.InterniDoklad
End Enum
