' Implements IxlezaInterface_TecDoc by passing number and car searches to the single default
' TecDoc search window, which TecDoc.ShowDefaultTecDocInterface opens or brings forward. Info
' requests open a separate non-modal detail window. GetNew is the factory that hands out new
' instances.
Imports Core.NETCore.Catalogs.Tecdoc

''' <summary>
''' Rozhrani katalogu TecDoc, ktere program pri startu preda Core (MapClasses: TecDocInterface.SetNew(PCL.GetNew)).
''' </summary>
Public Class PCL
    Implements IxlezaInterface_TecDoc

    Public Shared Function GetNew() As PCL
        Return New PCL
    End Function

    Public Sub SearchNumber(ByVal Number As String) Implements IxlezaInterface_TecDoc.SearchNumber
        TecDoc.ShowDefaultTecDocInterface().SearchNumber(Number)
    End Sub

    Public Sub SearchCar(ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer) Implements IxlezaInterface_TecDoc.SearchCar
        TecDoc.ShowDefaultTecDocInterface().SearchCar(ManuID, ModelID, EngineID)
    End Sub

    Public Sub UIShowTecDocInfo(ByVal Number As String, ByVal BrandID As Integer, ByVal Owner As Object, ByVal Section As TecDocInterface.TecDocDetailSection) Implements IxlezaInterface_TecDoc.UIShowTecDocInfo
        Dim F As New frmTecDocDetail(Number, BrandID, Section, Owner)
        ' TryCast gives Nothing when Owner is not a window, and the detail then opens without an
        ' owner.
        F.Show(TryCast(Owner, IWin32Window))
    End Sub
End Class
