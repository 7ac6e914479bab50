Public Class frmVydejky
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' ### SystemResources ###
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Loads the list when the form is built; sRefresh repeats it.
        AX_Seznam_Vydejky1.Nacist()

    End Sub
    Public Sub sRefresh()

        AX_Seznam_Vydejky1.Nacist()

    End Sub

End Class
