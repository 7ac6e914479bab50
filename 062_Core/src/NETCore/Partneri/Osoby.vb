Namespace NETCore.Partneri
''' <summary>
''' Kontaktni osoby partneru (SYSTEM_Kontakty_Osoby).
''' </summary>
Public Class Osoby

    ''' <summary>Partner (ID_Kontakt), ke kteremu osoba ID patri; -1, kdyz osoba neni.</summary>
    Public Shared Function IDPartnera(ByVal ID As Integer) As Integer
        Dim v As Object = Database.Scalar("SELECT ID_Kontakt FROM SYSTEM_Kontakty_Osoby WHERE ID=@ID", "@ID", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(v)
    End Function

End Class
End Namespace
