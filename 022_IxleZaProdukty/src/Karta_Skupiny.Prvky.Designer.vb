Imports Ixleza.Controls

Partial Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm

    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlCrossSearchInterfaceParts1 As IxleZa.Cross.ctlCrossSearchInterfaceParts
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents txtTecDocBrandID As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents lblZarazaniNazvu As Ixleza.Controls.ILabel
    Friend WithEvents Ucet_Zaklad As Core.NETCore.Accounting.GUI.AX_Predkontace
    Friend WithEvents chkIndivPredkontace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkUzamknoutTecDoc As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AX_VazbyTecDoc1 As AX_VazbyTecDoc
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents CtlEshopStructure1 As ctlEshopStructure
    Friend WithEvents CtlReplacing1 As ctlReplacing
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents nmMinOrder As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents txtOECislo As Ixleza.Controls.ITextEditor
    Friend WithEvents CtlCenySkupin1 As ctlCenySkupin
    Friend WithEvents chkSkrytEshop As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents txtIdentifC As Ixleza.Controls.ITextEditor
    Private WithEvents txtIdentifB As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Private WithEvents txtIdentifA As Ixleza.Controls.ITextEditor
    Friend WithEvents CtlMeziskupinySpojeni1 As Core.ctlMeziskupinySpojeni
    Friend WithEvents chkExportCenikProdukty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkExportCenikSkupin As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtEshop As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel12889 As Ixleza.Controls.ILabel
    Friend WithEvents txtCelniSazebnik As Ixleza.Controls.ITextEditor
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents MenuSplitterV1 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents chkNovinka As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents DTNovinkaDo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ICheckBox1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblManager As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chbIsInXmlFeed As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkVyrobniCisla As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents CtlVazaneProdukty1 As ctlVazaneProdukty
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtProductQuality As Ixleza.Controls.ITextEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ctlProdukty As ctlSublistProdukty
    Friend WithEvents Cbo_MJednotka_Prodejni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Cbo_MJednotka_Nakupni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Cbo_MJednotka_Zakladni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Cbo_SazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents btnArchivace As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents Label22 As Ixleza.Controls.ILabel
    Friend WithEvents Label23 As Ixleza.Controls.ILabel

#End Region

End Class
