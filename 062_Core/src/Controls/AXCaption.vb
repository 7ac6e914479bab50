''' <summary>
''' Záhlaví okna s obrázkem, nadpisem a popisem. Je to AXCaption z 047 (Core.DBConnector), kterou
''' části volají jako Core.AXCaption.
''' </summary>
Public Class AXCaption
    Inherits Global.Core.DBConnector.AXCaption
End Class
