<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDeliveryNoteItems
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewItem1 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(True, New Infragistics.Win.UltraWinListView.UltraListViewSubItem() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, Nothing)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Datum")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Celkem")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CelkemDPH")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Mena")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("MenaZaklad")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CelkemBezDPHZakladni")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CelkemsDPHZakladni")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stredisko")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewItem2 As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(True, New Infragistics.Win.UltraWinListView.UltraListViewSubItem() {New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), New Infragistics.Win.UltraWinListView.UltraListViewSubItem(Nothing, Nothing), Nothing, Nothing, Nothing}, Nothing)
        Dim UltraListViewSubItemColumn12 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Kod_Skupiny")
        Dim UltraListViewSubItemColumn10 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vyrobce")
        Dim UltraListViewSubItemColumn11 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Mnozstvi")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn13 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CenaMJ")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn14 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CenaCelkem")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn15 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("DodList")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn16 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Datum")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn17 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CenaCelkemCiziDPH")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstDodListy = New Ixleza.Controls.IListView
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.txtDeliverySearch = New Ixleza.Controls.ITextEditor
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstItems = New Ixleza.Controls.IListView
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txtItemSearch = New Ixleza.Controls.ITextEditor
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.lblCelkemBezDPH = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.lblCelkemsDPH = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.lstDodListy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.txtDeliverySearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.lstItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.txtItemSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.lstDodListy)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 40)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1058, 473)
        '
        'lstDodListy
        '
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstDodListy.Appearance = Appearance1
        Me.lstDodListy.AutoTranslate = True
        Me.lstDodListy.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstDodListy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDodListy.Items.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewItem() {UltraListViewItem1})
        Me.lstDodListy.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodListy.Location = New System.Drawing.Point(0, 38)
        Me.lstDodListy.MainColumn.DataType = GetType(String)
        Appearance2.FontData.BoldAsString = "True"
        Me.lstDodListy.MainColumn.ItemAppearance = Appearance2
        Me.lstDodListy.MainColumn.Key = "DodList"
        Me.lstDodListy.MainColumn.Text = "DodList"
        Me.lstDodListy.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstDodListy.MainColumn.Width = 130
        Me.lstDodListy.Name = "lstDodListy"
        Me.lstDodListy.Size = New System.Drawing.Size(1058, 435)
        UltraListViewSubItemColumn1.DataType = GetType(Date)
        UltraListViewSubItemColumn1.Format = "dd.MM.yyyy"
        Appearance3.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn1.HeaderAppearance = Appearance3
        UltraListViewSubItemColumn1.Key = "Datum"
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Appearance4.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance4
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn1.Width = 90
        UltraListViewSubItemColumn3.DataType = GetType(Decimal)
        UltraListViewSubItemColumn3.Format = "# ### ##0.00"
        UltraListViewSubItemColumn3.Key = "Celkem"
        Appearance5.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn3.SubItemAppearance = Appearance5
        UltraListViewSubItemColumn3.Text = "Celkem bez DPH"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn4.DataType = GetType(Decimal)
        UltraListViewSubItemColumn4.Format = "# ### ##0.00"
        UltraListViewSubItemColumn4.Key = "CelkemDPH"
        Appearance6.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn4.SubItemAppearance = Appearance6
        UltraListViewSubItemColumn4.Text = "Celkem s DPH"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 7
        UltraListViewSubItemColumn5.Key = "Mena"
        Appearance7.ForeColor = System.Drawing.Color.Gray
        UltraListViewSubItemColumn5.SubItemAppearance = Appearance7
        UltraListViewSubItemColumn5.Text = "Měna"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 8
        UltraListViewSubItemColumn5.Width = 40
        UltraListViewSubItemColumn6.Key = "MenaZaklad"
        Appearance8.ForeColor = System.Drawing.Color.Gray
        UltraListViewSubItemColumn6.SubItemAppearance = Appearance8
        UltraListViewSubItemColumn6.Text = "Měna"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn6.Width = 40
        UltraListViewSubItemColumn7.DataType = GetType(Decimal)
        UltraListViewSubItemColumn7.Format = "# ### ##0.00"
        UltraListViewSubItemColumn7.Key = "CelkemBezDPHZakladni"
        Appearance9.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn7.SubItemAppearance = Appearance9
        UltraListViewSubItemColumn7.Text = "Celkem bez DPH"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn8.DataType = GetType(Decimal)
        UltraListViewSubItemColumn8.Format = "# ### ##0.00"
        UltraListViewSubItemColumn8.Key = "CelkemsDPHZakladni"
        Appearance10.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn8.SubItemAppearance = Appearance10
        UltraListViewSubItemColumn8.Text = "Celkem s DPH"
        UltraListViewSubItemColumn8.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn9.Key = "Stredisko"
        UltraListViewSubItemColumn9.Text = "Středisko"
        UltraListViewSubItemColumn9.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn9.Width = 120
        Me.lstDodListy.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn8, UltraListViewSubItemColumn9})
        Me.lstDodListy.TabIndex = 1
        Me.lstDodListy.Text = "IListView1"
        Me.lstDodListy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodListy.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodListy.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstDodListy.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.TriStateCheckBox
        Me.lstDodListy.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.txtDeliverySearch)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel7.Size = New System.Drawing.Size(1058, 38)
        Me.Panel7.TabIndex = 0
        '
        'txtDeliverySearch
        '
        Appearance11.BorderColor = System.Drawing.Color.LightGray
        Appearance11.Image = My.Resources.Resources.serach_field_16d
        Me.txtDeliverySearch.Appearance = Appearance11
        Me.txtDeliverySearch.AutoSize = False
        Me.txtDeliverySearch.AutoTranslate = True
        Me.txtDeliverySearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.FontData.Name = "Webdings"
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance12
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        EditorButton1.Key = "clear"
        EditorButton1.Text = " "
        EditorButton1.Visible = False
        Me.txtDeliverySearch.ButtonsRight.Add(EditorButton1)
        Me.txtDeliverySearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtDeliverySearch.Location = New System.Drawing.Point(5, 5)
        Me.txtDeliverySearch.Name = "txtDeliverySearch"
        Me.txtDeliverySearch.NullText = "Zadejte hledaný text..."
        Appearance13.ForeColor = System.Drawing.Color.DarkGray
        Me.txtDeliverySearch.NullTextAppearance = Appearance13
        Me.txtDeliverySearch.Size = New System.Drawing.Size(333, 28)
        Me.txtDeliverySearch.TabIndex = 0
        Me.txtDeliverySearch.Tag = "main_menu_search"
        Me.txtDeliverySearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.lstItems)
        Me.UltraTabPageControl8.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(1058, 473)
        '
        'lstItems
        '
        Me.lstItems.AutoTranslate = True
        Me.lstItems.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstItems.Items.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewItem() {UltraListViewItem2})
        Me.lstItems.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstItems.Location = New System.Drawing.Point(0, 38)
        Me.lstItems.MainColumn.DataType = GetType(String)
        Me.lstItems.MainColumn.Key = "Kod_Produktu"
        Me.lstItems.MainColumn.Text = "Číslo produktu"
        Me.lstItems.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstItems.MainColumn.Width = 100
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(1058, 435)
        UltraListViewSubItemColumn12.Key = "Kod_Skupiny"
        UltraListViewSubItemColumn12.Text = "Číslo skupiny"
        UltraListViewSubItemColumn12.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn12.Width = 110
        UltraListViewSubItemColumn10.Key = "Vyrobce"
        UltraListViewSubItemColumn10.Text = "Výrobce/značka"
        UltraListViewSubItemColumn10.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn10.Width = 110
        UltraListViewSubItemColumn11.Key = "Nazev"
        UltraListViewSubItemColumn11.Text = "Název"
        UltraListViewSubItemColumn11.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn11.Width = 160
        UltraListViewSubItemColumn2.DataType = GetType(Decimal)
        UltraListViewSubItemColumn2.Format = "#0.00"
        Appearance14.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn2.HeaderAppearance = Appearance14
        UltraListViewSubItemColumn2.Key = "Mnozstvi"
        Appearance15.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn2.SubItemAppearance = Appearance15
        UltraListViewSubItemColumn2.Text = "Množství"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn2.Width = 70
        UltraListViewSubItemColumn13.DataType = GetType(Decimal)
        UltraListViewSubItemColumn13.Format = "# ### ##0.00"
        Appearance16.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn13.HeaderAppearance = Appearance16
        UltraListViewSubItemColumn13.Key = "CenaMJ"
        Appearance17.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn13.SubItemAppearance = Appearance17
        UltraListViewSubItemColumn13.Text = "Cena (MJ)"
        UltraListViewSubItemColumn13.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn13.Width = 70
        UltraListViewSubItemColumn14.DataType = GetType(Decimal)
        UltraListViewSubItemColumn14.Format = "# ### ##0.00"
        Appearance18.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn14.HeaderAppearance = Appearance18
        UltraListViewSubItemColumn14.Key = "CenaCelkem"
        Appearance19.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn14.SubItemAppearance = Appearance19
        UltraListViewSubItemColumn14.Text = "Cena (celkem)"
        UltraListViewSubItemColumn14.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn14.Width = 70
        Appearance20.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn15.HeaderAppearance = Appearance20
        UltraListViewSubItemColumn15.Key = "DodList"
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn15.SubItemAppearance = Appearance21
        UltraListViewSubItemColumn15.Text = "Dodací list"
        UltraListViewSubItemColumn15.VisiblePositionInDetailsView = 7
        UltraListViewSubItemColumn15.Width = 130
        Appearance22.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn16.HeaderAppearance = Appearance22
        UltraListViewSubItemColumn16.Key = "Datum"
        Appearance23.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn16.SubItemAppearance = Appearance23
        UltraListViewSubItemColumn16.VisiblePositionInDetailsView = 8
        UltraListViewSubItemColumn16.Width = 110
        UltraListViewSubItemColumn17.Key = "CenaCelkemCiziDPH"
        UltraListViewSubItemColumn17.Text = "CenaCelkemCiziDPH"
        UltraListViewSubItemColumn17.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstItems.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn12, UltraListViewSubItemColumn10, UltraListViewSubItemColumn11, UltraListViewSubItemColumn2, UltraListViewSubItemColumn13, UltraListViewSubItemColumn14, UltraListViewSubItemColumn15, UltraListViewSubItemColumn16, UltraListViewSubItemColumn17})
        Me.lstItems.TabIndex = 0
        Me.lstItems.Text = "IListView1"
        Me.lstItems.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstItems.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstItems.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstItems.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.txtItemSearch)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel6.Size = New System.Drawing.Size(1058, 38)
        Me.Panel6.TabIndex = 453
        '
        'txtItemSearch
        '
        Appearance24.BorderColor = System.Drawing.Color.LightGray
        Appearance24.Image = My.Resources.Resources.serach_field_16d
        Me.txtItemSearch.Appearance = Appearance24
        Me.txtItemSearch.AutoSize = False
        Me.txtItemSearch.AutoTranslate = True
        Me.txtItemSearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.FontData.Name = "Webdings"
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance25
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        EditorButton2.Key = "clear"
        EditorButton2.Text = " "
        EditorButton2.Visible = False
        Me.txtItemSearch.ButtonsRight.Add(EditorButton2)
        Me.txtItemSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtItemSearch.Location = New System.Drawing.Point(5, 5)
        Me.txtItemSearch.Name = "txtItemSearch"
        Me.txtItemSearch.NullText = "Zadejte hledaný text..."
        Appearance26.ForeColor = System.Drawing.Color.DarkGray
        Me.txtItemSearch.NullTextAppearance = Appearance26
        Me.txtItemSearch.Size = New System.Drawing.Size(333, 28)
        Me.txtItemSearch.TabIndex = 0
        Me.txtItemSearch.Tag = "main_menu_search"
        Me.txtItemSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(1058, 473)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.tbPhones_Customer)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(1070, 567)
        Me.Panel1.TabIndex = 441
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance27.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Appearance27.FontData.BoldAsString = "False"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance28.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance28.FontData.SizeInPoints = 10.0!
        Appearance28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.Appearance = Appearance28
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance29
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance30.ForeColor = System.Drawing.Color.White
        Me.tbPhones_Customer.SelectedTabAppearance = Appearance30
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(1060, 514)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ExplorerBarPanel
        Appearance31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance31
        Me.tbPhones_Customer.TabIndex = 453
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 5
        UltraTab6.Key = "HomePage"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Nespárované dodací listy"
        UltraTab8.Key = "Manager"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Nespárované položky dodacích listů"
        UltraTab11.TabPage = Me.UltraTabSharedControlsPage4
        UltraTab11.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab8, UltraTab11})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1058, 473)
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.UltraProgressBar1)
        Me.Panel8.Controls.Add(Me.ILabel2)
        Me.Panel8.Controls.Add(Me.lblCelkemBezDPH)
        Me.Panel8.Controls.Add(Me.ILabel1)
        Me.Panel8.Controls.Add(Me.lblCelkemsDPH)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(5, 519)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1060, 43)
        Me.Panel8.TabIndex = 456
        '
        'ILabel2
        '
        Appearance32.FontData.SizeInPoints = 14.0!
        Appearance32.ForeColor = System.Drawing.Color.Gray
        Appearance32.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance32
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel2.Location = New System.Drawing.Point(649, 0)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(10, 0)
        Me.ILabel2.Size = New System.Drawing.Size(192, 43)
        Me.ILabel2.TabIndex = 457
        Me.ILabel2.Text = "Celkem (bez DPH):"
        '
        'lblCelkemBezDPH
        '
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.SizeInPoints = 14.0!
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblCelkemBezDPH.Appearance = Appearance33
        Me.lblCelkemBezDPH.AutoSize = True
        Me.lblCelkemBezDPH.AutoTranslate = True
        Me.lblCelkemBezDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCelkemBezDPH.Location = New System.Drawing.Point(841, 0)
        Me.lblCelkemBezDPH.Name = "lblCelkemBezDPH"
        Me.lblCelkemBezDPH.Padding = New System.Drawing.Size(10, 0)
        Me.lblCelkemBezDPH.Size = New System.Drawing.Size(66, 43)
        Me.lblCelkemBezDPH.TabIndex = 454
        Me.lblCelkemBezDPH.Text = "0.00"
        '
        'ILabel1
        '
        Appearance34.FontData.SizeInPoints = 14.0!
        Appearance34.ForeColor = System.Drawing.Color.Gray
        Appearance34.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance34
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel1.Location = New System.Drawing.Point(907, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(10, 0)
        Me.ILabel1.Size = New System.Drawing.Size(87, 43)
        Me.ILabel1.TabIndex = 456
        Me.ILabel1.Text = "s DPH:"
        '
        'lblCelkemsDPH
        '
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.SizeInPoints = 14.0!
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblCelkemsDPH.Appearance = Appearance35
        Me.lblCelkemsDPH.AutoSize = True
        Me.lblCelkemsDPH.AutoTranslate = True
        Me.lblCelkemsDPH.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCelkemsDPH.Location = New System.Drawing.Point(994, 0)
        Me.lblCelkemsDPH.Name = "lblCelkemsDPH"
        Me.lblCelkemsDPH.Padding = New System.Drawing.Size(10, 0)
        Me.lblCelkemsDPH.Size = New System.Drawing.Size(66, 43)
        Me.lblCelkemsDPH.TabIndex = 455
        Me.lblCelkemsDPH.Text = "0.00"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Připojit dodací listy"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Merge_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1070, 42)
        Me.ICaptionEditForm1.TabIndex = 439
        '
        'UltraProgressBar1
        '
        Appearance36.BackColor = System.Drawing.Color.LightGray
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.UltraProgressBar1.Appearance = Appearance36
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance37.BackColor2 = System.Drawing.Color.DodgerBlue
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraProgressBar1.FillAppearance = Appearance37
        Me.UltraProgressBar1.Location = New System.Drawing.Point(58, 15)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(221, 14)
        Me.UltraProgressBar1.TabIndex = 458
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        Me.UltraProgressBar1.UseAppStyling = False
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 80
        Me.UltraProgressBar1.Visible = False
        '
        'frmAddDeliveryNoteItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1070, 653)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmAddDeliveryNoteItems"
        Me.Text = "Připojit dodací listy"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.lstDodListy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.txtDeliverySearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.lstItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtItemSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstItems As Ixleza.Controls.IListView
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents lstDodListy As Ixleza.Controls.IListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtItemSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents txtDeliverySearch As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblCelkemsDPH As Ixleza.Controls.ILabel
    Friend WithEvents lblCelkemBezDPH As Ixleza.Controls.ILabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
