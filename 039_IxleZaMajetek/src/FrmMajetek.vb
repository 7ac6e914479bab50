' Defines the code-side part of the FrmMajetek form: designer-created fields for labels, text
' editors, combo editors, buttons, calendar combos, tab pages and custom controls such as
' OdpisUcetni1, OdpisyDanove1, Majetek_Prislusenstvi1 and Files_Attached1, plus three pieces of
' form state (ID, AddNewMode, FrmLoaded). The constructor builds the controls first, then stores
' the record ID and mode, and only then calls Nacist, so that call sees both values. Dispose
' releases the designer components container before handing off to the base form.
Imports Core
Imports Core.Ciselniky
Imports IxleZa.Majetek.Majetek_HW.Tree
Imports System.Drawing.Imaging
Imports Core.Login
Imports Core.NETCore.Accounting
Imports Core.NETCore.Accounting.GUI

Partial Public Class FrmMajetek
    Inherits Ixleza.Controls.NForm

    ''' <summary>
    ''' Starts at -1 and is overwritten by the constructor with IDMajetek before Nacist runs.
    ''' </summary>
    Dim ID As Integer = -1
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents mn_CenaZustatek As Ixleza.Controls.ITextEditor
    Friend WithEvents btnCisNazvoslovi As Ixleza.Controls.IStandardButton
    Public WithEvents cboNazvoslovi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents OdpisUcetni1 As IxleZa.Majetek.OdpisUcetni
    Friend WithEvents OdpisyDanove1 As IxleZa.Majetek.OdpisyDanove
    Friend WithEvents txtJineCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_CenaPorizovací As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents NavrhnoutOdpisy As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents tbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage7 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents CboPovaha As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Public WithEvents CboTyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label15 As Ixleza.Controls.ILabel
    Public WithEvents CboDruh As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Majetek_Prislusenstvi1 As IxleZa.Majetek.Majetek_Prislusenstvi
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Majetek_Prideleni1 As IxleZa.Majetek.Majetek_Prideleni
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage8 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Defaults to False; the constructor parameter with the same name hides this field inside New.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Container for designer-created components; Dispose frees it only when disposing is True.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnCisUmisteni As Ixleza.Controls.IStandardButton
    Public WithEvents CboUmisteni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DT_Vyrazeni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Pouziti As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    ''' <summary>
    ''' Starts False when the form is constructed.
    ''' </summary>
    Private FrmLoaded As Boolean = False

    ''' <summary>
    ''' Both arguments are stored before loading, so callers must pass the intended ID and mode here
    ''' because Nacist runs during construction.
    ''' </summary>
    Public Sub New(ByVal IDMajetek As Integer, ByVal AddNewMode As Boolean)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()
        ' Me. is required because the parameter shadows the field; without it the parameter would
        ' be assigned to itself and the field would stay False.
        Me.AddNewMode = AddNewMode
        ID = IDMajetek
        ' Called last so it runs with controls already created by InitializeComponent and with ID
        ' and AddNewMode already set.
        Nacist()

        ' Přidejte veškerou inicializaci po volání InitializeComponent().

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so managed components are left
        ' alone; the Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in every case, whether or not the components container
        ' existed.
        MyBase.Dispose(disposing)
    End Sub
End Class
