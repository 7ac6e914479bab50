Option Strict On
Option Explicit On
Imports Ixleza

Partial Public Class addEshopStructure
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must follow InitializeComponent, so the controls and their LS tags exist when
        ' registered.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        'Add any initialization after the InitializeComponent() call
    End Sub

End Class
