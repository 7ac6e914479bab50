''' <summary>
''' Registers the price-action form with the resource manager and immediately has CenoveAkce1 load
''' its data.
''' </summary>
Public Class FrmCenoveAkce

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Call CenoveAkce1.Nacist()

    End Sub

End Class
