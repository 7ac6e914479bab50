''' <summary>
''' Okraj hlavniho okna (020 MainFormV9): panel ukotveny na okraji okna, ktery kresli jeho pozadi.
''' </summary>
Public Class IMDIFormBorder
    Inherits Panel

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub
End Class
