' Sets up a form for one partner, optionally with a collection of preselected entries supplied by
' the caller. Each constructor reads two global output-document flags into fields, registers the
' form with the resource manager, shows the currency abbreviation, and labels which document kind
' the partner prefers. Each then calls Nacist(False), sets Loaded, calls Prepocet and finally
' Set_Tlacitka, in that fixed order. Dispose releases the designer component container before
' handing off to the base form.
Imports Core
Imports Core.data
Imports Core.NETCore

Partial Public Class FrmFakturace
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Holds the caller's collection, or a new empty Collection from the partner-only constructor,
    ''' so it is not Nothing after either constructor runs.
    ''' </summary>
    Private iSelectedList As Collection
    ''' <summary>
    ''' The -1 default is overwritten by both constructors before anything reads it.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Both flags start True, but each constructor replaces them with the global settings for
    ''' negative invoices and negative paragons.
    ''' </summary>
    Private PovolitZaporneFaktury As Boolean = True
    Private PovolitZaporneParagony As Boolean = True

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    ''' <summary>
    ''' Stays False while Nacist runs and becomes True just before Prepocet, so code that checks it
    ''' can tell the initial load apart from later work.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Overload used when the caller already has a selection; the collection is stored as given,
    ''' not copied.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer, ByVal SelectedList As Collection)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Opens the form on the first tab regardless of any tab chosen in the designer.
        Me.tbVydejky.SelectedTab = Me.tbVydejky.Tabs(0)
        Me.PovolitZaporneFaktury = Config.Global.Documents.Output.O.AllowCreateNegativInvoice
        Me.PovolitZaporneParagony = Config.Global.Documents.Output.O.AllowCreateNegativParagon
        ' Called after InitializeComponent, so the controls it may touch already exist.
        SystemResources.ResourceManager.RegisterForm(Me)
        ' Add any initialization after the InitializeComponent() call.
        Me.lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Me.iIDPartner = IDPartner
        Me.iSelectedList = SelectedList


        ' Faktura and Paragon each get their own text; any other result, including a partner with
        ' no kind set, falls to the generic DOKLAD text.
        Select Case NETCore.Partneri.Partner.TypFakturaceDruhDokladu(Me.iIDPartner)
            Case NETCore.Doklady.Vydane.Enums.Druhy.Faktura
                Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: FAKTURA"
            Case NETCore.Doklady.Vydane.Enums.Druhy.Paragon
                Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: PARAGON"
            Case Else
                Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: DOKLAD (není určen druh)"
        End Select

        ' Runs while Loaded is still False; Prepocet and Set_Tlacitka follow only after the flag
        ' flips.
        Me.Nacist(False)

        Me.Loaded = True
        Me.Prepocet()

        Me.Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Partner-only overload with the same steps, except that it creates an empty selection instead
    ''' of taking one.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.tbVydejky.SelectedTab = Me.tbVydejky.Tabs(0)
        Me.PovolitZaporneFaktury = Config.Global.Documents.Output.O.AllowCreateNegativInvoice
        Me.PovolitZaporneParagony = Config.Global.Documents.Output.O.AllowCreateNegativParagon
        SystemResources.ResourceManager.RegisterForm(Me)

        'nasetovani IDPartnera
        Me.iIDPartner = IDPartner

        ' Same mapping as the other constructor, so both show identical preference text for the
        ' same partner.
        Select Case NETCore.Partneri.Partner.TypFakturaceDruhDokladu(Me.iIDPartner)
            Case NETCore.Doklady.Vydane.Enums.Druhy.Faktura
                Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: FAKTURA"
            Case NETCore.Doklady.Vydane.Enums.Druhy.Paragon
                Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: PARAGON"
            Case Else
                Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: DOKLAD (není určen druh)"
        End Select

        Me.lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        'vlozeni prazdne kolekce 
        Me.iSelectedList = New Collection

        ' Called only after iSelectedList holds an empty collection, so it never sees Nothing
        ' there.
        Me.Nacist(False)

        Me.Loaded = True
        Me.Prepocet()

        Me.Set_Tlacitka()

    End Sub

    Friend WithEvents tbVydejky As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnNoItemsInfo As System.Windows.Forms.Panel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents treeFakturace As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents chkVydej As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel15589 As Ixleza.Controls.ILabel
    Friend WithEvents lblCelkemSDPH As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2988 As Ixleza.Controls.ILabel
    Friend WithEvents lblCelkemBezDPH As Ixleza.Controls.ILabel
    Friend WithEvents btnDobropis As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkVsechnySklady As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblZakaznikPreferuje As Ixleza.Controls.ILabel
    Friend WithEvents btnNextOptions As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents lstItems As Ixleza.Controls.IListView
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Standard designer dispose pattern: managed components are released only when disposing is
    ''' True.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container stays Nothing unless the designer assigned one, hence the check.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True, so the base form always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents btnPridat As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmFakturace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents btnParagon As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFaktura As Ixleza.Controls.IStandardButton
End Class
