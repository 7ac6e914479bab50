Namespace NETCore.Eshop
''' <summary>
''' Rozhrani casti Eshop (024), ktere EshopInterface.SetNew pri startu prevezme (MapClasses):
''' nastaveni znacek zakaznika a export univerzalni struktury (UniStructure).
''' </summary>
Public MustInherit Class IxlezaInterface_Eshop
    ''' <summary>Otevre nastaveni preferovanych znacek zakaznika.</summary>
    Public MustOverride Sub BrandConfiguration(ByVal IDKontakt As Integer)
    ''' <summary>ID produktu pro export (jen v XML feedu / jen v univerzalnim stromu).</summary>
    Public MustOverride Function UniGetIDs(ByVal IsInXmlFeed As Boolean, ByVal IsInUniTree As Boolean) As List(Of Integer)
    ''' <summary>Zapise produkty s cenami zakaznika do elementu xmlInput dokumentu xmlOutput.</summary>
    Public MustOverride Sub UniExportProducts(ByVal IDPartner As Integer, ByVal xmlInput As Xml.XmlElement, ByVal xmlOutput As Xml.XmlDocument, ByVal IDSklad As Integer, ByVal CiziMena As Boolean, ByVal IsInXmlFeed As Boolean, ByVal IsInUniTree As Boolean)
    ''' <summary>Zapise kategorie univerzalniho stromu do elementu xmlInput.</summary>
    Public MustOverride Sub UniExportCategories(ByVal xmlInput As Xml.XmlElement, ByVal xmlOutput As Xml.XmlDocument)
End Class

''' <summary>Drzi rozhrani e-shopu predane pri startu.</summary>
Public Class EshopInterface
    Private Shared iInterface As IxlezaInterface_Eshop

    Public Shared Sub SetNew(ByVal Obj As IxlezaInterface_Eshop)
        iInterface = Obj
    End Sub

    Public Shared Function GetInterface() As IxlezaInterface_Eshop
        Return iInterface
    End Function
End Class

''' <summary>Univerzalni struktura e-shopu (export produktu a kategorii); pracuje pres EshopInterface.</summary>
Public Class UniStructure
    Public Shared Function GetIDs(ByVal IsInXmlFeed As Boolean, ByVal IsInUniTree As Boolean) As List(Of Integer)
        Return EshopInterface.GetInterface.UniGetIDs(IsInXmlFeed, IsInUniTree)
    End Function

    Public Shared Sub ExportProducts(ByVal IDPartner As Integer, ByVal xmlInput As Xml.XmlElement, ByVal xmlOutput As Xml.XmlDocument, ByVal IDSklad As Integer, ByVal CiziMena As Boolean, ByVal IsInXmlFeed As Boolean, ByVal IsInUniTree As Boolean)
        EshopInterface.GetInterface.UniExportProducts(IDPartner, xmlInput, xmlOutput, IDSklad, CiziMena, IsInXmlFeed, IsInUniTree)
    End Sub

    Public Shared Sub ExportCategories(ByVal xmlInput As Xml.XmlElement, ByVal xmlOutput As Xml.XmlDocument)
        EshopInterface.GetInterface.UniExportCategories(xmlInput, xmlOutput)
    End Sub
End Class
End Namespace
