' Form whose constructor sets up its components, registers the form with
' SystemResources.ResourceManager, then calls Synaptic_Vracenky_Seznam1.Nacist.
Imports Core.NETCore
Public Class Seznam_Vracenky
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        SystemResources.ResourceManager.RegisterForm(Me)

        Synaptic_Vracenky_Seznam1.Nacist()
    End Sub

End Class
