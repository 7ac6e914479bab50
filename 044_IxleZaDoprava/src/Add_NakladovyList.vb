' Declares one part of a form class that inherits from Ixleza.Controls.IForm. It holds a toolbar
' manager, four toolbar dock areas, a fill panel, a tab control with a shared-controls page and
' one tab page, a button, and labels paired with text editors. It also holds three private state
' fields. Every control field is declared WithEvents, so members of this partial class can handle
' their events with Handles clauses.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Imports Ixleza.Controls
Imports Core
Imports Core.Shared
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Add_NakladovyList
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Private Integer that is 0 until some member of this class assigns it.
    ''' </summary>
    Private iID As Integer

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_NakladovyList_Fill_Panel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The four dock areas, for left, right, top and bottom, share the UltraToolbarsDockArea type
    ''' and are declared WithEvents like the toolbar manager above.
    ''' </summary>
    Friend WithEvents _Add_NakladovyList_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_NakladovyList_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_NakladovyList_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_NakladovyList_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' The shared-controls page and the page control on the next two lines are declared alongside
    ''' this tab control.
    ''' </summary>
    Friend WithEvents UltraTabControl6 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage10 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnBarCode As Ixleza.Controls.IStandardButton
    Friend WithEvents Zasilka_RozmerZ As Ixleza.Controls.ITextEditor
    Friend WithEvents Zasilka_RozmerY As Ixleza.Controls.ITextEditor
    Friend WithEvents Zasilka_CisloBaliku As Ixleza.Controls.ITextEditor
    Friend WithEvents Label31 As Ixleza.Controls.ILabel
    Friend WithEvents Zasilka_PocetBaliku As Ixleza.Controls.ITextEditor
    Friend WithEvents Label30 As Ixleza.Controls.ILabel
    Friend WithEvents Zasilka_RozmerX As Ixleza.Controls.ITextEditor
    Friend WithEvents Label29 As Ixleza.Controls.ILabel
    Friend WithEvents Zasilka_Hmotnost As Ixleza.Controls.ITextEditor
    Friend WithEvents Label28 As Ixleza.Controls.ILabel
    Friend WithEvents Zasilka_PopisObsahu As Ixleza.Controls.ITextEditor
    Friend WithEvents Label27 As Ixleza.Controls.ILabel
    Friend WithEvents Zasilka_PodaciPosta As Ixleza.Controls.ITextEditor
    Friend WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents Zasilka_StaniceUrceni As Ixleza.Controls.ITextEditor
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents Zasilka_EANDynamic As Ixleza.Controls.ITextEditor
    Friend WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents Zasilka_EANStatic As Ixleza.Controls.ITextEditor
    Friend WithEvents Label23 As Ixleza.Controls.ILabel

#Region "Procedury formuláøe"

    ''' <summary>
    ''' Holds False, the Boolean default, until it is set, and sits in its own region apart from the
    ''' control fields.
    ''' </summary>
    Private AddNewMode As Boolean

#End Region

    ''' <summary>
    ''' Declared as IContainer and not initialized here, so it is Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
