Namespace NETCore.SystemResources

    ''' <summary>Otevřená okna programu: okno se zaregistruje a po zavření se ze seznamu vyřadí.</summary>
    Public Class ResourceManager

        Private Shared ReadOnly Forms As New List(Of Form)

        Public Shared ReadOnly Property OpenForms As List(Of Form)
            Get
                SyncLock Forms
                    Return New List(Of Form)(Forms)
                End SyncLock
            End Get
        End Property

        Public Shared Sub RegisterForm(ByVal f As Form)
            SyncLock Forms
                If Forms.Contains(f) Then Return
                Forms.Add(f)
            End SyncLock
            AddHandler f.FormClosed, Sub()
                                         SyncLock Forms
                                             Forms.Remove(f)
                                         End SyncLock
                                     End Sub
        End Sub

    End Class

End Namespace
