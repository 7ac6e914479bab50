Namespace NETCore.Accounting.GUI
''' <summary>
''' Zustatky uctu, kterych se zapisy deniku dokladu ID tykaji: strana MD, strana DAL a rozdil.
''' </summary>
Public Class Ucto_Denik_Zustatky
    Inherits Ucto_Denik_Likvidace

    Protected Overrides Function Dotaz() As String
        Return "SELECT Ucet, sum(MD) AS MD, sum(DAL) AS DAL, sum(MD) - sum(DAL) AS Zustatek FROM (" &
               "SELECT UCT_MD_Raw AS Ucet, UCT_MD_Castka AS MD, 0 AS DAL FROM UCTO_Denik WHERE ID_Doklad=@ID " &
               "UNION ALL SELECT UCT_DL_Raw, 0, UCT_DL_Castka FROM UCTO_Denik WHERE ID_Doklad=@ID) Z GROUP BY Ucet ORDER BY Ucet"
    End Function
End Class
End Namespace
