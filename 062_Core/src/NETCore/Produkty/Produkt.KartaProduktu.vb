Imports System.Data.SqlClient

Namespace NETCore.Produkty
''' <summary>Udaje karty produktu (022 Karta_Produktu, Synaptic_Produkty_Ceny, PCLProdukty).</summary>
Partial Public Class Produkt

    Private Shared Function Sloupec(ByVal IDProdukt As Integer, ByVal Nazev As String) As Object
        Return Database.Scalar("SELECT " & Nazev & " FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDProdukt)
    End Function

    Private Shared Sub ZapsatSloupec(ByVal IDProdukt As Integer, ByVal Nazev As String, ByVal Value As Object)
        Database.Execute("UPDATE SKLAD_Produkty SET " & Nazev & "=@V WHERE ID=@ID", "@V", Value, "@ID", IDProdukt)
    End Sub

    ''' <summary>
    ''' Smaze produkt (SKLAD_Produkty) s jeho cenami; s Ask se nejdriv zepta. Produkt se skladovou kartou
    ''' se nesmaze: s Archivovat se misto toho archivuje, jinak (bez Tise) se to uzivateli ohlasi.
    ''' True, kdyz byl produkt smazan.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer, ByVal Ask As Boolean, ByVal Archivovat As Boolean, ByVal Tise As Boolean) As Boolean
        If Ask AndAlso MsgBox("Opravdu smazat kartu produktu?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return False
        Dim cm As New SqlCommand("SELECT count(*) FROM SKLAD_Karty WHERE ID_Produkt=@ID", Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim Karty As Integer = CInt(cm.ExecuteScalar)
        Database.Close(cm)
        If Karty > 0 Then
            If Archivovat Then
                ZapsatSloupec(ID, "Archivace", 1)
            ElseIf Not Tise Then
                MsgBox("Produkt má skladové karty, nelze jej smazat.", MsgBoxStyle.Information)
            End If
            Return False
        End If
        cm = New SqlCommand("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=@ID; DELETE FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
            Return True
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>True, kdyz produkt nema na zadne skladove karte zadne mnozstvi (MJ_FIFO).</summary>
    Public Shared Function JeNulovyStav(ByVal IDProdukt As Integer) As Boolean
        Return CInt(Database.Scalar("SELECT count(*) FROM SKLAD_Karty WHERE ID_Produkt=@ID AND isnull(MJ_FIFO,0)<>0", "@ID", IDProdukt)) = 0
    End Function

    ''' <summary>Produkt je archivovany (SKLAD_Produkty.Archivace = 1).</summary>
    Public Shared Function IsArchived(ByVal IDProdukt As Integer) As Boolean
        Return Val(Sloupec(IDProdukt, "Archivace") & "") = 1
    End Function

    ''' <summary>Produkt ma vlastni (individualni) ceny misto cen ridiciho dodavatele (ExtraIndivCeny).</summary>
    Public Shared Property ExtraIndividualniCeny(ByVal IDProdukt As Integer) As Boolean
        Get
            Return Val(Sloupec(IDProdukt, "ExtraIndivCeny") & "") = 1
        End Get
        Set(value As Boolean)
            ZapsatSloupec(IDProdukt, "ExtraIndivCeny", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Bonusovy system: produkt ma vlastni bodove hodnoty (BonusSystem_Individual).</summary>
    Public Shared ReadOnly Property BonusovySystem_IndividualniHodnota(ByVal IDProdukt As Integer) As Boolean
        Get
            Return Val(Sloupec(IDProdukt, "BonusSystem_Individual") & "") = 1
        End Get
    End Property

    ''' <summary>Bonusovy system: body za MJ na fakture (BonusSystem_HodnotaFaktura).</summary>
    Public Shared ReadOnly Property BonusovySystem_BodovaHodnotaFaktura(ByVal IDProdukt As Integer) As Double
        Get
            Return Database.cSysnum(Sloupec(IDProdukt, "BonusSystem_HodnotaFaktura") & "")
        End Get
    End Property

    ''' <summary>Bonusovy system: body za MJ na dobropisu (BonusSystem_HodnotaDobropis).</summary>
    Public Shared ReadOnly Property BonusovySystem_BodovaHodnotaDobropis(ByVal IDProdukt As Integer) As Double
        Get
            Return Database.cSysnum(Sloupec(IDProdukt, "BonusSystem_HodnotaDobropis") & "")
        End Get
    End Property

    ''' <summary>Archivuje kartu (SKLAD_Produkty.Archivace = 1) s uzivatelem a datem archivace.</summary>
    Public Shared Sub ArchivationON(ByVal ID As Integer)
        Archivace(ID, 1)
    End Sub

    ''' <summary>Zrusi archivaci karty (Archivace = 0) s uzivatelem a datem zmeny.</summary>
    Public Shared Sub ArchivationOFF(ByVal ID As Integer)
        Archivace(ID, 0)
    End Sub

    Private Shared Sub Archivace(ByVal ID As Integer, ByVal Stav As Integer)
        Database.Execute("UPDATE SKLAD_Produkty SET Archivace=@S, Archivace_IDUzivatel=@U, Archivace_Datum=getdate() WHERE ID=@ID", "@S", Stav, "@U", CurrentConnection.mdCurrent.User.ID, "@ID", ID)
    End Sub

End Class
End Namespace
