' Hosts the TecDoc detail control as a window and titles it after the loaded item. One constructor
' looks the item up from a number, brand id, section and source; the other takes an existing
' catalog item. Both must run Init before reading ValidItem or iItem. For a valid item, the
' caption shows number and brand, and the title adds a localized prefix and the item name; each
' value is picked using the default configuration's source priority for that field. For an invalid
' item, both keep their designer values.
Option Strict On
Imports Ixleza.Controls
Imports Core.NETCore.Catalogs.Tecdoc.TecDocInterface
Imports InterfaceDefinition.RALMETEC

Public Class frmTecDocDetail
    Public ReadOnly Property ValidItem() As Boolean
        Get
            Return CtlTecDocDetail1.ValidItem
        End Get
    End Property


    Public Sub New(ByVal No As String, ByVal BrandID As Integer, ByVal Section As TecDocDetailSection, ByVal Source As Object)
        InitializeComponent()
        CtlTecDocDetail1.Init(No, BrandID, Section, Source)
        If ValidItem = False Then Exit Sub
        ICaptionEditForm1.Description = CtlTecDocDetail1.iItem.Number(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNumbers) & " " & CtlTecDocDetail1.iItem.Brand(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityBrands)
        Me.Text = Translator.LocalizedStringByKey("<LS:100#>") & CtlTecDocDetail1.iItem.Number(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNumbers) & " " & CtlTecDocDetail1.iItem.Brand(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityBrands) & " - " & CtlTecDocDetail1.iItem.Name(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNames) 'Tecdoc - kod výrobce, kod výrobku, název 
    End Sub

    Public Sub New(ByVal Item As WebCatalogItem, ByVal Section As TecDocDetailSection)
        InitializeComponent()
        CtlTecDocDetail1.Init(Item, Section)
        If ValidItem = False Then Exit Sub
        ICaptionEditForm1.Description = CtlTecDocDetail1.iItem.Number(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNumbers) & " " & CtlTecDocDetail1.iItem.Brand(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityBrands)
        Me.Text = Translator.LocalizedStringByKey("<LS:100#>") & CtlTecDocDetail1.iItem.Number(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNumbers) & " " & CtlTecDocDetail1.iItem.Brand(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityBrands) & " - " & CtlTecDocDetail1.iItem.Name(InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration.InformationSourcePriorityNames) 'Tecdoc - kod výrobce, kod výrobku, název 
    End Sub

End Class
