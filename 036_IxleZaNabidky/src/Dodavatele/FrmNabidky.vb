Imports Core

Namespace Dodavatele
    Public Class FrmNabidky

        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Overwrites the designer's Czech caption texts, so must follow InitializeComponent.
            Me.AxCaption1.Caption = Translator.LocalizedString(114)
            Me.AxCaption1.Description = Translator.LocalizedString(115)
            ' Loads the offers during construction.
            Me.NABIDKY1.Nacist()
        End Sub

    End Class
End Namespace
