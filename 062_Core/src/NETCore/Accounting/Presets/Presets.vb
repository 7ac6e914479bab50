Imports System.Data.SqlClient

Namespace NETCore.Accounting

    ''' <summary>Předkontace účtování položek dokladů (UCTO_Predkontace_Polozky: druh dokladu, typ položky, strana).</summary>
    Public Class Presets

        ''' <summary>Strana účtování vydaných faktur střediska (PROVOZOVNY_CIS_Strediska.UctoStrana, jinak 1).</summary>
        Public Shared Function FakturyVydaneStrana(ByVal IDStredisko As Integer) As Integer
            Dim v As Object = Core.NETCore.Database.Scalar("SELECT isnull(UctoStrana, 1) FROM PROVOZOVNY_CIS_Strediska WHERE ID=@ID", "@ID", IDStredisko)
            Return If(v Is Nothing OrElse IsDBNull(v), 1, CInt(v))
        End Function

        ''' <summary>Předkontace prodeje položky daného typu na dokladu daného druhu; "" když žádná není.</summary>
        Public Shared Function Polozka_Prodej(ByVal Druh As Core.NETCore.Doklady.Vydane.Enums.Druhy, ByVal TypPolozky As Core.NETCore.Doklady.Vydane.Enums.TypPolozky, ByVal Strana As Integer) As String
            Return Trim(Core.NETCore.Database.Scalar("SELECT TOP 1 Predkontace FROM UCTO_Predkontace_Polozky WHERE ID_Druh=@Druh AND ID_TypPolozky=@Typ AND Strana=@Strana", "@Druh", CInt(Druh), "@Typ", CInt(TypPolozky), "@Strana", Strana) & "")
        End Function

    End Class

End Namespace
