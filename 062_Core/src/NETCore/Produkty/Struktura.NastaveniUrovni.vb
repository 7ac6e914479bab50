' Writes single settings of structure levels straight to the database and checks names for
' clashes. Each write-only property hands one value to Zapsat, which updates one column of the row
' with that ID when the property is set; nothing is cached or read back. Groups and subgroups
' share one table, so the same properties serve both levels, and only PrioritySortiment writes to
' sortiments.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
''' <summary>
''' Spravci, priorita, kvalita, vyznam, zamceni a celni kod urovni struktury (022 frmStruktura,
''' frmStrukturaSkupina, frmStrukturaPodskupina, Import_CelniKody): skupiny a podskupiny
''' v SKLAD_CIS_ProduktoveSkupiny, sortimenty v SKLAD_CIS_Sortimenty.
''' </summary>
Partial Public Class Struktura

    ''' <summary>
    ''' Groups and subgroups are both rows of this table, told apart by ID_Level 1 and 2.
    ''' </summary>
    Private Const Skupiny As String = "SKLAD_CIS_ProduktoveSkupiny"

    Private Shared Sub Zapsat(ByVal Tabulka As String, ByVal Sloupec As String, ByVal ID As Integer, ByVal Hodnota As Object)
        ' Table and column are spliced into the statement text, so callers pass only the fixed
        ' names used in this class. The value and the ID travel as parameters, and an ID with no
        ' row makes the UPDATE match nothing.
        Database.Execute("UPDATE " & Tabulka & " SET " & Sloupec & "=@V WHERE ID=@ID", "@ID", ID, "@V", Hodnota)
    End Sub

    ''' <summary>Prvni spravce skupiny/podskupiny (ID_Manager).</summary>
    Public Shared WriteOnly Property IDManager(ByVal ID As Integer) As Integer
        Set(value As Integer)
            Zapsat(Skupiny, "ID_Manager", ID, value)
        End Set
    End Property

    ''' <summary>Druhy spravce skupiny/podskupiny (ID_Manager2).</summary>
    Public Shared WriteOnly Property IDSpravce1(ByVal ID As Integer) As Integer
        Set(value As Integer)
            Zapsat(Skupiny, "ID_Manager2", ID, value)
        End Set
    End Property

    ''' <summary>Treti spravce skupiny/podskupiny (ID_Manager3).</summary>
    Public Shared WriteOnly Property IDSpravce2(ByVal ID As Integer) As Integer
        Set(value As Integer)
            Zapsat(Skupiny, "ID_Manager3", ID, value)
        End Set
    End Property

    Public Shared WriteOnly Property Priority(ByVal ID As Integer) As Integer
        Set(value As Integer)
            Zapsat(Skupiny, "Priority", ID, value)
        End Set
    End Property

    Public Shared WriteOnly Property PrioritySortiment(ByVal IDSortiment As Integer) As Integer
        Set(value As Integer)
            Zapsat("SKLAD_CIS_Sortimenty", "Priority", IDSortiment, value)
        End Set
    End Property

    Public Shared WriteOnly Property Quality(ByVal ID As Integer) As Integer
        Set(value As Integer)
            Zapsat(Skupiny, "Quality", ID, value)
        End Set
    End Property

    Public Shared WriteOnly Property Significance(ByVal ID As Integer) As Double
        Set(value As Double)
            Zapsat(Skupiny, "Significance", ID, value)
        End Set
    End Property

    Public Shared WriteOnly Property IsLocked(ByVal ID As Integer) As Boolean
        Set(value As Boolean)
            ' The column receives 1 for True and 0 for False rather than the Boolean itself.
            Zapsat(Skupiny, "Locked", ID, If(value, 1, 0))
        End Set
    End Property

    Public Shared WriteOnly Property CelniKod(ByVal ID As Integer) As String
        Set(value As String)
            Zapsat(Skupiny, "CelniKod", ID, value)
        End Set
    End Property

    ''' <summary>True, kdyz jina skupina (uroven 1, ne ExceptID) uz ma tento nazev.</summary>
    Public Shared Function ExistsSkupina(ByVal Nazev As String, ByVal ExceptID As Integer) As Boolean
        ' Pocet always binds @Skupina, so -1 is passed here although this query does not use it.
        ' ExceptID leaves out the row being renamed: renaming group 5 finds a clash only in other
        ' level-1 rows.
        Return Pocet("SELECT count(*) FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1 AND Nazev=@Nazev AND ID<>@ID", Nazev, -1, ExceptID) > 0
    End Function

    ''' <summary>True, kdyz jina podskupina teze skupiny (ne ExceptID) uz ma tento nazev.</summary>
    Public Shared Function ExistsPodskupina(ByVal Nazev As String, ByVal IDSkupina As Integer, ByVal ExceptID As Integer) As Boolean
        Return Pocet("SELECT count(*) FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2 AND ID_Parent=@Skupina AND Nazev=@Nazev AND ID<>@ID", Nazev, IDSkupina, ExceptID) > 0
    End Function

    Private Shared Function Pocet(ByVal SQL As String, ByVal Nazev As String, ByVal IDSkupina As Integer, ByVal ExceptID As Integer) As Integer
        ' All three parameters are always bound and the count is converted to Integer.
        ' ExistsPodskupina limits the search to siblings under IDSkupina.
        Return CInt(Database.Scalar(SQL, "@Nazev", Nazev, "@Skupina", IDSkupina, "@ID", ExceptID))
    End Function

End Class
End Namespace
