''' <summary>
''' Form hosting CtlOdmenyPokuty1, calling its Nacist right after designer setup.
''' </summary>
Public Class frmOdmenyPokuty

    Public Sub New()
        InitializeComponent()

        ' Must follow InitializeComponent, which creates CtlOdmenyPokuty1.
        CtlOdmenyPokuty1.Nacist()
    End Sub

End Class
