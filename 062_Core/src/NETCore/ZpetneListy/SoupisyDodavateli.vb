' Returns the supplier ID stored on one VRACENKY_Soupisy row; a result Val cannot read as a number
' comes back as 0.
Namespace NETCore.ZpetneListy
''' <summary>Soupisy vracenych polozek pro dodavatele (VRACENKY_Soupisy).</summary>
Public Class SoupisyDodavateli
    Public Shared Function DodavatelID(ByVal IDSoupis As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT ID_Dodavatel FROM VRACENKY_Soupisy WHERE ID=@ID", "@ID", IDSoupis) & ""))
    End Function
End Class
End Namespace
