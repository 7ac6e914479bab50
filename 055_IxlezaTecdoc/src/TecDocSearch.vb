''' <summary>
''' Form that hosts the full TecDoc search control. The constructor runs TecDoc.Init only when
''' TecDoc is not yet initialized, and does so before the control's Initialize. The public Search
''' methods forward number and car searches to the control, and closing the form disposes it.
''' </summary>
Public Class TecDocSearch

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        If TecDoc.Initialized = False Then TecDoc.Init()
        ' Add any initialization after the InitializeComponent() call.
        Me.CtlTecDocSearchInterfaceFull1.Initialize()
    End Sub

    Sub SearchNumber(ByVal Number As String)
        CtlTecDocSearchInterfaceFull1.SearchNumber(Number)
    End Sub

    Sub SearchCar(ByVal Manufacturer As String)
        CtlTecDocSearchInterfaceFull1.SearchCar(Manufacturer)
    End Sub

    Sub SearchCar(ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer)
        CtlTecDocSearchInterfaceFull1.SearchCar(ManuID, ModelID, EngineID)
    End Sub

    Private Sub MyBaseClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
