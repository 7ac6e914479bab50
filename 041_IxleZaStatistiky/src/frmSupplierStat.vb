' Builds a form for one supplier ID, showing the partner's name as the caption description and
' passing the ID to Nacist on both statistic controls.
Imports Ixleza.Controls
Imports vb = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Core.Primitives
Imports Core.NETCore.Partneri

Public Class frmSupplierStat

    Public Sub New(ByVal IDSupplier As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Must come after InitializeComponent, which creates the controls used here.
        ICaptionEditForm1.Description = Partner.Nazev(IDSupplier)

        CtlSupplierOrderStat1.Nacist(IDSupplier)
        CtlSupplierReclamationStat1.Nacist(IDSupplier)

    End Sub

End Class
