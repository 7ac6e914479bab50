Imports System.Data.SqlClient
Namespace NETCore.Manager
''' <summary>Stav polozky kosiku a objednavka, do ktere se polozka uzavrela (016 BasketFinisher).</summary>
Partial Public Class Kosik

    ''' <summary>Stavy polozky kosiku (SKLAD_Kosik.ID_Stav); objednane polozky kosik uz neukazuje.</summary>
    Public Enum BasketItemStates
        Objednano = 2
    End Enum

    ''' <summary>Stav polozky kosiku ID (SKLAD_Kosik.ID_Stav).</summary>
    Public Shared Property StavPolozky(ByVal ID As Integer) As BasketItemStates
        Get
            Return CType(CInt(Val(Cist("ID_Stav", ID))), BasketItemStates)
        End Get
        Set(ByVal value As BasketItemStates)
            Zapsat("UPDATE SKLAD_Kosik SET ID_Stav=@H WHERE ID=@ID", ID, CInt(value))
        End Set
    End Property

    ''' <summary>Objednavka odberatele, do ktere se polozka kosiku ID uzavrela (SKLAD_Kosik.ID_Objednavka).</summary>
    Public Shared Property IDOjednavka(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Cist("ID_Objednavka", ID)))
        End Get
        Set(ByVal value As Integer)
            Zapsat("UPDATE SKLAD_Kosik SET ID_Objednavka=@H WHERE ID=@ID", ID, value)
        End Set
    End Property

    Private Shared Function Cist(ByVal Sloupec As String, ByVal ID As Integer) As String
        Return Database.Scalar("SELECT " & Sloupec & " FROM SKLAD_Kosik WHERE ID=@ID", "@ID", ID) & ""
    End Function

    Private Shared Sub Zapsat(ByVal SQL As String, ByVal ID As Integer, ByVal Hodnota As Integer)
        Database.Execute(SQL, "@H", Hodnota, "@ID", ID)
    End Sub
End Class
End Namespace
