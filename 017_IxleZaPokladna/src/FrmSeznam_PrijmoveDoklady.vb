''' <summary>
''' Opens a window that, on load, fills its embedded document control by calling Nacist with
''' movement type Prijem.
''' </summary>
Public Class FrmSeznam_PrijmoveDoklady
    Inherits Ixleza.Controls.IForm

    Private Sub FrmSeznam_PrijmoveDoklady_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CtlPokladniDoklady1.Nacist(Core.NETCore.Pokladna.Enums.TypPohybu.Prijem)
    End Sub
End Class
