Imports System.Data.SqlClient
Imports Core.Shared
Imports Core.Shared.NETCore.Produkty

''' <summary>
''' The database as 038's Core.Shared.Database reaches it: its own connection string and SQL,
''' through the SQL Server stand-in (started by stubs/SqlServer/start.sh).
''' </summary>
Public Class SqlServerTests

    ''' <summary>
    ''' Runs once, before the class is first used, so every fact finds Database initialised.
    ''' </summary>
    Shared Sub New()
        Dim port = Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT")
        Dim server = If(String.IsNullOrEmpty(port) OrElse port = "1433", "127.0.0.1", "127.0.0.1," & port)
        Database.InitDatabase(server, "IxleZa", "ixleza", "ixleza", "", False, 0, 0)
    End Sub

    ''' <summary>
    ''' Takes a fresh row ID from Database.NewID and names that row with a parameterised UPDATE.
    ''' Only SKLAD_CIS_Nazvy also gets ID_Sortiment. Returns the ID.
    ''' </summary>
    Private Shared Function NewRow(table As String, nazev As String, Optional idSortiment As Integer = 0) As Integer
        Dim id = Database.NewID(table)
        Assert.True(id > 0)
        ' The table name is concatenated into the SQL, so it must be a fixed, known name; the
        ' values travel as parameters.
        Dim cm As New SqlCommand("UPDATE " & table & " SET Nazev = @Nazev" & If(table = "SKLAD_CIS_Nazvy", ", ID_Sortiment = @IDSortiment", "") & " WHERE ID = @ID", Database.Connection)
        cm.Parameters.AddWithValue("@Nazev", nazev)
        cm.Parameters.AddWithValue("@IDSortiment", idSortiment)
        cm.Parameters.AddWithValue("@ID", id)
        cm.ExecuteNonQuery()
        Database.Close(cm)
        Return id
    End Function

    <Fact>
    Public Sub Nazev_WithNolockIsnullAndPlus_ReturnsTheRowsPutIn()
        Dim idSortiment = NewRow("SKLAD_CIS_Sortimenty", "Spojovací materiál")
        Dim idNazev = NewRow("SKLAD_CIS_Nazvy", "Šroub M8", idSortiment)
        Dim idBez = NewRow("SKLAD_CIS_Nazvy", "Matice", 0)

        ' A name with a sortiment comes back as "sortiment\name". Sortiment 0 gives the "<žádný
        ' sortiment>" prefix, False drops the prefix, and the nonexistent ID -1 gives "".
        Assert.Equal("Spojovací materiál\Šroub M8", Nazev.Nazev(idNazev))
        Assert.Equal("<žádný sortiment>\Matice", Nazev.Nazev(idBez))
        Assert.Equal("Šroub M8", Nazev.Nazev(idNazev, False))
        Assert.Equal("", Nazev.Nazev(-1))
    End Sub

    <Fact>
    Public Sub NewID_GivesTheNextIdentity()
        Dim first = Database.NewID("SKLAD_CIS_Sortimenty")
        Dim second = Database.NewID("SKLAD_CIS_Sortimenty")
        Assert.True(first > 0)
        ' Two calls in a row must differ by one, so each NewID call advances the identity rather
        ' than only reading it.
        Assert.Equal(first + 1, second)
    End Sub

    <Fact>
    Public Sub CaseWithTextElse_ConvertsItOnlyWhenReached()
        Dim cm As New SqlCommand("SELECT CASE WHEN 1 = 1 THEN 2 ELSE '?' END", Database.Connection)
        ' The CASE takes the int type of 2, so the text ELSE is converted only when that branch is
        ' taken.
        Assert.Equal(2, cm.ExecuteScalar())
        cm.CommandText = "SELECT CASE WHEN 1 = 0 THEN 2 ELSE '?' END"
        Dim ex = Assert.Throws(Of SqlException)(Function() cm.ExecuteScalar())
        ' Closing before the asserts keeps a failed assertion from leaving the command open.
        Database.Close(cm)
        Assert.Equal(245, ex.Number)
        Assert.Equal("Conversion failed when converting the varchar value '?' to data type int.", ex.Errors(0).Message)
    End Sub

    <Fact>
    Public Sub RolledBackTransaction_LeavesNoRow()
        Dim cn = Database.Connection
        Dim tr = cn.BeginTransaction(IsolationLevel.ReadCommitted)
        Dim cm As New SqlCommand("INSERT INTO SKLAD_CIS_Nazvy (Nazev, ID_Sortiment) VALUES (@Nazev, 0) ; SELECT SCOPE_IDENTITY()", cn, tr)
        cm.Parameters.AddWithValue("@Nazev", "Storno")
        ' SCOPE_IDENTITY returns a decimal, which the assignment converts to Integer.
        Dim id As Integer = cm.ExecuteScalar()
        ' A command on a connection with an open transaction must carry that transaction; inside
        ' therefore sees the uncommitted row.
        Dim inside As New SqlCommand("SELECT Nazev FROM SKLAD_CIS_Nazvy WHERE ID = " & id, cn, tr)
        Assert.Equal("Storno", inside.ExecuteScalar())
        tr.Rollback()
        Database.Close(cm)
        ' After the rollback, Nazev returns "" just as it does for any missing ID, which shows the
        ' row is gone.
        Assert.Equal("", Nazev.Nazev(id, False))
    End Sub

End Class
