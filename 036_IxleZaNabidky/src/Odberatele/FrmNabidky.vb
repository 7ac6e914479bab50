Imports Ixleza
Namespace Odberatele
Public Class FrmNabidky
    Inherits Ixleza.Controls.IForm

 
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.AxCaption1.Caption = Translator.LocalizedString(130)
        ' Localized text replaces the designer's fixed description.
        Me.AxCaption1.Description = Translator.LocalizedString(131)
        ' Must follow InitializeComponent, which creates NABIDKY1.
        Me.NABIDKY1.Nacist()

    End Sub
End Class
End Namespace
