Namespace NETCore.Partneri.Dodavatel
''' <summary>
''' EDI dodavatele: typ sluzby (EDISupplierWSType), prihlaseni ke sluzbe (SYSTEM_Kontakty.WEB2_*, nebo
''' po strediscich SYSTEM_Kontakty_EDISettings pri EDIUseStrediskoLogin) a nastaveni on-line sluzby
''' pro stredisko (SYSTEM_Kontakty_EDISettings.OnlineWSConfiguration, XML s elementem Configuration).
''' </summary>
Partial Public Class Dodavatel

    ''' <summary>Prihlaseni ke sluzbe dodavatele; URL je adresa sluzby (SYSTEM_Kontakty.WEB2_URL).</summary>
    Public Class EDILoginData
        Public Property ID As Integer = -1
        Public Property IDStredisko As Integer = -1
        Public Property Login As String = ""
        Public Property Pass As String = ""
        Public Property URL As String = ""
        Public Property FullEdi As Boolean
        Public Property Loaded As Boolean
    End Class

    ''' <summary>Typ EDI sluzby dodavatele (EDIOnline.EdiWSTypes).</summary>
    Public Shared Function GetDodavatelEdiType(ByVal ID As Integer) As Integer
        Return EDISupplierWSType(ID)
    End Function

    ''' <summary>
    ''' Prihlaseni dodavatele ID; pri prihlasovani po strediscich to stredisko IDStredisko (bez
    ''' nej prvni), jinak spolecne. Loaded je False, kdyz dodavatel nema adresu ani prihlaseni.
    ''' </summary>
    Public Shared Function EDIGetLoginData(ByVal ID As Integer, Optional ByVal IDStredisko As Integer = -1) As EDILoginData
        Dim d As New EDILoginData
        If EDIUseStrediskoLogin(ID) Then
            For Each l In EDILoginList(ID)
                If IDStredisko <= 0 OrElse l.IDStredisko = IDStredisko Then Return l
            Next
            Return d
        End If
        d.Login = Trim(Hodnota(ID, "WEB2_Login") & "")
        d.Pass = Trim(Hodnota(ID, "WEB2_Pass") & "")
        d.URL = Trim(Hodnota(ID, "WEB2_URL") & "")
        d.IDStredisko = IDStredisko
        d.Loaded = d.URL.Length > 0 OrElse d.Login.Length > 0
        Return d
    End Function

    ''' <summary>Prihlaseni dodavatele ID po strediscich (SYSTEM_Kontakty_EDISettings), s adresou sluzby dodavatele.</summary>
    Public Shared Function EDILoginList(ByVal ID As Integer) As List(Of EDILoginData)
        Dim l As New List(Of EDILoginData)
        Dim URL As String = Trim(Hodnota(ID, "WEB2_URL") & "")
        Dim cm As New SqlCommand("SELECT ID, IDStredisko, Login, Pass, FullEdi FROM SYSTEM_Kontakty_EDISettings WHERE IDPartner=@ID ORDER BY IDStredisko", Database.Connection)
        Dim r As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            r = cm.ExecuteReader
            While r.Read
                l.Add(New EDILoginData With {.ID = CInt(r("ID")), .IDStredisko = CInt(Val(r("IDStredisko") & "")), .Login = Trim(r("Login") & ""),
                      .Pass = Trim(r("Pass") & ""), .URL = URL, .FullEdi = Val(r("FullEdi") & "") = 1, .Loaded = True})
            End While
        Finally
            Database.Close(r, cm)
        End Try
        Return l
    End Function

    ''' <summary>Nastaveni on-line sluzby dodavatele ID pro stredisko IDStredisko (XML); prazdne, kdyz neni.</summary>
    Public Shared Function OnlineWSConfiguration(ByVal ID As Integer, ByVal IDStredisko As Integer) As String
        Return Trim(Database.Scalar("SELECT OnlineWSConfiguration FROM SYSTEM_Kontakty_EDISettings WHERE IDPartner=@ID AND IDStredisko=@IDStredisko", "@ID", ID, "@IDStredisko", IDStredisko) & "")
    End Function

End Class

''' <summary>Clenove tridy Dodavatel, jak je casti volaji primo z NETCore.Partneri.Dodavatel.</summary>
Public Module DodavatelEDI
    Public Function EDIGetLoginData(ByVal ID As Integer, Optional ByVal IDStredisko As Integer = -1) As Dodavatel.EDILoginData
        Return Dodavatel.EDIGetLoginData(ID, IDStredisko)
    End Function

    Public Function OnlineWSConfiguration(ByVal ID As Integer, ByVal IDStredisko As Integer) As String
        Return Dodavatel.OnlineWSConfiguration(ID, IDStredisko)
    End Function
End Module
End Namespace
