Imports Core.NETCore.Dashboard

''' <summary>
''' Portable Class Library. Rozhrani pro dashboard.
''' </summary>
Public Class PCL
    Implements IDashboardUI
    ''' <summary>
    ''' Vrati instanci komponenty. Toto je ulozeno do useru.
    ''' </summary>
    Public Shared ReadOnly Property GetInterface As PCL
        Get
            ' Every read creates a new instance; nothing is cached or shared.
            Return New PCL
        End Get
    End Property

    Public Sub ConfigureGroupPermission(IDSkupina As Integer) Implements IDashboardUI.ConfigureGroupPermission
        Using u As New GroupsPermission(IDSkupina)
            ' Blocks until the dialog closes; its result is not used.
            u.ShowDialog()
        End Using
    End Sub
End Class
