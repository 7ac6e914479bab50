''' <summary>
''' Internal-documents list form; its constructor loads the embedded list immediately.
''' </summary>
Public Class FrmList_InterniDoklady
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        InitializeComponent()
        Synaptic_Banka_OstatniDoklady1.Nacist()

    End Sub


End Class
