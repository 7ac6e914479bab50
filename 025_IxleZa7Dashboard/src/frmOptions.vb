' Shows the given pane options object in a property grid so the user can edit its properties
' directly.
Imports Ixleza
Public Class frmOptions

    Sub New(ByVal item As IDashboardPaneOptions)
        InitializeComponent()
        PropertyGrid1.SelectedObject = item
    End Sub

    Private Sub frmConfiguration_OnSaveForm() Handles Me.OnSaveForm

    End Sub
End Class
