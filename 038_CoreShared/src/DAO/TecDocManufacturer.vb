Namespace DAO
''' <summary>
''' Vozidlo katalogu TecDoc ve vyberu vozidel podle polozek (022 Autodoplnovani): vyrobce, modelova
''' rada a vozidlo, roky vyroby jako yyyymm. Cisla KBA katalog nema, zustavaji prazdna.
''' </summary>
Public Class TecDocManufacturer
    Public Property manufacturerId As Long
    Public Property manufacturerName As String
    Public Property modelSeries As String
    Public Property cVehicleId As Long
    Public Property kbaNumber As String
    Public Property kbaNumberHsn As String
    Public Property kbaNumberTsn As String
    Public Property constructionIntervalStart As Integer?
    Public Property constructionIntervalEnd As Integer?
End Class
End Namespace
