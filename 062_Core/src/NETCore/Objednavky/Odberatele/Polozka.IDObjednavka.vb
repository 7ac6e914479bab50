Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Odberatele
''' <summary>Polozka objednavky odberatele: cleny, ktere vola prehled rezervaci (008 Frm_Rezervace).</summary>
Partial Public Class Polozka

    ''' <summary>Objednavka polozky ID (-1 bez polozky).</summary>
    Public Shared Function IDObjednavka(ByVal ID As Integer) As Integer
        Dim v As Integer = CInt(Val(Database.Scalar("SELECT ID_Objednavka FROM OBJEDNAVKY_Polozky WHERE ID=@ID", "@ID", ID) & ""))
        Return If(v > 0, v, -1)
    End Function

End Class
End Namespace
