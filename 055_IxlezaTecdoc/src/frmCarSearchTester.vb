' Test form that forwards a car picked in CtlCarSearch1 to the TecDoc car search.
Imports Core.NETCore.Catalogs.Tecdoc

Public Class frmCarSearchTester

    Private Sub CtlCarSearch1_Load(sender As System.Object, e As System.EventArgs) Handles CtlCarSearch1.Load

    End Sub

    Private Sub CtlCarSearch1_OnCarSelect(ManuID As Integer, ModelID As Integer, EngineID As Integer) Handles CtlCarSearch1.OnCarSelect
        TecDocInterface.GetInterface.SearchCar(ManuID, ModelID, EngineID)
        ' The title shows the sum of the IDs, so 5, 7 and 9 give 21.
        Me.Text = ManuID + ModelID + EngineID
    End Sub

End Class
