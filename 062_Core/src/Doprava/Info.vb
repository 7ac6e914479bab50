Namespace Doprava
''' <summary>
''' Udaje zasilek nakladovych listu (DOPRAVA_NakladoveListy), ktere se doplnuji pri odeslani.
''' </summary>
Public Class Info

    ''' <summary>Ulozi hmotnost zasilky listu IDNakList (Hmotnost_Zasilky).</summary>
    Public Shared Sub PridatVahukNakladovemuListu(ByVal IDNakList As Integer, ByVal Vaha As String)
        NETCore.Database.Execute("UPDATE DOPRAVA_NakladoveListy SET Hmotnost_Zasilky=@Vaha WHERE ID=@ID", "@Vaha", Vaha & "", "@ID", IDNakList)
    End Sub

    ''' <summary>Nastavi, zda se zasilka listu IDNakList doruci v sobotu (Dorucit_Sobota 1/0).</summary>
    Public Shared Sub ZasilkaDorucitVSobotu(ByVal IDNakList As Integer, ByVal Sobota As Boolean)
        NETCore.Database.Execute("UPDATE DOPRAVA_NakladoveListy SET Dorucit_Sobota=@Sobota WHERE ID=@ID", "@Sobota", If(Sobota, 1, 0), "@ID", IDNakList)
    End Sub

    ''' <summary>Cislo zakaznika u dopravce (CustID), jak ho nese nazev souboru exportu.</summary>
    Public Shared Function CustID(ByVal Dopravce As Integer) As String
        Return Export("CustID", Dopravce)
    End Function

    ''' <summary>Cislo klienta u dopravce (ClientNumber), jak ho nese nazev souboru exportu.</summary>
    Public Shared Function ClientNumber(ByVal Dopravce As Integer) As String
        Return Export("ClientNumber", Dopravce)
    End Function

    ''' <summary>Export dopravce se posila e-mailem (SendMail = 1).</summary>
    Public Shared Function SendMail(ByVal Dopravce As Integer) As Boolean
        Return Val(Export("SendMail", Dopravce)) = 1
    End Function

    Public Shared Function SendMail_Adr(ByVal Dopravce As Integer) As String
        Return Export("SendMail_Adr", Dopravce)
    End Function

    Public Shared Function SendMail_Predmet(ByVal Dopravce As Integer) As String
        Return Export("SendMail_Predmet", Dopravce)
    End Function

    Public Shared Function SendMail_Text(ByVal Dopravce As Integer) As String
        Return Export("SendMail_Text", Dopravce)
    End Function

    ''' <summary>Export dopravce se posila na FTP (FtpSend = 1).</summary>
    Public Shared Function FtpSend(ByVal Dopravce As Integer) As Boolean
        Return Val(Export("FtpSend", Dopravce)) = 1
    End Function

    Public Shared Function FtpSend_server(ByVal Dopravce As Integer) As String
        Return Export("FtpSend_Server", Dopravce)
    End Function

    Public Shared Function FtpSend_User(ByVal Dopravce As Integer) As String
        Return Export("FtpSend_User", Dopravce)
    End Function

    Public Shared Function FtpSend_Password(ByVal Dopravce As Integer) As String
        Return Export("FtpSend_Password", Dopravce)
    End Function

    Public Shared Function FtpSend_RemoteDirectory(ByVal Dopravce As Integer) As String
        Return Export("FtpSend_RemoteDirectory", Dopravce)
    End Function

    ''' <summary>Export dopravce se predava jeho webove sluzbe (WebServiceSend = 1).</summary>
    Public Shared Function WebServiceSend(ByVal Dopravce As Integer) As Boolean
        Return Val(Export("WebServiceSend", Dopravce)) = 1
    End Function

    Public Shared Function WebServiceURL(ByVal Dopravce As Integer) As String
        Return Export("WebServiceURL", Dopravce)
    End Function

    ''' <summary>Dalsi cislo exportu dopravce (CisloExportu zvysene o 1 a ulozene).</summary>
    Public Shared Function DalsiCisloExportu(ByVal Dopravce As Integer) As Integer
        Dim cm As New SqlCommand("IF NOT EXISTS(SELECT * FROM DOPRAVA_Export_Dopravci WHERE ID_Dopravce=@ID) INSERT INTO DOPRAVA_Export_Dopravci (ID_Dopravce) VALUES (@ID); " &
                                 "UPDATE DOPRAVA_Export_Dopravci SET CisloExportu=isnull(CisloExportu,0)+1 WHERE ID_Dopravce=@ID; " &
                                 "SELECT CisloExportu FROM DOPRAVA_Export_Dopravci WHERE ID_Dopravce=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", Dopravce)
            Return CInt(cm.ExecuteScalar)
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>Sloupec Sloupec nastaveni exportu dopravce (DOPRAVA_Export_Dopravci); bez radku "".</summary>
    Private Shared Function Export(ByVal Sloupec As String, ByVal Dopravce As Integer) As String
        Dim cm As New SqlCommand("SELECT " & Sloupec & " FROM DOPRAVA_Export_Dopravci WHERE ID_Dopravce=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", Dopravce)
            Return Trim(cm.ExecuteScalar & "")
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
