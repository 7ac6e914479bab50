' Exposes one shared, publicly reassignable Core.CoreOld instance through the CoreInstance field.
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

Public Module CoreProvider
    Public CoreInstance As New Core.CoreOld

    
End Module
