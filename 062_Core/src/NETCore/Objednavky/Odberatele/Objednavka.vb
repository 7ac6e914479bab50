Namespace NETCore.Objednavky.Odberatele
''' <summary>
''' Objednavky odberatelu: zakladani a prevody drzi Core.Shared.Objednavky.Odberatele.Objednavka
''' (038), tato trida je dedi a pridava rozhrani casti Objednavky (SetNew/GetInterface).
''' </summary>
Partial Public Class Objednavka
    Inherits Core.[Shared].Objednavky.Odberatele.Objednavka

    Private Shared iInterface As IxlezaInterface_Objednavky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Objednavky)
        iInterface = Value
    End Sub

    Public Shared Function GetInterface() As IxlezaInterface_Objednavky
        Return iInterface
    End Function

    ''' <summary>Odberatel objednavky (OBJEDNAVKY.ID_Kontakt; nastavenim i objednatel).</summary>
    Public Shared Property IDKontakt(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Precist(ID, "ID_Kontakt") & ""))
        End Get
        Set(ByVal value As Integer)
            Provest("UPDATE OBJEDNAVKY SET ID_Kontakt=@H, ID_Objednatel=@H WHERE ID=@ID", ID, value)
        End Set
    End Property

    ''' <summary>Prijemce objednavky (OBJEDNAVKY.ID_Prijemce).</summary>
    Public Shared Property IDPrijemce(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Precist(ID, "ID_Prijemce") & ""))
        End Get
        Set(ByVal value As Integer)
            Provest("UPDATE OBJEDNAVKY SET ID_Prijemce=@H WHERE ID=@ID", ID, value)
        End Set
    End Property

    ''' <summary>Adresa a spojeni odberatele IDOdberatel do objednavky ID; mena objednavky adresu nemeni.</summary>
    Public Overloads Shared Sub ImportInfoOdberatel(ByVal ID As Integer, ByVal IDOdberatel As Integer, ByVal IDMena As Integer)
        ImportInfoOdberatel(ID, IDOdberatel)
    End Sub

    ''' <summary>
    ''' Smaze objednavku s jejimi polozkami. Bez Vynutit se objednavka, z niz uz bylo neco dodano,
    ''' nesmaze (vraci False).
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer, ByVal Vynutit As Boolean) As Boolean
        If Not Vynutit AndAlso Database.cSysnum(Precist(ID, "(SELECT sum(isnull(Mnozstvi_Dodano,0)) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=OBJEDNAVKY.ID)") & "") > 0 Then Return False
        Provest("DELETE FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID", ID, Nothing)
        Provest("DELETE FROM OBJEDNAVKY WHERE ID=@ID", ID, Nothing)
        Return True
    End Function

    Private Shared Function Precist(ByVal ID As Integer, ByVal Sloupec As String) As Object
        Return Database.Scalar("SELECT " & Sloupec & " FROM OBJEDNAVKY WHERE ID=@ID", "@ID", ID)
    End Function

    Private Shared Sub Provest(ByVal Sql As String, ByVal ID As Integer, ByVal Hodnota As Object)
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
