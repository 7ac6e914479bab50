''' <summary>
''' Stare sdilene funkce jadra (CoreService, CoreInstance v castech). Vypocty (NUMERIC_DPH_Vypocet,
''' structure_DPH) drzi Core.Shared.CoreOld (038); tato trida je dedi.
''' </summary>
Partial Public Class CoreOld
    Inherits Core.[Shared].CoreOld

End Class
