Namespace NETCore.Catalogs.Tecdoc
''' <summary>
''' Rozhrani katalogu TecDoc (055 Ixleza.Tecdoc.PCL): hledani podle cisla, podle vozidla a detail polozky.
''' </summary>
Public Interface IxlezaInterface_TecDoc
    Sub SearchNumber(ByVal Number As String)
    Sub SearchCar(ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer)
    Sub UIShowTecDocInfo(ByVal Number As String, ByVal BrandID As Integer, ByVal Owner As Object, ByVal Section As TecDocInterface.TecDocDetailSection)
End Interface
End Namespace
