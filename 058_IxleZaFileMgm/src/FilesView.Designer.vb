<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilesView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolsTop")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Soubor")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zobrazit")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FromScan")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hledání")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GoBack")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GoForward")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nahoru")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zobrazit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seznam")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ikony")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vedlesebe")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Podrobnosti")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seznam")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ikony")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Podrobnosti")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vedlesebe")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Soubor")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Otevřít")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportovatToDisc")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FromScan")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hledání")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ADd")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vložit")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopírovat")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyjmout")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Přejmenovat")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnCrypting")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vlastnosti")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FilesView))
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Otevřít")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopírovat")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vložit")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyjmout")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Složka")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zástupce")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ADd")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Složka")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zástupce")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Přejmenovat")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nahoru")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TextBoxTool1 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("TxtHledat")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vlastnosti")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GoBack")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GoForward")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Encrypt")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Decrypt")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnCrypting")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Encrypt")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Decrypt")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FromScan")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hledání")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportovatToDisc")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.LstFiles = New Ixleza.Controls.IListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PnFind = New System.Windows.Forms.Panel()
        Me.BtnHledat = New Ixleza.Controls.IStandardButton()
        Me.TxtHledanytext = New Ixleza.Controls.ITextEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.imgFolders16 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgFolders32 = New System.Windows.Forms.ImageList(Me.components)
        Me._FilesView_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FilesView_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FilesView_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FilesView_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.LstFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFind.SuspendLayout()
        CType(Me.TxtHledanytext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LstFiles
        '
        Me.LstFiles.AllowDrop = True
        Me.LstFiles.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.LstFiles, "Soubor")
        Me.LstFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFiles.Location = New System.Drawing.Point(0, 109)
        Me.LstFiles.Name = "LstFiles"
        Me.LstFiles.Size = New System.Drawing.Size(566, 319)
        Me.LstFiles.TabIndex = 13
        Me.LstFiles.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Tiles
        Me.LstFiles.ViewSettingsTiles.ImageList = Me.ImageList1
        Me.LstFiles.ViewSettingsTiles.ImageSize = New System.Drawing.Size(32, 32)
        Me.LstFiles.ViewSettingsTiles.Spacing = New System.Drawing.Size(15, 5)
        Me.LstFiles.ViewSettingsTiles.SubItemsVisibleByDefault = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Folder closed.png")
        Me.ImageList1.Images.SetKeyName(1, "Folder closed.png")
        Me.ImageList1.Images.SetKeyName(2, "FauxS-50.png")
        '
        'PnFind
        '
        Me.PnFind.BackColor = System.Drawing.Color.White
        Me.PnFind.Controls.Add(Me.BtnHledat)
        Me.PnFind.Controls.Add(Me.TxtHledanytext)
        Me.PnFind.Controls.Add(Me.Label2)
        Me.PnFind.Controls.Add(Me.Label1)
        Me.PnFind.Controls.Add(Me.PictureBox1)
        Me.PnFind.Controls.Add(Me.UltraLabel1)
        Me.PnFind.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnFind.Location = New System.Drawing.Point(0, 28)
        Me.PnFind.Name = "PnFind"
        Me.PnFind.Size = New System.Drawing.Size(566, 81)
        Me.InboxControlStyler1.SetStyleSettings(Me.PnFind, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.PnFind.TabIndex = 18
        Me.PnFind.Visible = False
        '
        'BtnHledat
        '
        Me.BtnHledat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance118.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnHledat.Appearance = Appearance118
        Me.BtnHledat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnHledat.Enabled = False
        Me.BtnHledat.Location = New System.Drawing.Point(497, 54)
        Me.BtnHledat.Name = "BtnHledat"
        Me.BtnHledat.Size = New System.Drawing.Size(61, 21)
        Me.BtnHledat.TabIndex = 10
        Me.BtnHledat.Tag = "<LS:16#>"
        Me.BtnHledat.Text = "Hledat"
        '
        'TxtHledanytext
        '
        Me.TxtHledanytext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance119.BorderColor = System.Drawing.Color.DarkGray
        Me.TxtHledanytext.Appearance = Appearance119
        Me.TxtHledanytext.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.TxtHledanytext.Location = New System.Drawing.Point(90, 54)
        Me.TxtHledanytext.Name = "TxtHledanytext"
        Me.TxtHledanytext.NullText = "Sem zadejte hledaný text..."
        Appearance120.FontData.ItalicAsString = "True"
        Appearance120.ForeColor = System.Drawing.Color.DarkGray
        Me.TxtHledanytext.NullTextAppearance = Appearance120
        Me.TxtHledanytext.Size = New System.Drawing.Size(401, 21)
        Me.TxtHledanytext.TabIndex = 9
        Me.TxtHledanytext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(90, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(468, 30)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label2.TabIndex = 3
        Me.Label2.Tag = "<LS:15#>"
        Me.Label2.Text = "Tento nástroj umožňuje hledání v souborech a složkách zadáním části textu, kterou " & _
            "má název složky nebo souboru obsahovat."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(90, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(468, 30)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "<LS:14#>"
        Me.Label1.Text = "Hledání  v souborech a složkách"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Find_64
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 76)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.InboxControlStyler1.SetStyleSettings(Me.PictureBox1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'UltraLabel1
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 76)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(566, 5)
        Me.UltraLabel1.TabIndex = 11
        '
        'imgFolders16
        '
        Me.imgFolders16.ImageStream = CType(resources.GetObject("imgFolders16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFolders16.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFolders16.Images.SetKeyName(0, "Folder closed_16.png")
        Me.imgFolders16.Images.SetKeyName(1, "Folder open_16.png")
        Me.imgFolders16.Images.SetKeyName(2, "Recyclebin Full_16.png")
        Me.imgFolders16.Images.SetKeyName(3, "Favorites_16.png")
        Me.imgFolders16.Images.SetKeyName(4, "Hd_16.png")
        '
        'ImgFolders32
        '
        Me.ImgFolders32.ImageStream = CType(resources.GetObject("ImgFolders32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFolders32.TransparentColor = System.Drawing.Color.White
        Me.ImgFolders32.Images.SetKeyName(0, "Folder closed_32.png")
        Me.ImgFolders32.Images.SetKeyName(1, "Folder open_32.png")
        Me.ImgFolders32.Images.SetKeyName(2, "Recyclebin Full_32.png")
        Me.ImgFolders32.Images.SetKeyName(3, "Favorites_32.png")
        Me.ImgFolders32.Images.SetKeyName(4, "Hd_32.png")
        '
        '_FilesView_Toolbars_Dock_Area_Left
        '
        Me._FilesView_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FilesView_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FilesView_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FilesView_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FilesView_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FilesView_Toolbars_Dock_Area_Left.Name = "_FilesView_Toolbars_Dock_Area_Left"
        Me._FilesView_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 400)
        Me._FilesView_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(42, 42)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        UltraToolbar1.Text = "ToolsTop"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool3.SharedPropsInternal.Caption = "Zobrazit"
        PopupMenuTool3.SharedPropsInternal.Category = "Zobrazit"
        PopupMenuTool3.SharedPropsInternal.Tag = "<LS:58#>"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        ButtonTool11.SharedPropsInternal.Caption = "Seznam"
        ButtonTool11.SharedPropsInternal.Category = "Zobrazit"
        ButtonTool11.SharedPropsInternal.Tag = "<LS:59#>"
        ButtonTool12.SharedPropsInternal.Caption = "Ikony"
        ButtonTool12.SharedPropsInternal.Category = "Zobrazit"
        ButtonTool12.SharedPropsInternal.Tag = "<LS:60#>"
        ButtonTool13.SharedPropsInternal.Caption = "Podrobnosti"
        ButtonTool13.SharedPropsInternal.Category = "Zobrazit"
        ButtonTool13.SharedPropsInternal.Tag = "<LS:61#>"
        ButtonTool14.SharedPropsInternal.Caption = "Vedle sebe"
        ButtonTool14.SharedPropsInternal.Category = "Zobrazit"
        ButtonTool14.SharedPropsInternal.Tag = "<LS:62#>"
        PopupMenuTool4.SharedPropsInternal.Caption = "Soubor"
        PopupMenuTool4.SharedPropsInternal.Category = "soubor"
        PopupMenuTool4.SharedPropsInternal.Tag = "<LS:63#>"
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        ButtonTool25.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, PopupMenuTool5, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, PopupMenuTool6, ButtonTool24, ButtonTool25})
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool26.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool26.SharedPropsInternal.Category = "soubor"
        ButtonTool26.SharedPropsInternal.Tag = "<LS:64#>"
        Appearance6.FontData.BoldAsString = "True"
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool27.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool27.SharedPropsInternal.Category = "soubor"
        ButtonTool27.SharedPropsInternal.Tag = "<LS:65#>"
        ButtonTool28.SharedPropsInternal.Caption = "Kopírovat"
        ButtonTool28.SharedPropsInternal.Category = "soubor"
        ButtonTool28.SharedPropsInternal.Tag = "<LS:66#>"
        ButtonTool29.SharedPropsInternal.Caption = "Vložit"
        ButtonTool29.SharedPropsInternal.Category = "soubor"
        ButtonTool29.SharedPropsInternal.Tag = "<LS:67#>"
        ButtonTool30.SharedPropsInternal.Caption = "Vyjmout"
        ButtonTool30.SharedPropsInternal.Category = "soubor"
        ButtonTool30.SharedPropsInternal.Tag = "<LS:68#>"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool31.SharedPropsInternal.Caption = "Složka"
        ButtonTool31.SharedPropsInternal.Category = "soubor"
        ButtonTool31.SharedPropsInternal.Tag = "<LS:69#>"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool32.SharedPropsInternal.Caption = "Zástupce"
        ButtonTool32.SharedPropsInternal.Category = "soubor"
        ButtonTool32.SharedPropsInternal.Tag = "<LS:70#>"
        PopupMenuTool7.SharedPropsInternal.Caption = "Nový objekt"
        PopupMenuTool7.SharedPropsInternal.Category = "soubor"
        PopupMenuTool7.SharedPropsInternal.Tag = "<LS:71#>"
        ButtonTool35.InstanceProps.IsFirstInGroup = True
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool33, ButtonTool34, ButtonTool35})
        ButtonTool36.SharedPropsInternal.Caption = "Přejmenovat"
        ButtonTool36.SharedPropsInternal.Category = "soubor"
        ButtonTool36.SharedPropsInternal.Tag = "<LS:72#>"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool37.SharedPropsInternal.Caption = "Nahoru"
        ButtonTool37.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool37.SharedPropsInternal.Tag = "<LS:73#>"
        TextBoxTool1.SharedPropsInternal.Caption = "Hledat : "
        TextBoxTool1.SharedPropsInternal.Tag = "<LS:74#>"
        ButtonTool38.SharedPropsInternal.Caption = "Vlastnosti"
        ButtonTool38.SharedPropsInternal.Category = "soubor"
        ButtonTool38.SharedPropsInternal.Tag = "<LS:75#>"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool39.SharedPropsInternal.Caption = "Předchozí"
        ButtonTool39.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool39.SharedPropsInternal.Tag = "<LS:76#>"
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool40.SharedPropsInternal.Caption = "Další"
        ButtonTool40.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool40.SharedPropsInternal.Tag = "<LS:77#>"
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool41.SharedPropsInternal.Caption = "Importovat soubory"
        ButtonTool41.SharedPropsInternal.Category = "soubor"
        ButtonTool41.SharedPropsInternal.Tag = "<LS:78#>"
        ButtonTool42.SharedPropsInternal.Caption = "Šifrovat soubor"
        ButtonTool42.SharedPropsInternal.Category = "soubor"
        ButtonTool42.SharedPropsInternal.Tag = "<LS:79#>"
        ButtonTool43.SharedPropsInternal.Caption = "Dešifrovat soubor"
        ButtonTool43.SharedPropsInternal.Category = "soubor"
        ButtonTool43.SharedPropsInternal.Tag = "<LS:80#>"
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        PopupMenuTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        PopupMenuTool8.SharedPropsInternal.Caption = "Šifrování"
        PopupMenuTool8.SharedPropsInternal.Category = "soubor"
        PopupMenuTool8.SharedPropsInternal.Tag = "<LS:81#>"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool44, ButtonTool45})
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool46.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool46.SharedPropsInternal.Caption = "Získat ze skeneru"
        ButtonTool46.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.DefaultForToolType
        ButtonTool46.SharedPropsInternal.Tag = "<LS:82#>"
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool47.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool47.SharedPropsInternal.Caption = "Zapnout/vypnout hledání"
        ButtonTool47.SharedPropsInternal.Tag = "<LS:83#>"
        ButtonTool48.SharedPropsInternal.Caption = "Exportovat na disk"
        ButtonTool48.SharedPropsInternal.Category = "soubor"
        ButtonTool48.SharedPropsInternal.Tag = "<LS:84#>"
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool49.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool49.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool49.SharedPropsInternal.Category = "soubor"
        ButtonTool49.SharedPropsInternal.Tag = "<LS:85#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, PopupMenuTool4, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, PopupMenuTool7, ButtonTool36, ButtonTool37, TextBoxTool1, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, PopupMenuTool8, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49})
        '
        '_FilesView_Toolbars_Dock_Area_Right
        '
        Me._FilesView_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FilesView_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FilesView_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FilesView_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FilesView_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(566, 28)
        Me._FilesView_Toolbars_Dock_Area_Right.Name = "_FilesView_Toolbars_Dock_Area_Right"
        Me._FilesView_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 400)
        Me._FilesView_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FilesView_Toolbars_Dock_Area_Top
        '
        Me._FilesView_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FilesView_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FilesView_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FilesView_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FilesView_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FilesView_Toolbars_Dock_Area_Top.Name = "_FilesView_Toolbars_Dock_Area_Top"
        Me._FilesView_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(566, 28)
        Me._FilesView_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FilesView_Toolbars_Dock_Area_Bottom
        '
        Me._FilesView_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FilesView_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FilesView_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FilesView_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FilesView_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 428)
        Me._FilesView_Toolbars_Dock_Area_Bottom.Name = "_FilesView_Toolbars_Dock_Area_Bottom"
        Me._FilesView_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(566, 0)
        Me._FilesView_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FilesView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LstFiles)
        Me.Controls.Add(Me.PnFind)
        Me.Controls.Add(Me._FilesView_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FilesView_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FilesView_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FilesView_Toolbars_Dock_Area_Top)
        Me.Name = "FilesView"
        Me.Size = New System.Drawing.Size(566, 428)
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        CType(Me.LstFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFind.ResumeLayout(False)
        Me.PnFind.PerformLayout()
        CType(Me.TxtHledanytext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LstFiles As Ixleza.Controls.IListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _FilesView_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FilesView_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FilesView_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FilesView_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents PnFind As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtHledanytext As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnHledat As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents imgFolders16 As System.Windows.Forms.ImageList
    Friend WithEvents ImgFolders32 As System.Windows.Forms.ImageList
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler

End Class
