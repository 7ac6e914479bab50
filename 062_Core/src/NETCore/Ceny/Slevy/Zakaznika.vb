Namespace NETCore.Ceny.Slevy
''' <summary>
''' Slevy zakazniku (SYSTEM_Kontakty_Slevy).
''' </summary>
Public Class Zakaznika

    ''' <summary>Odstrani slevu ID.</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        Database.Execute("DELETE FROM SYSTEM_Kontakty_Slevy WHERE ID=@ID", "@ID", ID)
    End Sub

End Class
End Namespace
