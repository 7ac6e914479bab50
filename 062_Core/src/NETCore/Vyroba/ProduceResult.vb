Namespace NETCore.Vyroba
''' <summary>Vysledek vyroby (Produce): vyrobni prikaz (DOKLADY_Vyroba.ID, -1 = zadny) a jeho stav.</summary>
Public Class ProduceResult
    Public Property ID As Integer = -1
    Public Property State As Enums.ProduceStates = Enums.ProduceStates.Zahajeno
End Class
End Namespace
