''' <summary>
''' Stare sdilene funkce jadra, jak je casti volaji (Core.CoreOld, New Core.CoreOld). Jsou to
''' funkce Core.Shared.CoreOld z 038.
''' </summary>
Partial Public Class CoreOld
    Inherits Global.Core.Shared.CoreOld
End Class
