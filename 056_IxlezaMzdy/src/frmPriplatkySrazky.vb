''' <summary>
''' Náhled formuláře Příplatky a srážky
''' </summary>
Public Class frmPriplatkySrazky
    ''' <summary>
    ''' Calls Nacist only after InitializeComponent has created CtlPriplatkySrazky1.
    ''' </summary>
    Public Sub New()
        ' Toto volání metody je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte jakékoliv inicializace po volání InitializeComponent().
        CtlPriplatkySrazky1.Nacist()
    End Sub


End Class
