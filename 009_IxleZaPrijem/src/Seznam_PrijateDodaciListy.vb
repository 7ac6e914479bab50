' Registers the form, loads the embedded delivery-note list, then creates the control and pumps
' pending window messages so it is built before display.
Imports IxleZa.Tisky
Imports Ixleza.Controls

Imports IxleZa.Root
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI
Imports Ixleza.Controls.Extensions
Imports Core.NETCore.SystemResources
Imports Core.NETCore.Warehouse

Public Class Seznam_PrijateDodaciListy

    Inherits IForm

    Public Sub New()

        MyBase.New()

        ' Navkaldame pro inicializaci View 

        Me.InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        
        Try

            Seznam_Doklady_DodaciListy1.Nacist()

            ' Necháme to dopéct
            Me.CreateControl()

            System.Windows.Forms.Application.DoEvents()

        Catch

            ' A load error only shows Err.Description in an OK-only box, and construction still
            ' completes.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try

    End Sub

End Class
