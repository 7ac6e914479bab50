Imports Ixleza.Controls
Imports Core.NETCore
Imports Ixleza.Controls.Grid

Public Class FrmVyberVyrobnichCisel

    Private Sub FrmVyberVyrobnichCisel_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Registers with the resource manager only after InitializeComponent has created every
    ''' control.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SystemResources.ResourceManager.RegisterForm(Me)
    End Sub
End Class
