Public Class FrmNastaveniPriorityDodavatele

    Private Sub FrmNastaveniPriorityDodavatele_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub


    ''' <summary>
    ''' Loading must come after InitializeComponent, which creates the editor.
    ''' </summary>
    Public Sub New()

        ' Tato volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte všechny inicializační kódy po InitializeComponent().
        Dodavatele_Priorita1.Nacist(1)
    End Sub
End Class
