''' <summary>
''' Opens the connection files manager form, either modeless or as a modal dialog that is disposed
''' once closed.
''' </summary>
Public Class UI
    Public Shared Sub ShowConnectFilesManager(Dialog As Boolean)
        Dim frm As New FrmConnectFiles
        If Dialog = False Then
            frm.Show()
        ElseIf Dialog = True Then
            frm.ShowDialog()
            frm.Dispose()
        End If

    End Sub
End Class
