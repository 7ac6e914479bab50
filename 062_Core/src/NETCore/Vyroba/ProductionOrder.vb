Namespace NETCore.Vyroba
''' <summary>Vyrobni prikazy (DOKLADY_Vyroba).</summary>
Public Class ProductionOrder
    ''' <summary>Odstrani vyrobni prikaz; s Ask se nejdriv zepta. True, kdyz byl odstranen.</summary>
    Public Shared Function Delete(ByVal ID As Integer, ByVal Ask As Boolean) As Boolean
        Return Database.DeleteRecord("DOKLADY_Vyroba", ID, Ask, "Opravdu odstranit výrobní příkaz?")
    End Function
End Class
End Namespace
