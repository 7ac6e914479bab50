Imports Core.NETCore
Imports Core.NETCore.WorkingForm
Imports Core
Imports Core.NETCore.Objednavky
Imports Core.NETCore.Comunication
Imports Core.NETCore.Interface.Doklady
Imports Ixleza.Controls
Imports Core.NETCore.Vazby.UIVazba
Imports Core.NETCore.Objednavky.Obj
Partial Class FrmVydejObjednavek
    Inherits Ixleza.Controls.IForm

    Private iLoaed As Boolean = False
    Private iIDPartner As Integer = -1
    Private iLastSelectedItemsCount As Integer = -1
    Private iLastSelectedItemID As Integer = -1
    Private iTestJedenZakaznik As Boolean = False
    Private GrouByOdberatel As Boolean = False
    Private GroupByObednavka As Boolean = False
    Private iPrintZakaznikIDKontakt As Integer = -1
    Private iPrintZakaznikPocet As Integer = 0

    Private WithEvents ATF As New AutoFinisher(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

    Public Sub New(IDPartner As Integer)

        ' Toto volání je vyžadováno návrhářem Windows Form.
        Me.InitializeComponent()
        iIDPartner = IDPartner
        ' Nahrání tlačítek na panely
        SystemResources.ResourceManager.RegisterForm(Me)

        DirectCast(UltraToolbarsManager1.Tools("GroupBy"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = Core.Settings.User.Orders.Realizace_SeskupitPodleZakaznika(CurrentConnection.mdCurrent.User.ID)
        DirectCast(UltraToolbarsManager1.Tools("ViewAll"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = Core.Settings.User.Orders.Realizace_ZobrazovatNedostupne(CurrentConnection.mdCurrent.User.ID)


        iLoaed = True


        Me.Nacist()

    End Sub

    Public Sub New()

        ' Toto volání je vyžadováno návrhářem Windows Form.
        Me.InitializeComponent()
        ' Nahrání tlačítek na panely
        SystemResources.ResourceManager.RegisterForm(Me)


        DirectCast(UltraToolbarsManager1.Tools("GroupBy"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = Core.Settings.User.Orders.Realizace_SeskupitPodleZakaznika(CurrentConnection.mdCurrent.User.ID)
        DirectCast(UltraToolbarsManager1.Tools("ViewAll"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = Core.Settings.User.Orders.Realizace_ZobrazovatNedostupne(CurrentConnection.mdCurrent.User.ID)
        iLoaed = True

    End Sub

    'Formulář přepíše metodu dispose pro uvolnění seznamu komponent.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno návrhářem Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents LblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents LblZpusob As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents LblPoznamka As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel6_Fill_Panel_1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel6_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel6_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel6_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel6_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents UltraSplitter3 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraSplitter2 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Kontakty_Vystrahy1 As Ixleza.Partneri.ctlVystraha
    Friend WithEvents CtlSublistOrderItems1 As ctlSublistOrderItems
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtPotvrzeno As Ixleza.Controls.ILabel
    Friend WithEvents txtCastecne As Ixleza.Controls.ILabel
    Friend WithEvents txtExpedovano As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtBackOrder As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
End Class
