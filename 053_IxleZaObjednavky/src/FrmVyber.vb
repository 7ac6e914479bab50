Imports Ixleza.Controls

''' <summary>
''' Closes with DialogResult OK or Cancel; reordering is preselected.
''' </summary>
Public Class FrmVyber
    Inherits IForm

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Global.Core.NETCore.SystemResources.ResourceManager.RegisterForm(CType(Me, IForm))
    End Sub
End Class
