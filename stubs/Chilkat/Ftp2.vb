' Stand-in for the outside FTP component Chilkat.Ftp2 (not available here).
' Holds only what 008 (frmDodavatelSelection.TestConnection) uses: the server named by
' Hostname, the login, and Connect, which logs in and lists the root folder through
' System.Net.FtpWebRequest.
Imports System.Net

Namespace Chilkat

    Public Class Ftp2

        Public Property Hostname As String = ""
        Public Property Username As String = ""
        Public Property Password As String = ""

        ''' <summary>
        ''' Logs in to Hostname with Username and Password; True when the server accepts the
        ''' login and answers a listing of the root folder.
        ''' </summary>
        Public Function Connect() As Boolean
            If String.IsNullOrEmpty(Hostname) Then Return False
            Try
                Dim host As String = Hostname.Trim()
                If Not host.StartsWith("ftp://", StringComparison.OrdinalIgnoreCase) Then host = "ftp://" & host
                Dim request As FtpWebRequest = CType(WebRequest.Create(New Uri(host)), FtpWebRequest)
                request.Method = WebRequestMethods.Ftp.ListDirectory
                request.Credentials = New NetworkCredential(Username, Password)
                request.KeepAlive = False
                Using response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)
                    Return True
                End Using
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
