Namespace NETCore.Doklady.Vydane
''' <summary>
''' Vydane doklady (DOKLADY) podle ID.
''' </summary>
Public Class Doklad

    Private Shared iInterface As IxlezaInterface_Doklady = Nothing

    ''' <summary>Rozhrani casti Vydej, ktere program pri startu preda.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Doklady)
        iInterface = Value
    End Sub

    Public Shared Function GetNew() As IxlezaInterface_Doklady
        Return iInterface
    End Function

    ''' <summary>Doprava dokladu (DOKLADY.ID_Doprava); doklad bez dopravy nebo neexistujici da -1.</summary>
    Public Shared ReadOnly Property IDDoprava(ByVal ID As Integer) As Integer
        Get
            Dim cm As New SqlCommand("SELECT ID_Doprava FROM DOKLADY WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Dim r As Object = cm.ExecuteScalar
                Return If(r Is Nothing OrElse IsDBNull(r), -1, CInt(r))
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

    ''' <summary>Udaje dodavatele (sidlo firmy, GLOBAL_SidloFirmy) do dokladu ID v mene IDMena.</summary>
    Public Shared Sub ImportInfoDodavatel(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal IDMena As Integer)
        With Core.[Shared].Sidla.Sidlo.AdresaSidla
            Zapsat(ID, "DOD", .Nazev, .AdrUlice, .AdrMesto, .AdrPSC, .ICO, .DIC)
        End With
    End Sub

    ''' <summary>Udaje odberatele IDPartner (SYSTEM_Kontakty) do dokladu ID.</summary>
    Public Shared Sub ImportInfoOdberatel(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal IDMena As Integer)
        With Partneri.Partner.PartnerInfo(IDPartner, IDMena)
            Zapsat(ID, "ODB", .NazevFirmy, .Adresa_Ulice, .Adresa_Mesto, .Adesa_PSC, .nums_ICO, Nothing)
        End With
    End Sub

    ''' <summary>Udaje prijemce IDPartner (SYSTEM_Kontakty) do dokladu ID.</summary>
    Public Shared Sub ImportInfoPrijemce(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal IDMena As Integer)
        With Partneri.Partner.PartnerInfo(IDPartner, IDMena)
            Zapsat(ID, "PRJ", .NazevFirmy, .Adresa_Ulice, .Adresa_Mesto, .Adesa_PSC, Nothing, Nothing)
        End With
    End Sub

    ''' <summary>Adresa strany Strana (DOD, ODB, PRJ) do sloupcu Adresa_Strana_*; Nothing se nezapisuje.</summary>
    Private Shared Sub Zapsat(ByVal ID As Integer, ByVal Strana As String, ByVal Nazev As String, ByVal Ulice As String, ByVal Mesto As String, ByVal PSC As String, ByVal ICO As String, ByVal DIC As String)
        Dim Hodnoty As New Dictionary(Of String, String) From {{"Nazev", Nazev}, {"Ulice", Ulice}, {"Mesto", Mesto}, {"PSC", PSC}, {"ICO", ICO}, {"DIC", DIC}}
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("", cn)
            Dim Sloupce As New List(Of String)
            For Each h In Hodnoty.Where(Function(x) x.Value IsNot Nothing)
                Sloupce.Add("Adresa_" & Strana & "_" & h.Key & "=@" & h.Key)
                cm.Parameters.AddWithValue("@" & h.Key, h.Value)
            Next
            cm.CommandText = "UPDATE DOKLADY SET " & String.Join(", ", Sloupce) & " WHERE ID=@ID"
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Function CisloDokladu(ByVal ID As Integer) As String
        Dim cmd As New SqlCommand("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@ID", ID)
            Return Trim(cmd.ExecuteScalar & "")
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function
End Class
End Namespace
