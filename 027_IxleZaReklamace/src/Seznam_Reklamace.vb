' Form that registers itself with the resource manager when constructed and fills its list control
' when loaded.
Imports Ixleza.Controls
Public Class Seznam_Reklamace

    Inherits IForm

    Public Sub New()
        MyBase.New()

        'Kód vytvořený při návrhu
        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub


    Private Sub Seznam_Reklamace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs on Load, after the constructor has already created this control.
        Synaptic_Reklamace_Seznam1.Nacist()
    End Sub

End Class
