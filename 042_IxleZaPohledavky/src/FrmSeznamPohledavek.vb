Imports Core
Public Class FrmSeznamPohledavek

    ''' <summary>
    ''' Localized caption and description override the designer's text, so they must follow
    ''' InitializeComponent.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AxCaption1.Caption = Translator.LocalizedString(90)
        AxCaption1.Description = Translator.LocalizedString(91)
    End Sub


    Private Sub FrmSeznamPohledavek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Synaptic_Pohledavky_Seznam1.Nacist()
    End Sub

   
End Class
