' A product list form that pairs a stock-structure tree control with a product list control, so
' choosing a node in the tree reloads the product list filtered to that node.
Imports Core.NETCore.Produkty.Enums
Imports Ixleza.Controls
Imports Core.NETCore.Produkty

Public Class frmList_Produkty

    Public Sub New(ByVal HledanyText As String, ByVal HledatJak As Core.Enums.MetodaHledani, ByVal ZobrazitArchivovane As Boolean, ByVal Nehledat As Boolean, OblastHledani As Core.NETCore.Produkty.Enums.FindOptions)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Products are loaded straight from the passed search text, method and options, so the
        ' form opens on search results.
        Me.CtlProdukty1.Nacist(HledanyText, HledatJak, ZobrazitArchivovane, Nehledat, OblastHledani)
        Me.CtlStruktura1.Nacist()
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Me.CtlStruktura1.Nacist()
        Me.CtlProdukty1.Nacist()
    End Sub

    Private Sub CtlStruktura1_OnItemSelect(ByVal Filter As Boolean, ByVal Level As UrovenSkladu, ByVal Skupina As Integer, ByVal Podskupina As Integer, ByVal Sortiment As Integer, ByVal TypKarty As TypKarty, ByVal OnlyNew As Boolean) Handles CtlStruktura1.OnItemSelect
        ' The product list is reloaded with the chosen level, group, subgroup, assortment and
        ' new-only flag.
        Me.CtlProdukty1.Nacist(Filter, Level, Skupina, Podskupina, Sortiment, OnlyNew)
    End Sub
End Class
