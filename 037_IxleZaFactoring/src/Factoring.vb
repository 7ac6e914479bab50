' Declares part of a Windows Forms class, derived from IForm, that holds the form's toolbar, tab,
' editor, label and button controls and sets its record up when constructed. The constructor
' builds the controls, stores the record ID and mode, calls Nacist, and only then sets Loaded.
' Dispose frees the designer's component container before passing control to the base class.
Imports Core.ErrorManagement
Imports ADK
Imports Core.Messages
Imports System.Xml.Schema
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class Factoring
    Inherits IForm
    

#Region " Composite Designer generated code"
    ''' <summary>
    ''' Holds -1 until the constructor copies in the ID it was given, so -1 marks a form that has
    ''' not been assigned a record.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' The constructor parameter has the same name, which is why the constructor assigns through Me
    ''' to reach this field.
    ''' </summary>
    Private AddNewMode As Boolean = False
 
    ''' <summary>
    ''' The order matters: the controls exist after InitializeComponent, and iID and AddNewMode are
    ''' set before Nacist runs, so Nacist can read both.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()
        'This call is required by the Composite Designer.
        InitializeComponent()
        iID = ID
        Me.AddNewMode = AddNewMode

        ' Runs while Loaded is still False.
        Nacist()

        ' Set last, so Loaded reads False during InitializeComponent and Nacist and becomes True
        ' only after both have returned.
        Loaded = True
    End Sub

    'Required by the Composite Designer
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Factoring_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Factoring_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Factoring_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Factoring_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Factoring_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraNumericEditor2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
#End Region
    ''' <summary>
    ''' Stays False until the constructor finishes its setup.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Declared but never assigned in the code here, so it may be Nothing when Dispose checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only released on an explicit dispose, when disposing is True, and only
        ' if it was ever created.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called in every case, whatever the value of disposing, so the base form always cleans up
        ' its own resources.
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label19 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
