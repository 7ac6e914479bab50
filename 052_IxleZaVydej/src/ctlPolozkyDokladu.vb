' Defines the designer-built part of a user control that pairs a grid with a toolbar, a panel with
' toolbar dock areas, an info label and a layout control, along with private fields for a currency
' view, two currency ids and day, month and year warranty counts. The constructor builds the
' components, resets the info label text and hides a fixed set of grid columns through the layout
' control. The isReadOnly property stores its flag and then calls SetControls.
Imports System
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Core
Imports Core.Login
Imports Core.Ciselniky
Imports IxleZa.Pokladna
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports InterfaceDefinition
Imports System.ComponentModel
Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl
    Public iLoaded As Boolean = False
    Public iReadOnly As Boolean = False

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled

    Private iZobrazenaMena As ItemCurrencyView = ItemCurrencyView._Default
    Private iIDMena As Int32 = -1
    Private iIDMenaCizi As Int32 = -1
    Private iZaruka_Dny As Int32 = 0
    Private iZaruka_Mesice As Int32 = 0
    Private iZaruka_Roky As Int32 = 0

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.InfoLabel1.ResetInfoText()
        ' The column names are joined by semicolons into one string and assigned after
        ' InitializeComponent, so the layout control already exists here.
        Me.CtlVzhled1.GridLayout.HiddenColumns = "PrijmoutNaSklad;PrijmutoNaSklad;MJ_Format;Je_Zaokrouhleni;TypPolozky;Kod_AST"
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is checked for Nothing before disposal, and it is released only
        ' when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Property isReadOnly As Boolean
        Get
            Return iReadOnly
        End Get
        Set(value As Boolean)
            ' The flag is stored first so SetControls sees the new value. SetControls runs on
            ' every assignment, even if the value is unchanged, whereas writing the public
            ' iReadOnly field directly does not call it.
            iReadOnly = value
            SetControls()
        End Set
    End Property

End Class
