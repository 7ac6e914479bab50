Namespace Setting
''' <summary>
''' Nastaveni skladu a produktu. Vlastnosti drzi Core.Shared.Setting.SettingForSkladProdukty (038);
''' tato trida je dedi.
''' </summary>
Public Class SettingForSkladProdukty
    Inherits Core.[Shared].Setting.SettingForSkladProdukty

    ''' <summary>
    ''' Pravidlo referencni ceny skupin pro danou uroven referencni ceny: uroven GroupLevel1 (a vychozi) je
    ''' nastaveni 105 (PravidloReferencniCenySkupiny), dalsi urovne nastaveni 105000 + uroven; -1 = zadne.
    ''' </summary>
    Public Shared Overloads Property PravidloReferencniCenySkupiny(ByVal Level As Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel) As Integer
        Get
            If Level <= Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.GroupLevel1 Then Return PravidloReferencniCenySkupiny
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING where SET_ID=@ID", Core.Shared.Database.Connection)
            cmScl.Parameters.AddWithValue("@ID", 105000 + CInt(Level))
            Dim Vysledek As Integer = Val(cmScl.ExecuteScalar & "")
            Core.Shared.Database.Close(cmScl)
            Return If(Vysledek = 0, -1, Vysledek)
        End Get
        Set(value As Integer)
            If Level <= Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.GroupLevel1 Then
                PravidloReferencniCenySkupiny = value
                Return
            End If
            Dim cmScl As New SqlClient.SqlCommand("DELETE Z_SYSTEM_GLOBAL_SETTING where SET_ID=@ID; INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID, SET_VALUE) VALUES (@ID, @Value)", Core.Shared.Database.Connection)
            cmScl.Parameters.AddWithValue("@ID", 105000 + CInt(Level))
            cmScl.Parameters.AddWithValue("@Value", CStr(value))
            cmScl.ExecuteNonQuery()
            Core.Shared.Database.Close(cmScl)
        End Set
    End Property
End Class
End Namespace
