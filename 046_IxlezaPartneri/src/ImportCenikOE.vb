''' <summary>
''' Import ceniku originalnich dilu dodavatele: stejny pruvodce jako ImportCenik (ctlCenikOE ho
''' otevira s ID dodavatele).
''' </summary>
Public Class ImportCenikOE
    Inherits ImportCenik

    Public Sub New(ByVal IDDodavatel As Integer)
        MyBase.New(IDDodavatel)
    End Sub
End Class
