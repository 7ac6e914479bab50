''' <summary>
''' Form whose constructor initializes its structure control, then marks itself loaded.
''' </summary>
Public Class frmPriceManager

    Private iLoaded As Boolean = False
    Public Sub New()
        InitializeComponent()
        CtlStructure1.InitControl(-1)
        ' Set only after InitControl returns.
        iLoaded = True
    End Sub
End Class
