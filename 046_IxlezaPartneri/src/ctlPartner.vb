' The user-control half that wires up the control's lifetime and declares its child controls and
' state: the constructor calls InitializeComponent, Dispose releases the component container
' before the base control cleans up, and private fields hold IDs, flags and a sorted history list.
Partial Public Class ctlPartner
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'Ovládací prvek (UserControl) přepisuje metodu Dispose, aby vyčistil seznam součástí.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not finalization, so only then is
        ' the managed container touched; the Nothing check covers the case where no component was
        ' ever placed in it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base UserControl always releases its own handle and child
        ' controls, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno Návrhářem formulářů systému Windows
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public fields let outside code read and change these editors and labels directly; because
    ''' they are WithEvents, any Handles clauses bound to them detach and reattach whenever a field
    ''' is reassigned.
    ''' </summary>
    Public WithEvents TxtHledatFirmu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents TxtAdresa As Ixleza.Controls.ILabel
    Public WithEvents TxtICO As Ixleza.Controls.ILabel
    Public WithEvents TxtMesto As Ixleza.Controls.ILabel
    Public WithEvents TxtNazev As Ixleza.Controls.ILabel
    Public WithEvents TxtDic As Ixleza.Controls.ILabel
    Public WithEvents TxtPSC As Ixleza.Controls.ILabel
    Private WithEvents pn_Zkratka As System.Windows.Forms.Panel
    Private WithEvents pb_BankUcty As System.Windows.Forms.Panel
    Public WithEvents LblZkratka As Ixleza.Controls.ILabel
    Private WithEvents pn_NazevFirmy As System.Windows.Forms.Panel
    Private WithEvents pn_Adresa As System.Windows.Forms.Panel
    Private WithEvents pn_Mesto As System.Windows.Forms.Panel
    Private WithEvents pn_Ico_Dic As System.Windows.Forms.Panel
    Friend WithEvents capt_PSC As Ixleza.Controls.ILabel
    Private WithEvents capt_Nazev As Ixleza.Controls.ILabel
    Private WithEvents capt_Mesto As Ixleza.Controls.ILabel
    Private WithEvents capt_Adresa As Ixleza.Controls.ILabel
    Friend WithEvents capt_ICO As Ixleza.Controls.ILabel
    Private WithEvents capt_DIC As Ixleza.Controls.ILabel
    Private WithEvents capt_Zkratka As Ixleza.Controls.ILabel
    Private WithEvents capt_BankUcet As Ixleza.Controls.ILabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents pb_RegistrCisla As System.Windows.Forms.Panel
    Private WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents CboRegCisla As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents pn_Doprava As System.Windows.Forms.Panel
    Private WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents pn_Provozovna As System.Windows.Forms.Panel
    Public WithEvents CboProvozovna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents LblFormaUhrady As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents LblCenovaHladina As Ixleza.Controls.ILabel
    Private WithEvents pn_FormaUhrady As System.Windows.Forms.Panel
    Private WithEvents LblCaptProvozovna As Ixleza.Controls.ILabel
    Private WithEvents pn_Mena As System.Windows.Forms.Panel
    Public WithEvents LblMena As Ixleza.Controls.ILabel
    Private WithEvents Label3 As Ixleza.Controls.ILabel
    Private WithEvents pn_Lokace As System.Windows.Forms.Panel
    Public WithEvents LblLokace As Ixleza.Controls.ILabel
    Private WithEvents Label5 As Ixleza.Controls.ILabel
    Private WithEvents Label9 As Ixleza.Controls.ILabel
    Private WithEvents pn_Stat As System.Windows.Forms.Panel
    Public WithEvents LblStat As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    ''' <summary>
    ''' Four toolbar dock areas, one per edge.
    ''' </summary>
    Friend WithEvents _AX_Zakaznik_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Zakaznik_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Zakaznik_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Zakaznik_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents pnPrijemce As System.Windows.Forms.Panel
    Public WithEvents CboPrijemce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents Label8 As Ixleza.Controls.ILabel
    Private WithEvents pnHledani As System.Windows.Forms.Panel
    Friend WithEvents btnKarta As Ixleza.Controls.IStandardDropdownButton

#Region "Promenne"
    ''' <summary>
    ''' Each ID starts at -1 rather than the Integer default of 0.
    ''' </summary>
    Private iIDKontakt As Integer = -1
    Private iIDProvozovna As Integer = -1
    Private iIDPrijemce As Integer = -1
    Private iIDDoprava As Integer = -1
    Private iIDBankUcet As Integer = -1
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' There is no initializer, so this holds the enum's zero value until assigned.
    ''' </summary>
    Private iFormaUhrady As Core.NETCore.Payments.Enums.PaymentTypes
    ''' <summary>
    ''' Unlike the other flags, this one starts True.
    ''' </summary>
    Private iPlatceDPH As Boolean = True
    ''' <summary>
    ''' Dim at class level declares a Private field. SortedList keeps its keys in ascending order,
    ''' and Add throws ArgumentException on a key that is already present, so callers must use the
    ''' indexer or check for the key to overwrite.
    ''' </summary>
    Dim PartnerHistory As New SortedList(Of Integer, Integer)
    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Dim PartnerHistoryIndex As Integer = 0

#Region "Informace o vystrahach u zakaznika"
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Private iViewVystrahy As Boolean = False


#End Region
#End Region

End Class
