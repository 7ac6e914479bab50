' Returns a supplier's e-shop abbreviation, trimmed, or an empty string for NULL or a missing
' partner.
Namespace NETCore.Partneri
Partial Public Class Partner

    ''' <summary>Zkratka dodavatele pro e-shop (SYSTEM_Kontakty.JeDodavatel_ZkratkaEshop); prazdna, kdyz neni.</summary>
    Public Shared ReadOnly Property ZkratkaDodavateleEshop(ByVal ID As Integer) As String
        Get
            Return Trim(Database.Scalar("SELECT JeDodavatel_ZkratkaEshop FROM SYSTEM_Kontakty WHERE ID=@ID", "@ID", ID) & "")
        End Get
    End Property

End Class
End Namespace
