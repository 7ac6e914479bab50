Imports System.Data.SqlClient

''' <summary>
''' The SQL Server stand-in (stubs/SqlServer, started by stubs/SqlServer/start.sh) as the program
''' reaches it: SqlClient with the connection string that Core.Shared.Database builds.
''' </summary>
Public Class SqlServerTests

    Private Shared Function Connect() As SqlConnection
        Dim port = Environment.GetEnvironmentVariable("IXLEZA_SQL_PORT")
        Dim server = If(String.IsNullOrEmpty(port) OrElse port = "1433", "127.0.0.1", "127.0.0.1," & port)
        Dim conn As New SqlConnection("server=" & server & ";Database=IxleZa;User ID=ixleza;password=ixleza;Pooling=false")
        conn.Open()
        Return conn
    End Function

    Private Shared Function Insert(cn As SqlConnection, tr As SqlTransaction, nazev As String) As Integer
        Dim cm As New SqlCommand("INSERT INTO TEST_Polozky (Nazev, Poznamka, Aktivni, Cena, Datum) VALUES (@Nazev, @Poznamka, @Aktivni, @Cena, @Datum) ; SELECT SCOPE_IDENTITY()", cn, tr)
        cm.Parameters.AddWithValue("@Nazev", nazev)
        cm.Parameters.AddWithValue("@Poznamka", DBNull.Value)
        cm.Parameters.AddWithValue("@Aktivni", True)
        cm.Parameters.AddWithValue("@Cena", 12.5D)
        cm.Parameters.AddWithValue("@Datum", New Date(2026, 12, 14, 10, 30, 0))
        Return CInt(cm.ExecuteScalar())
    End Function

    <Fact>
    Public Sub NolockIsnullAndStringPlus_ReturnTheRowsPutIn()
        Using cn = Connect()
            Dim nazev = "Šroub " & Guid.NewGuid().ToString("N")
            Dim id = Insert(cn, Nothing, nazev)
            Dim cm As New SqlCommand("SELECT TOP 1 [ID], Nazev + N' / ' + isnull(Poznamka, N'bez poznámky') AS Popis FROM dbo.TEST_Polozky WITH (NOLOCK) WHERE Nazev = @Nazev AND Aktivni = 1", cn)
            cm.Parameters.AddWithValue("@Nazev", nazev.ToUpper())
            Using rd = cm.ExecuteReader()
                Assert.True(rd.Read())
                Assert.Equal(id, rd("ID"))
                Assert.Equal(nazev & " / bez poznámky", rd("Popis"))
                Assert.False(rd.Read())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ParameterisedInsert_GivesScopeIdentity()
        Using cn = Connect()
            Dim nazev = "Matice " & Guid.NewGuid().ToString("N")
            Dim id = Insert(cn, Nothing, nazev)
            Dim cm As New SqlCommand("SELECT Nazev FROM TEST_Polozky WHERE ID = @ID", cn)
            cm.Parameters.AddWithValue("@ID", id)
            Assert.Equal(nazev, cm.ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub RolledBackTransaction_LeavesNoRow()
        Using cn = Connect()
            Dim nazev = "Storno " & Guid.NewGuid().ToString("N")
            Dim tr = cn.BeginTransaction(IsolationLevel.ReadCommitted)
            Insert(cn, tr, nazev)
            tr.Rollback()
            Dim cm As New SqlCommand("SELECT count(*) FROM TEST_Polozky WHERE Nazev = @Nazev", cn)
            cm.Parameters.AddWithValue("@Nazev", nazev)
            Assert.Equal(0, cm.ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub DataAdapterFill_GivesSqlServerTypes()
        Using cn = Connect()
            Dim nazev = "Fill " & Guid.NewGuid().ToString("N")
            Insert(cn, Nothing, nazev)
            Dim da As New SqlDataAdapter("SELECT ID, Nazev, Aktivni, Cena, Datum FROM TEST_Polozky WHERE Nazev = '" & nazev & "'", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal(GetType(Integer), dt.Columns("ID").DataType)
            Assert.Equal(GetType(String), dt.Columns("Nazev").DataType)
            Assert.Equal(GetType(Boolean), dt.Columns("Aktivni").DataType)
            Assert.Equal(GetType(Decimal), dt.Columns("Cena").DataType)
            Assert.Equal(GetType(Date), dt.Columns("Datum").DataType)
            Assert.Equal(12.5D, CDec(dt.Rows(0)("Cena")))
            Assert.Equal(New Date(2026, 12, 14, 10, 30, 0), dt.Rows(0)("Datum"))
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseError_ComesBackAsSqlException()
        Using cn = Connect()
            Dim cm As New SqlCommand("SELECT Neni FROM TEST_Polozky", cn)
            Dim ex = Assert.Throws(Of SqlException)(Sub() cm.ExecuteScalar())
            Assert.Equal(207, ex.Number)
        End Using
    End Sub

End Class
