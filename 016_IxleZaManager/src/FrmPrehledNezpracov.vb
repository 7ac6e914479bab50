Imports Ixleza.Controls

Public Class FrmPrehledNezpracov

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

    End Sub

    ''' <summary>
    ''' The constructor loads nothing, so call this after creating the form.
    ''' </summary>
    Public Sub Nacist()
        Synaptic_Kosik_Prehled1.Nacist()
    End Sub

End Class
