' Looks up a supplier's intermediary partner and maps any missing or non-positive value to -1.
Namespace NETCore.Partneri
Partial Public Class Partner

    ''' <summary>Prostrednik dodavatele ID (SYSTEM_Kontakty.ID_Prostrednik, nastaveni dodavatele); -1, kdyz neni.</summary>
    Public Shared Function IDProstrednik(ByVal ID As Integer) As Integer
        Dim v As Integer = CInt(Val(Database.Scalar("SELECT isnull(ID_Prostrednik,-1) FROM SYSTEM_Kontakty WHERE ID=@ID", "@ID", ID) & ""))
        ' A NULL has already become -1 in the query, and 0 also maps to -1 here.
        Return If(v > 0, v, -1)
    End Function

End Class
End Namespace
