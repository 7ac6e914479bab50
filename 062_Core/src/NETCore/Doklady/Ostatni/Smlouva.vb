Imports System.Data.SqlClient

Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Smlouvy (SMLOUVY) a jejich polozky: doklady (DOKLADY) s ID_Smlouva; drzi rozhrani casti Smlouvy.
''' </summary>
Public Class Smlouva

    Private Shared iInterface As IxlezaInterface_Smlouvy = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Smlouvy)
        iInterface = Value
    End Sub

    Public Shared Function GetNew() As IxlezaInterface_Smlouvy
        Return iInterface
    End Function

    ''' <summary>Smlouva, k niz patri doklad ID (DOKLADY.ID_Smlouva); -1 zadna.</summary>
    Public Shared Function IDSmlouva(ByVal ID As Integer) As Integer
        Return Cislo("SELECT ID_Smlouva FROM DOKLADY WHERE ID=@ID", ID)
    End Function

    ''' <summary>Druha strana smlouvy ID (SMLOUVY.ID_Kontakt); -1 zadna.</summary>
    Public Shared Function IDPartner(ByVal ID As Integer) As Integer
        Return Cislo("SELECT ID_Kontakt FROM SMLOUVY WHERE ID=@ID", ID)
    End Function

    ''' <summary>Zustatek smlouvy (SMLOUVY.Castka): doklady smlouvy bez jejich uhrad.</summary>
    Public Shared WriteOnly Property Castka(ByVal ID As Integer) As Integer
        Set(ByVal value As Integer)
            Database.Execute("UPDATE SMLOUVY SET Castka=@Castka WHERE ID=@ID", "@Castka", value, "@ID", ID)
        End Set
    End Property

    ''' <summary>
    ''' Po potvrzeni odstrani smlouvu ID s jejimi polozkami, dodatky a doklady; True, kdyz ji odstranil.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybranou smlouvu?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Return False
        Dim cm As New SqlCommand("DELETE FROM SMLOUVY_Polozky WHERE ID_Smlouva=@ID; DELETE FROM SMLOUVY_Dodatky WHERE ID_Smlouva=@ID; DELETE FROM DOKLADY WHERE ID_Smlouva=@ID; DELETE FROM SMLOUVY WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            Database.Close(cm)
        End Try
    End Function

    Private Shared Function Cislo(ByVal Sql As String, ByVal ID As Integer) As Integer
        Return Database.ScalarID(Sql, "@ID", ID)
    End Function
End Class
End Namespace
