Namespace NETCore.Accounting
''' <summary>
''' Preuctovani dokladu v deniku (UCTO_Denik): neuzamcene zapisy dokladu, prijemky, uhrady nebo zalohy
''' dostanou znovu cisla uctu MD/DAL (UCT_MD_Raw, UCT_DL_Raw) ze sveho uctu (UCT_MD, UCT_DL,
''' znaky 9 az 14) a datum podle dokladu.
''' </summary>
Public Class Uctovani

    Public Shared Sub PreuctovatDoklad(ByVal ID As Integer)
        Preuctovat("ID_Doklad", ID, "DOKLADY")
    End Sub

    Public Shared Sub PreuctovatPrijemku(ByVal ID As Integer)
        Preuctovat("ID_Prijemka", ID, "DOKLADY_Prijemky")
    End Sub

    Public Shared Sub PreuctovatUhradu(ByVal ID As Integer)
        Preuctovat("ID_Uhrada", ID, "DOKLADY_Uhrady")
    End Sub

    Public Shared Sub PreuctovatFactoring(ByVal ID As Integer)
        Preuctovat("ID_Doklad", ID, "DOKLADY")
    End Sub

    Public Shared Sub PreuctovatZalohu(ByVal ID As Integer)
        Preuctovat("ID_Doklad", ID, "DOKLADY")
    End Sub

    Public Shared Sub PreuctovatZalohuDPHDoklad(ByVal ID As Integer)
        Preuctovat("ID_Doklad", ID, "DOKLADY")
    End Sub

    Private Shared Sub Preuctovat(ByVal Vazba As String, ByVal ID As Integer, ByVal Tabulka As String)
        Dim cm As New SqlCommand("UPDATE UCTO_Denik SET UCT_MD_Raw=SUBSTRING(UCT_MD,9,6), UCT_DL_Raw=SUBSTRING(UCT_DL,9,6), " &
                                 "Datum=isnull((SELECT Datum FROM " & Tabulka & " WHERE ID=@ID), UCTO_Denik.Datum) " &
                                 "WHERE " & Vazba & "=@ID AND isnull(Uzamceno,0)=0", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
