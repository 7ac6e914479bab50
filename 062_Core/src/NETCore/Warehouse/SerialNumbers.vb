Imports System.Data.SqlClient
Namespace NETCore.Warehouse
''' <summary>
''' Seriova cisla vydavaneho zbozi (DOKLADY_Polozky_Sernum): polozka vydeje dostane cisla, ktera
''' prijaly polozky teze skladove karty (ID_Polozka_In) a ktera jeste nikdo nevydal (ID_Polozka_Out).
''' </summary>
Public Class SerialNumbers

    Public Enum SerialNumbersOutResult
        ''' <summary>Na karte neni dost nevydanych seriovych cisel.</summary>
        NotExistInDatabase = 0
        ''' <summary>Polozka ma vsechna svoje seriova cisla.</summary>
        Saved = 1
        ''' <summary>Cisla nebyla prirazena.</summary>
        NotSaved = 2
    End Enum

    Public Class SerialNumbersControlerResult
        Public Property OutResult As SerialNumbersOutResult = SerialNumbersOutResult.NotSaved
    End Class

    ''' <summary>
    ''' Priradi polozce vydeje IDPolozka tolik nevydanych seriovych cisel skladove karty IDSkladKarta
    ''' (od nejstarsich), kolik ji jeste do mnozstvi Mnozstvi chybi.
    ''' </summary>
    Public Shared Function SerialNumbersGetOut(ByVal IDPolozka As Integer, ByVal IDSkladKarta As Integer, ByVal Mnozstvi As Double, Optional ByVal IDPolozkaVyberu As Integer = -1) As SerialNumbersControlerResult
        Dim R As New SerialNumbersControlerResult
        Dim Chybi As Integer = CInt(Math.Ceiling(Math.Abs(Mnozstvi))) - CInt(Val(Hodnota("SELECT count(*) FROM DOKLADY_Polozky_Sernum WHERE ID_Polozka_Out=@Polozka", IDPolozka, IDSkladKarta) & ""))
        If Chybi > 0 Then
            Dim Volna As Integer = CInt(Val(Hodnota("SELECT count(*) FROM DOKLADY_Polozky_Sernum S JOIN DOKLADY_Polozky P ON P.ID=S.ID_Polozka_In WHERE P.ID_SkladKarta=@Karta AND isnull(S.ID_Polozka_Out,-1)<1", IDPolozka, IDSkladKarta) & ""))
            If Volna < Chybi Then
                R.OutResult = SerialNumbersOutResult.NotExistInDatabase
                Return R
            End If
            Hodnota("UPDATE DOKLADY_Polozky_Sernum SET ID_Polozka_Out=@Polozka WHERE ID IN (SELECT TOP " & Chybi & " S.ID FROM DOKLADY_Polozky_Sernum S JOIN DOKLADY_Polozky P ON P.ID=S.ID_Polozka_In WHERE P.ID_SkladKarta=@Karta AND isnull(S.ID_Polozka_Out,-1)<1 ORDER BY S.ID)", IDPolozka, IDSkladKarta)
        End If
        R.OutResult = SerialNumbersOutResult.Saved
        Return R
    End Function

    Private Shared Function Hodnota(ByVal SQL As String, ByVal IDPolozka As Integer, ByVal IDSkladKarta As Integer) As Object
        Return Database.Scalar(SQL, "@Polozka", IDPolozka, "@Karta", IDSkladKarta)
    End Function
End Class
End Namespace
