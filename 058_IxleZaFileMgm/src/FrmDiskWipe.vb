''' <summary>
''' Formulář pro diskwipe
''' </summary>
Public Class FrmDiskWipe
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' InitializeComponent sets the fixed tool-window border, centred start position and Tag.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
