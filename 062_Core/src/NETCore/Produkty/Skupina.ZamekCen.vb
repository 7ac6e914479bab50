' Reads and writes the price-lock columns of one SKLAD_Produkty row through two private helpers
' that splice the column name into the SQL and pass the group ID and value as parameters; the lock
' flag is stored as 1/0.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
''' <summary>Zamek cenoveho nastaveni skupiny zbozi (SKLAD_Produkty: ZamekMOC, ZamekCeny_Datum, ZamekCeny_IDUzivatel).</summary>
Partial Public Class Skupina

    Private Shared Function CistZamek(ByVal Sloupec As String, ByVal IDSkupina As Integer) As Object
        Return Database.Scalar("SELECT " & Sloupec & " FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDSkupina)
    End Function

    Private Shared Sub ZapsatZamek(ByVal Sloupec As String, ByVal IDSkupina As Integer, ByVal Hodnota As Object)
        Database.Execute("UPDATE SKLAD_Produkty SET " & Sloupec & "=@V WHERE ID=@ID", "@ID", IDSkupina, "@V", Hodnota)
    End Sub

    ''' <summary>Ceny skupiny jsou zamceny proti generatorum a importum.</summary>
    Public Shared Property ZamekMOC(ByVal IDSkupina As Integer) As Boolean
        Get
            ' NULL or empty gives 0, so False; any nonzero value gives True.
            Return Val(CistZamek("ZamekMOC", IDSkupina) & "") <> 0
        End Get
        Set(value As Boolean)
            ZapsatZamek("ZamekMOC", IDSkupina, If(value, 1, 0))
        End Set
    End Property

    ''' <summary>
    ''' Date and user ID are written separately from ZamekMOC; setting one leaves the others as they
    ''' were.
    ''' </summary>
    Public Shared WriteOnly Property ZamekCeny_Datum(ByVal IDSkupina As Integer) As Date
        Set(value As Date)
            ZapsatZamek("ZamekCeny_Datum", IDSkupina, value)
        End Set
    End Property

    Public Shared WriteOnly Property ZamekCeny_IDUzivatel(ByVal IDSkupina As Integer) As Integer
        Set(value As Integer)
            ZapsatZamek("ZamekCeny_IDUzivatel", IDSkupina, value)
        End Set
    End Property
End Class
End Namespace
