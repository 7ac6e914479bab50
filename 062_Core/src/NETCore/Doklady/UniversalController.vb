Imports System.Data.SqlClient
Namespace NETCore.Doklady
''' <summary>
''' Doklady libovolneho typu (DOKLADY) podle jejich ID, bez ohledu na cast, ktera je vede.
''' </summary>
Public Class UniversalController

    ''' <summary>
    ''' Otevre doklad v okne casti, ktera vede jeho typ (DOKLADY.ID_TypDokladu). Casti s okny
    ''' dokladu (prijem, vydej ...) zatim nemaji v Core rozhrani, pres ktere by doklad prevzaly;
    ''' dokud je nemaji, uzivatel se dozvi, ktery typ dokladu otevrit nelze.
    ''' </summary>
    Public Shared Sub Open(ByVal ID As Integer)
        Dim Cmd As New SqlCommand("SELECT T.Nazev FROM DOKLADY D LEFT JOIN DOKLADY_CIS_Typy T ON D.ID_TypDokladu=T.ID WHERE D.ID=@ID", Database.Connection)
        Cmd.Parameters.AddWithValue("@ID", ID)
        Dim Typ As Object = Cmd.ExecuteScalar
        Database.Close(Cmd)
        If Typ Is Nothing Then Exit Sub
        Ixleza.Controls.UI.MsgboxTranslated("Doklad typu '" & Typ & "' nelze otevřít: část programu, která jej vede, není k dispozici.", MsgBoxStyle.Exclamation, Nothing, "")
    End Sub

End Class
End Namespace
