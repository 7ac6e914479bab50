Namespace NETCore.Partneri
''' <summary>
''' Kontaktni osoby partneru (SYSTEM_Kontakty_Osoby).
''' </summary>
Public Class Osoby

    ''' <summary>Partner (ID_Kontakt), ke kteremu osoba ID patri; -1, kdyz osoba neni.</summary>
    Public Shared Function IDPartnera(ByVal ID As Integer) As Integer
        Return Database.ScalarID("SELECT ID_Kontakt FROM SYSTEM_Kontakty_Osoby WHERE ID=@ID", "@ID", ID)
    End Function

End Class
End Namespace
