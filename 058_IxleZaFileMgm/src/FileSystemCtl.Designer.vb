Partial Class FileSystemCtl
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents FoldersView1 As FoldersView
    Friend WithEvents FilesView1 As FilesView
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PreviewPane1 As PreviewPane
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _FileSystemCtlAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _FileSystemCtlUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FileSystemCtlUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FileSystemCtlUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents pnHledani As System.Windows.Forms.Panel
    Friend WithEvents PnFind As System.Windows.Forms.Panel
    Friend WithEvents BtnHledat As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtHledanytext As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _FileSystemCtlUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    'Required by the Windows Form Designer
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("c3448b61-fe16-4b92-b648-4733c8cde795"))
        Dim _DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("0f99d3a8-de08-4495-9ecd-d262ed792119"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("c3448b61-fe16-4b92-b648-4733c8cde795"), -1)
        Dim _DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("6b5366f9-ed87-4bd7-992f-7ef4d255d94f"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("c3448b61-fe16-4b92-b648-4733c8cde795"), -1)
        Me.FoldersView1 = New IxleZa.FileMgm.FoldersView()
        Me.pnHledani = New System.Windows.Forms.Panel()
        Me.PnFind = New System.Windows.Forms.Panel()
        Me.BtnHledat = New Ixleza.Controls.IStandardButton()
        Me.TxtHledanytext = New Ixleza.Controls.ITextEditor()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.PreviewPane1 = New IxleZa.FileMgm.PreviewPane()
        Me.FilesView1 = New IxleZa.FileMgm.FilesView()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._FileSystemCtlUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._FileSystemCtlUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._FileSystemCtlUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._FileSystemCtlUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._FileSystemCtlAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.pnHledani.SuspendLayout()
        Me.PnFind.SuspendLayout()
        CType(Me.TxtHledanytext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FoldersView1
        '
        Me.FoldersView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FoldersView1.ImageSize = IxleZa.FileMgm.FoldersView.FolderImageSize.Size_16_16
        Me.FoldersView1.Location = New System.Drawing.Point(0, 18)
        Me.FoldersView1.Name = "FoldersView1"
        Me.FoldersView1.SelectedFolder = -1
        Me.FoldersView1.Size = New System.Drawing.Size(300, 216)
        Me.FoldersView1.TabIndex = 16
        '
        'pnHledani
        '
        Me.pnHledani.Controls.Add(Me.PnFind)
        Me.pnHledani.Location = New System.Drawing.Point(0, 18)
        Me.pnHledani.Name = "pnHledani"
        Me.pnHledani.Size = New System.Drawing.Size(323, 216)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnHledani, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnHledani.TabIndex = 31
        '
        'PnFind
        '
        Me.PnFind.BackColor = System.Drawing.Color.White
        Me.PnFind.Controls.Add(Me.BtnHledat)
        Me.PnFind.Controls.Add(Me.TxtHledanytext)
        Me.PnFind.Controls.Add(Me.Label2)
        Me.PnFind.Controls.Add(Me.Label1)
        Me.PnFind.Controls.Add(Me.PictureBox1)
        Me.PnFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnFind.Location = New System.Drawing.Point(0, 0)
        Me.PnFind.Name = "PnFind"
        Me.PnFind.Size = New System.Drawing.Size(323, 216)
        Me.InboxControlStyler1.SetStyleSettings(Me.PnFind, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.PnFind.TabIndex = 19
        '
        'BtnHledat
        '
        Me.BtnHledat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnHledat.Appearance = Appearance3
        Me.BtnHledat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnHledat.Enabled = False
        Me.BtnHledat.Location = New System.Drawing.Point(254, 112)
        Me.BtnHledat.Name = "BtnHledat"
        Me.BtnHledat.Size = New System.Drawing.Size(61, 21)
        Me.BtnHledat.TabIndex = 10
        Me.BtnHledat.Tag = "<LS:92#>"
        Me.BtnHledat.Text = "Hledat"
        '
        'TxtHledanytext
        '
        Me.TxtHledanytext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Me.TxtHledanytext.Appearance = Appearance2
        Me.TxtHledanytext.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.TxtHledanytext.Location = New System.Drawing.Point(3, 85)
        Me.TxtHledanytext.Name = "TxtHledanytext"
        Me.TxtHledanytext.NullText = "Sem zadejte hledaný text..."
        Appearance4.FontData.ItalicAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.DarkGray
        Me.TxtHledanytext.NullTextAppearance = Appearance4
        Me.TxtHledanytext.Size = New System.Drawing.Size(312, 21)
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
        Me.Label2.Size = New System.Drawing.Size(225, 55)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label2.TabIndex = 3
        Me.Label2.Tag = "<LS:91#>"
        Me.Label2.Text = "Tento nástroj umožňuje hledání v souborech a složkách zadáním části textu, kterou " &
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
        Me.Label1.Size = New System.Drawing.Size(225, 30)
        Me.InboxControlStyler1.SetStyleSettings(Me.Label1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "<LS:90#>"
        Me.Label1.Text = "Hledání  v souborech a složkách"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Find_64
        Me.PictureBox1.Location = New System.Drawing.Point(1, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 76)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.InboxControlStyler1.SetStyleSettings(Me.PictureBox1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(626, 239)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(2, 234)
        Me.InboxControlStyler1.SetStyleSettings(Me.Splitter2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Splitter2.TabIndex = 19
        Me.Splitter2.TabStop = False
        '
        'PreviewPane1
        '
        Me.PreviewPane1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PreviewPane1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PreviewPane1.ForeColor = System.Drawing.Color.White
        Me.PreviewPane1.Location = New System.Drawing.Point(0, 391)
        Me.PreviewPane1.Name = "PreviewPane1"
        Me.PreviewPane1.Size = New System.Drawing.Size(626, 82)
        Me.PreviewPane1.TabIndex = 23
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.Location = New System.Drawing.Point(0, 239)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(626, 234)
        Me.FilesView1.TabIndex = 17
        '
        'UltraDockManager1
        '
        _DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        _DockableControlPane1.Control = Me.FoldersView1
        _DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 216, 473)
        _DockableControlPane1.Size = New System.Drawing.Size(96, 100)
        _DockableControlPane1.Text = "Seznam složek"
        _DockableControlPane2.Control = Me.pnHledani
        _DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(192, 277, 389, 108)
        _DockableControlPane2.Size = New System.Drawing.Size(104, 100)
        _DockableControlPane2.Text = "Hledání v souborech a složkách"
        _DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {_DockableControlPane1, _DockableControlPane2})
        _DockAreaPane1.Size = New System.Drawing.Size(628, 234)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {_DockAreaPane1})
        Me.UltraDockManager1.HostControl = Me
        '
        '_FileSystemCtlUnpinnedTabAreaLeft
        '
        Me._FileSystemCtlUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._FileSystemCtlUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FileSystemCtlUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._FileSystemCtlUnpinnedTabAreaLeft.Name = "_FileSystemCtlUnpinnedTabAreaLeft"
        Me._FileSystemCtlUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._FileSystemCtlUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 473)
        Me._FileSystemCtlUnpinnedTabAreaLeft.TabIndex = 24
        '
        '_FileSystemCtlUnpinnedTabAreaRight
        '
        Me._FileSystemCtlUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._FileSystemCtlUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FileSystemCtlUnpinnedTabAreaRight.Location = New System.Drawing.Point(628, 0)
        Me._FileSystemCtlUnpinnedTabAreaRight.Name = "_FileSystemCtlUnpinnedTabAreaRight"
        Me._FileSystemCtlUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._FileSystemCtlUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 473)
        Me._FileSystemCtlUnpinnedTabAreaRight.TabIndex = 25
        '
        '_FileSystemCtlUnpinnedTabAreaTop
        '
        Me._FileSystemCtlUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._FileSystemCtlUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FileSystemCtlUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._FileSystemCtlUnpinnedTabAreaTop.Name = "_FileSystemCtlUnpinnedTabAreaTop"
        Me._FileSystemCtlUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._FileSystemCtlUnpinnedTabAreaTop.Size = New System.Drawing.Size(628, 0)
        Me._FileSystemCtlUnpinnedTabAreaTop.TabIndex = 26
        '
        '_FileSystemCtlUnpinnedTabAreaBottom
        '
        Me._FileSystemCtlUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._FileSystemCtlUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FileSystemCtlUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 473)
        Me._FileSystemCtlUnpinnedTabAreaBottom.Name = "_FileSystemCtlUnpinnedTabAreaBottom"
        Me._FileSystemCtlUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._FileSystemCtlUnpinnedTabAreaBottom.Size = New System.Drawing.Size(628, 0)
        Me._FileSystemCtlUnpinnedTabAreaBottom.TabIndex = 27
        '
        '_FileSystemCtlAutoHideControl
        '
        Me._FileSystemCtlAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._FileSystemCtlAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._FileSystemCtlAutoHideControl.Name = "_FileSystemCtlAutoHideControl"
        Me._FileSystemCtlAutoHideControl.Owner = Me.UltraDockManager1
        Me._FileSystemCtlAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._FileSystemCtlAutoHideControl.TabIndex = 28
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.FoldersView1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(300, 234)
        Me.DockableWindow1.TabIndex = 31
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(628, 239)
        Me.WindowDockingArea2.TabIndex = 30
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.pnHledani)
        Me.DockableWindow2.Location = New System.Drawing.Point(305, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(323, 234)
        Me.DockableWindow2.TabIndex = 32
        '
        'FileSystemCtl
        '
        Me.Controls.Add(Me._FileSystemCtlAutoHideControl)
        Me.Controls.Add(Me.PreviewPane1)
        Me.Controls.Add(Me.FilesView1)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._FileSystemCtlUnpinnedTabAreaTop)
        Me.Controls.Add(Me._FileSystemCtlUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._FileSystemCtlUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._FileSystemCtlUnpinnedTabAreaRight)
        Me.Name = "FileSystemCtl"
        Me.Size = New System.Drawing.Size(628, 473)
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnHledani.ResumeLayout(False)
        Me.PnFind.ResumeLayout(False)
        Me.PnFind.PerformLayout()
        CType(Me.TxtHledanytext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
