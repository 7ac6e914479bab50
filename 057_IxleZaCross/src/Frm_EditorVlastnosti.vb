Imports Ixleza
Imports Ixleza.Controls

''' <summary>
''' Window without controls; only title, size and centred start position are set.
''' </summary>
Public Class Frm_EditorVlastnosti

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
