Imports Ixleza.Controls

Public Class frmBonusProfiles
    Inherits IForm

    ''' <summary>
    ''' Nacist must follow InitializeComponent, which creates CtlBonusProfiles1.
    ''' </summary>
    Public Sub New()

        ' Tato metoda je vyžadována Návrhářem formulářů Windows.
        InitializeComponent()

        ' Přidejte jakýkoli kód inicializace za volání InitializeComponent().
        Me.CtlBonusProfiles1.Nacist()
    End Sub

End Class
