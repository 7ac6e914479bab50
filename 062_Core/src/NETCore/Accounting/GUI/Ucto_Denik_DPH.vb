Namespace NETCore.Accounting.GUI
''' <summary>
''' DPH dokladu: zapisy deniku DPH (UCTO_DPH) dokladu ID.
''' </summary>
Public Class Ucto_Denik_DPH
    Inherits Ucto_Denik_Likvidace

    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, Datum, ID_Sazba, Zaklad, Dan FROM UCTO_DPH WHERE ID_Doklad=@ID ORDER BY Datum, ID"
    End Function
End Class
End Namespace
