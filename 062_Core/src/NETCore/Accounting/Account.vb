Namespace NETCore.Accounting
''' <summary>
''' Ucty uctove osnovy (UCTO_Predkontace podle cisla uctu).
''' </summary>
Public Class Account

    ''' <summary>Nastaveni uctu Ucet; ucet, ktery v osnove neni, ma typ Nezadano.</summary>
    Public Shared Function Configuration(ByVal Ucet As String) As AccountConfiguration
        Dim c As New AccountConfiguration With {.Ucet = Ucet}
        Dim cm As New SqlCommand("SELECT ID_TypUctu, JeOpravkovy, IDRadek_Rozvaha FROM UCTO_Predkontace WHERE Cislo=@Cislo", Database.Connection)
        cm.Parameters.AddWithValue("@Cislo", Ucet)
        Dim rd As SqlDataReader = cm.ExecuteReader()
        Try
            If rd.Read Then
                c.Typ = CType(CInt(Val(rd("ID_TypUctu") & "")), TypUctu)
                c.JeOpravkovy = Val(rd("JeOpravkovy") & "") = 1
                If Not IsDBNull(rd("IDRadek_Rozvaha")) Then c.IDRadek_Rozvaha = CInt(rd("IDRadek_Rozvaha"))
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Return c
    End Function
End Class
End Namespace
