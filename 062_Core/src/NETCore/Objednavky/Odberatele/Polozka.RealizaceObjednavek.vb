Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Odberatele
''' <summary>Polozky objednavek odberatelu, jak je meni realizace objednavek (053 FrmVydejObjednavek, FrmVydejObjednavekInfo).</summary>
Partial Public Class Polozka

    ''' <summary>Pricte Mnozstvi k mnozstvi k expedici (Mnozstvi_Expedovat), ktere vydejka z objednavky vyda.</summary>
    Public Shared Sub AddMJExpedice(ByVal ID As Integer, ByVal Mnozstvi As Double)
        Zapsat("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Expedovat=isnull(Mnozstvi_Expedovat,0)+@H WHERE ID=@ID", ID, Mnozstvi)
    End Sub

    ''' <summary>Pricte Mnozstvi ke zrusenemu mnozstvi polozky.</summary>
    Public Shared Sub AddMJZruseno(ByVal ID As Integer, ByVal Mnozstvi As Double)
        Zapsat("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Zruseno=isnull(Mnozstvi_Zruseno,0)+@H WHERE ID=@ID", ID, Mnozstvi)
    End Sub

    ''' <summary>Zrusi, co u polozky zbyva dodat.</summary>
    Public Shared Sub CancelItem(ByVal ID As Integer)
        Zapsat("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Zruseno=isnull(Mnozstvi,0)-isnull(Mnozstvi_Dodano,0) WHERE ID=@ID", ID, Nothing)
    End Sub

    ''' <summary>Polozka je vychystana (OBJEDNAVKY_Polozky.Vychystano = 1).</summary>
    Public Shared Property JeVychystano(ByVal ID As Integer) As Boolean
        Get
            Return Mnozstvi(ID, "Vychystano", "OBJEDNAVKY_Polozky") = 1
        End Get
        Set(ByVal value As Boolean)
            Zapsat("UPDATE OBJEDNAVKY_Polozky SET Vychystano=@H WHERE ID=@ID", ID, If(value, 1, 0))
        End Set
    End Property

    Private Shared Sub Zapsat(ByVal Sql As String, ByVal ID As Integer, ByVal Hodnota As Object)
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            If Hodnota IsNot Nothing Then cm.Parameters.AddWithValue("@H", Hodnota)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
