' A stock card form derived from IForm. Its constructor builds the designer controls, registers
' the form with ResourceManager, stores the card ID and the add-new flag, and only then calls
' Nacist, so both values are already set when Nacist runs. Every control is held in a WithEvents
' field, so methods of this partial class can bind to its events with Handles clauses. The form
' owns the designer components container and frees it in Dispose before handing off to the base
' class.
Partial Public Class frmSkladovaKarta
    Inherits Ixleza.Controls.IForm

    'Startovni hodnota ID skladove karty
    Private iID As Int32 = -1
    ''' <summary>
    ''' False unless the constructor passes True; it is assigned before Nacist is called, so its
    ''' value is already in place when Nacist runs.
    ''' </summary>
    Private AddNewMode As Boolean = False

    ''' <summary>
    ''' IDProdukt, IDSkupina, IDDodavatel and IDSklad all start at -1, the same start value as iID;
    ''' the constructor does not change them, so they still hold -1 when Nacist is called.
    ''' </summary>
    Private IDProdukt As Int32 = -1
    Private IDSkupina As Int32 = -1
    Private IDDodavatel As Int32 = -1
    Private IDSklad As Int32 = -1

    'Konstruktor formulare
    'Parametry: ID - Id skladove karty
    '           AddNewMode - Udava jestli se pouzije k pridani nove karty
    Public Sub New(ByVal ID As Int32, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' zaregistrovani formu do evidence
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' The parameter has the same name as the field and shadows it, so Me is required; without
        ' it the parameter would be assigned to itself and the field would stay False.
        Me.AddNewMode = AddNewMode
        'Naplneni ID
        iID = ID

        'Natazeni Dat
        Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Uvolneni pameti
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer and managed objects must not
        ' be touched; components is Nothing if the designer created no container-held components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Prvkovani formulare
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are created and laid out by InitializeComponent, which must run before
    ''' anything in the constructor touches them.
    ''' </summary>
    Friend WithEvents Skladova_Karta_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblKodSkupiny As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblZnacka As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents btnObjednavky As Ixleza.Controls.IStandardButton
    Friend WithEvents btnRezervace As Ixleza.Controls.IStandardButton
    Friend WithEvents btnVazby As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents btnOstSklady As Ixleza.Controls.IStandardButton
    Friend WithEvents LblMJ_8 As Ixleza.Controls.ILabel
    Friend WithEvents Lbl_AktualniMn_OstSklady As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlDeletedItems1 As ctlDeletedItems
    Friend WithEvents _Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlPohyb_Karta1 As ctlPohyb_Karta
    Friend WithEvents btnPrintStitek As Ixleza.Controls.IStandardButton
    Friend WithEvents Umisteni1 As IxleZa.Sklad.Umisteni
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterV1 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents btnHistorie As Ixleza.Controls.NButton
    Friend WithEvents btnZamek As Ixleza.Controls.NButton
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents NButton1 As Ixleza.Controls.NButton

    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Like the other control fields here, both editors are Friend, so other code in the same
    ''' assembly can read or set them directly.
    ''' </summary>
    Friend WithEvents nm_Maximum As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Minimum As Ixleza.Controls.INumericEditor
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
End Class
