''' <summary>
''' When the form loads, it fills its cash documents control with the Výdej movement type.
''' </summary>
Public Class FrmSeznam_VydajoveDoklady

    Private Sub FrmSeznam_VydajoveDoklady_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CtlPokladniDoklady1.Nacist(Core.NETCore.Pokladna.Enums.TypPohybu.Výdej)
    End Sub
End Class
