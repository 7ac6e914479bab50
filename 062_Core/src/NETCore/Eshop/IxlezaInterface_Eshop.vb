Namespace NETCore.Eshop
''' <summary>
''' Co e-shop (024) nabizi ostatnim castem; program ho preda pri startu (MapClasses:
''' EshopInterface.SetNew).
''' </summary>
Public Interface IxlezaInterface_Eshop
    ''' <summary>Nastaveni vyrobcu, ktere e-shop partnerovi ukazuje, preferuje nebo skryva.</summary>
    Sub BrandConfiguration(ByVal IDPartner As Integer)
End Interface
End Namespace

Namespace NETCore.Eshop
''' <summary>
''' Univerzalni struktura e-shopu (export produktu a kategorii): pracuje pres rozhrani e-shopu
''' (EshopInterface); to ji nabizi, az ji cast Eshop (024) ma.
''' </summary>
Public Class UniStructure
    Public Shared Function GetIDs(ByVal IsInXmlFeed As Boolean, ByVal IsInUniTree As Boolean) As List(Of Integer)
        Dim I As Object = EshopInterface.GetInterface
        Return I.UniGetIDs(IsInXmlFeed, IsInUniTree)
    End Function

    Public Shared Sub ExportProducts(ByVal IDPartner As Integer, ByVal xmlInput As Xml.XmlElement, ByVal xmlOutput As Xml.XmlDocument, ByVal IDSklad As Integer, ByVal CiziMena As Boolean, ByVal IsInXmlFeed As Boolean, ByVal IsInUniTree As Boolean)
        Dim I As Object = EshopInterface.GetInterface
        I.UniExportProducts(IDPartner, xmlInput, xmlOutput, IDSklad, CiziMena, IsInXmlFeed, IsInUniTree)
    End Sub

    Public Shared Sub ExportCategories(ByVal xmlInput As Xml.XmlElement, ByVal xmlOutput As Xml.XmlDocument)
        Dim I As Object = EshopInterface.GetInterface
        I.UniExportCategories(xmlInput, xmlOutput)
    End Sub
End Class
End Namespace
