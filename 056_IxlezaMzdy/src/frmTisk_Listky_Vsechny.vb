''' <summary>
''' Tisk všech přehledů složek mzdy návrhu: okno tisku přehledu (frmTisk_Listky) se šablonami
''' skupiny 501, jehož výběrem je celý návrh (ID návrhu místo ID položky).
''' </summary>
Public Class frmTisk_Listky_Vsechny
    Inherits frmTisk_Listky

    Public Sub New(ByVal IDNavrh As Integer)
        MyBase.New(IDNavrh, IDNavrh)
        Me.Text = "Tisk všech přehledů složek mzdy"
    End Sub

End Class
