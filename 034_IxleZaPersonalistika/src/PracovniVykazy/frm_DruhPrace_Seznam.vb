Namespace PracovniVykazy
Public Class frm_DruhPrace_Seznam

    ''' <summary>
    ''' Init must follow InitializeComponent, which creates AX_DruhPrace_Seznam1.
    ''' </summary>
    Public Sub New()

        ' Toto volání je vyžadováno Návrhářem formuláře Windows.
        InitializeComponent()

        ' Přidejte jakýkoli inicializační kód po volání funkce InitializeComponent().
        Init()
    End Sub

    Public Sub Init()
        AX_DruhPrace_Seznam1.Init()

    End Sub


End Class
End Namespace
