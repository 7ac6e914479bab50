Namespace NETCore.Intrastat
''' <summary>
''' Hlaseni Intrastat (INTRASTAT_Report) a jejich polozky (INTRASTAT_Report_Items): zalozeni
''' hlaseni za mesic a smer, smazani hlaseni i polozky.
''' </summary>
Public Class Reporting

    ''' <summary>
    ''' Zalozi hlaseni za Mesic/Rok a smer Typ, sestavene prihlasenym uzivatelem; vraci jeho ID.
    ''' </summary>
    Public Shared Function Create(ByVal Mesic As Integer, ByVal Rok As Integer, ByVal Typ As Enums.MovementTypes, ByVal ContainsCorrectionsOutput As Boolean, ByVal ContainsCorrectionsInput As Boolean) As Integer
        Dim cm As New SqlCommand("INSERT INTO INTRASTAT_Report (Rok, Mesic, IDTyp, SestavenoDatum, SestavenoIDUzivatel, ContainsCorrectionsOutput, ContainsCorrectionsInput) " &
                                 "VALUES (@Rok, @Mesic, @Typ, getdate(), @IDUzivatel, @Out, @In); SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Rok", Rok)
            cm.Parameters.AddWithValue("@Mesic", Mesic)
            cm.Parameters.AddWithValue("@Typ", CInt(Typ))
            cm.Parameters.AddWithValue("@IDUzivatel", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Out", If(ContainsCorrectionsOutput, 1, 0))
            cm.Parameters.AddWithValue("@In", If(ContainsCorrectionsInput, 1, 0))
            Return CInt(cm.ExecuteScalar())
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Smaze hlaseni i s jeho polozkami.</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        Prikaz("DELETE FROM INTRASTAT_Report_Items WHERE IDReport=@ID; DELETE FROM INTRASTAT_Report WHERE ID=@ID", ID)
    End Sub

    ''' <summary>Smaze polozku hlaseni.</summary>
    Public Shared Sub DeleteItem(ByVal ID As Integer)
        Prikaz("DELETE FROM INTRASTAT_Report_Items WHERE ID=@ID", ID)
    End Sub

    Private Shared Sub Prikaz(ByVal SQL As String, ByVal ID As Integer)
        Database.Execute(SQL, "@ID", ID)
    End Sub
End Class
End Namespace
