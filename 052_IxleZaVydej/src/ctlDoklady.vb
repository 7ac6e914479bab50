' Sets up a list view of documents: a caption control that supplies search and date filters, a
' grid with an approval feature, and a toolbar layout. The constructor does all the setup. It
' registers three text search fields and three date fields on the caption, hides six grid columns,
' and chooses which grid fields the approval feature shows and uses. It then calls SetButtonLayout
' last.
Imports Core.NETCore
Imports Infragistics.Win.UltraWinGrid
Partial Public Class ctlDoklady
    Inherits System.Windows.Forms.UserControl
    Implements Core.NETCore.UserInterface.IListFormWithControlPanel

    Dim iIDKontakt As Integer = -1
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can bind to its events. The instance is created
    ''' together with the control.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    Public Sub New()
        ' Toto volání požaduje Návrhář Windows Form.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci po volání InitializeComponent().
        IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Years
        ' Each search entry pairs a localized label from Translator with the name of a grid data
        ' field.
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1189), "VarSym")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1190), "Nazev_Firmy")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(1191), "Cislo_Dokladu")


        ' Only this date column is added without the third argument; the other two pass False.
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(1192), "Datum")
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(1193), "Datum_ZdanPlneni", False)
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(1194), "Datum_Splatnost", False)
        ' A single semicolon-separated string that names six fields to hide.
        Me.IxlezaCaption1.GridLayout.HiddenColumns = "Je_Storno;PocetPriloh;Je_Uhrazeno;Format;JeZauctovano;JePodepsano"

        ' Four fields are listed for the grid's approval feature.
        Me.Grd.ApprovingVisibleFields.Add("Cislo_Dokladu")
        Me.Grd.ApprovingVisibleFields.Add("Nazev_Firmy")
        Me.Grd.ApprovingVisibleFields.Add("Datum")
        Me.Grd.ApprovingVisibleFields.Add("DruhDokladu")

        ' The indicator field is one of the visible approval fields added above.
        Me.Grd.ApprovingFieldIndicator = "Cislo_Dokladu"
        Me.Grd.ApprovingFieldDocument = "ID_Provereni"
        Me.Grd.ApprovingAutoCheck = True

        SetButtonLayout()
    End Sub

    'UserControl překrývá metodu Dispose, aby vyčistil seznam komponent.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' In design mode it returns at once, so neither the components nor the base Dispose are
        ' released.
        If Me.DesignMode Then
            Return
        End If

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno Návrhářem Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
