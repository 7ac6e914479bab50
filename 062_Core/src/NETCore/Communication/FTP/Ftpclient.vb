Imports System.Net
Namespace NETCore.Communication.FTP
''' <summary>
''' Klient FTP (stazeni souboru dodavatele, 008 frmDodavatelSelection) nad FtpWebRequest: ConnectToServer
''' si zapamatuje server a prihlaseni a overi je vypisem adresare, GetFile stahne soubor do mistni slozky.
''' </summary>
Public Class Ftpclient
    Private iServer As String = ""
    Private iPort As Integer = 21
    Private iCredentials As NetworkCredential

    ''' <summary>Pripojeni k serveru (Timeout v sekundach, 0 = vychozi); False, kdyz server nebo prihlaseni selze.</summary>
    Public Function ConnectToServer(ByVal Server As String, ByVal Port As Integer, ByVal Timeout As Integer, ByVal Login As String, ByVal Password As String) As Boolean
        iServer = Server
        iPort = If(Port > 0, Port, 21)
        iCredentials = New NetworkCredential(Login, Password)
        Try
            Using r As FtpWebResponse = CType(Pozadavek("", WebRequestMethods.Ftp.ListDirectory).GetResponse, FtpWebResponse)
            End Using
            Return True
        Catch ex As WebException
            iServer = ""
            Return False
        End Try
    End Function

    ''' <summary>Stahne soubor RemoteFile serveru do slozky LocalDir; False, kdyz se nepodari.</summary>
    Public Function GetFile(ByVal LocalDir As String, ByVal RemoteFile As String) As Boolean
        If iServer = "" Then Return False
        Try
            Using r As FtpWebResponse = CType(Pozadavek(RemoteFile, WebRequestMethods.Ftp.DownloadFile).GetResponse, FtpWebResponse),
                  f As System.IO.FileStream = System.IO.File.Create(System.IO.Path.Combine(LocalDir, System.IO.Path.GetFileName(RemoteFile)))
                r.GetResponseStream.CopyTo(f)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Nahraje soubor Soubor na server Server (port 21) do slozky RemoteDir pod jeho jmenem; False,
    ''' kdyz se prihlaseni nebo nahrani nepodari.
    ''' </summary>
    Public Shared Function SendFileViaFtp(ByVal Server As String, ByVal Login As String, ByVal Password As String, ByVal Soubor As String, ByVal RemoteDir As String) As Boolean
        Dim ftp As New Ftpclient
        If Not ftp.ConnectToServer(Server, 21, 0, Login, Password) Then Return False
        Try
            Dim q As FtpWebRequest = ftp.Pozadavek(Trim(RemoteDir & "").Trim("/"c) & "/" & System.IO.Path.GetFileName(Soubor), WebRequestMethods.Ftp.UploadFile)
            Using f As System.IO.FileStream = System.IO.File.OpenRead(Soubor), s As System.IO.Stream = q.GetRequestStream
                f.CopyTo(s)
            End Using
            Using r As FtpWebResponse = CType(q.GetResponse, FtpWebResponse)
            End Using
            Return True
        Catch ex As Exception
            Return False
        Finally
            ftp.CloseConnection()
        End Try
    End Function

    Public Sub CloseConnection()
        iServer = ""
    End Sub

    Private Function Pozadavek(ByVal Cesta As String, ByVal Metoda As String) As FtpWebRequest
        Dim q As FtpWebRequest = CType(WebRequest.Create("ftp://" & iServer & ":" & iPort & "/" & Cesta.TrimStart("/"c)), FtpWebRequest)
        q.Method = Metoda
        q.Credentials = iCredentials
        Return q
    End Function
End Class
End Namespace
