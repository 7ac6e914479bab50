Namespace NETCore.InventuraSkladu
''' <summary>
''' Drzi rozhrani inventur (061), ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew);
''' stav, sklad a odstraneni inventury cte primo z tabulky INVENTURA.
''' </summary>
Public Class Inventura
    Private Shared iInterface As IxlezaInterface_Inventura = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Inventura)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Inventura
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>True, kdyz je inventura uzavrena (INVENTURA.Uzavreno = 1).</summary>
    Public Shared Function Uzavreno(ByVal ID As Integer) As Boolean
        Return Val(Hodnota("Uzavreno", ID) & "") = 1
    End Function

    ''' <summary>Sklad inventury (INVENTURA.ID_Sklad), -1 = neznamy.</summary>
    Public Shared Function GetIDSklad(ByVal ID As Integer) As Integer
        Dim o As Object = Hodnota("ID_Sklad", ID)
        Return If(o Is Nothing OrElse IsDBNull(o), -1, CInt(o))
    End Function

    ''' <summary>
    ''' Odstrani inventuru i s jejimi radky (zapis, stav skladu, rozdily, skladove doklady).
    ''' Vraci True, kdyz se smazani provedlo.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Dim cm As New SqlCommand("DELETE INVENTURA WHERE ID=@ID " &
                                 "DELETE INVENTURA_Polozky WHERE ID_Inventura=@ID " &
                                 "DELETE INVENTURA_PrijemVydej WHERE ID_Inventura=@ID " &
                                 "DELETE INVENTURA_Sklad WHERE ID_Inventura=@ID " &
                                 "DELETE INVENTURA_SkladAC WHERE ID_Inventura=@ID " &
                                 "DELETE INVENTURA_Zapis WHERE ID_Inventura=@ID " &
                                 "DELETE INVENTURA_MP WHERE ID_Inventura=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            Database.Close(cm)
        End Try
    End Function

    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal ID As Integer) As Object
        Return Database.Scalar("SELECT " & Sloupec & " FROM INVENTURA WHERE ID=@ID", "@ID", ID)
    End Function
End Class
End Namespace
