''' <summary>
''' Seznam vydaných dokladů
''' </summary>
Public Class Seznam_Doklady
    Inherits Ixleza.Controls.IForm
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' Registration runs after InitializeComponent, so the designer-created controls already
        ' exist when the form is handed to the resource manager.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub

#Region "-- load & save --"

    Private Sub Seznam_Doklady_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading is delegated to the embedded control's LoadForm, with both flags passed as True.
        Me.Vydej_Seznam_Doklady1.LoadForm(True, True)
    End Sub

#End Region
End Class
