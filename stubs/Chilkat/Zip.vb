' Stand-in for the outside zip component Chilkat.Zip (not available here).
' Holds only what 008 (frmDodavatelSelection) uses: open an archive and unpack it into a
' folder, returning how many files came out. The work is done by System.IO.Compression.
Imports System.IO.Compression

Namespace Chilkat

    Public Class Zip
        Implements IDisposable

        Private iArchive As ZipArchive

        ''' <summary>No unlock is needed by this component; always succeeds.</summary>
        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return True
        End Function

        Public Function OpenZip(ByVal zipPath As String) As Boolean
            CloseArchive()
            Try
                iArchive = ZipFile.OpenRead(zipPath.Replace("\"c, Path.DirectorySeparatorChar))
                Return True
            Catch ex As Exception
                iArchive = Nothing
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Unpacks every entry of the open archive under dirPath (created when missing),
        ''' overwriting files already there. Returns the number of files written, or -1 when no
        ''' archive is open or unpacking fails.
        ''' </summary>
        Public Function Unzip(ByVal dirPath As String) As Integer
            If iArchive Is Nothing Then Return -1
            Try
                Dim root As String = Path.GetFullPath(dirPath.Replace("\"c, Path.DirectorySeparatorChar))
                Directory.CreateDirectory(root)
                Dim count As Integer = 0
                For Each entry As ZipArchiveEntry In iArchive.Entries
                    Dim target As String = Path.GetFullPath(Path.Combine(root, entry.FullName.Replace("\"c, "/"c).Replace("/"c, Path.DirectorySeparatorChar)))
                    If Not target.StartsWith(root, StringComparison.Ordinal) Then Continue For
                    If entry.FullName.EndsWith("/") OrElse entry.FullName.EndsWith("\") Then
                        Directory.CreateDirectory(target)
                    Else
                        Directory.CreateDirectory(Path.GetDirectoryName(target))
                        entry.ExtractToFile(target, True)
                        count += 1
                    End If
                Next
                Return count
            Catch ex As Exception
                Return -1
            End Try
        End Function

        Private Sub CloseArchive()
            If iArchive IsNot Nothing Then
                iArchive.Dispose()
                iArchive = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            CloseArchive()
        End Sub

    End Class

End Namespace
