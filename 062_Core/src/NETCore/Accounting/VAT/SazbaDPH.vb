Namespace NETCore.Accounting.VAT
''' <summary>
''' Sazba DPH: jeji ID a procento, jak je vraci Core.Shared.Ucto.DPH.SazbaDPH (038).
''' </summary>
Public Structure SazbaDPH
    Public IDSazba As Integer
    Public Sazba As Double
End Structure
End Namespace
