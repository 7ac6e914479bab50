Partial Class Zamestnanci_Seznam
  Inherits System.Windows.Forms.UserControl

#Region "Designer promenne"
  Friend WithEvents Img_Make As System.Windows.Forms.PictureBox
  Friend WithEvents ImgTool As System.Windows.Forms.ImageList
  Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
  Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
  Friend WithEvents Img_Ok As System.Windows.Forms.PictureBox
  Friend WithEvents ImgUser As System.Windows.Forms.PictureBox
#End Region

#Region "Designer"
  'UserControl overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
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
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Zamestnanci_Seznam))
    Dim Band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
    Me.Img_Make = New System.Windows.Forms.PictureBox
    Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
    Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
    Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
    Me.Img_Ok = New System.Windows.Forms.PictureBox
    Me.ImgUser = New System.Windows.Forms.PictureBox
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Img_Make
    '
    Me.Img_Make.Image = CType(resources.GetObject("Img_Make.Image"), System.Drawing.Image)
    Me.Img_Make.Location = New System.Drawing.Point(142, 160)
    Me.Img_Make.Name = "Img_Make"
    Me.Img_Make.Size = New System.Drawing.Size(30, 24)
    Me.Img_Make.TabIndex = 267
    Me.Img_Make.TabStop = False
    Me.Img_Make.Visible = False
    '
    'ImgTool
    '
    Me.ImgTool.ImageSize = New System.Drawing.Size(16, 16)
    Me.ImgTool.ImageStream = CType(resources.GetObject("ImgTool.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImgTool.TransparentColor = System.Drawing.Color.Transparent
    '
    'Grd
    '
    Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
    Band1.ColHeadersVisible = False
    Band1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
    Band1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
    Me.Grd.DisplayLayout.BandsSerializer.Add(Band1)
    Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
    Me.Grd.DisplayLayout.InterBandSpacing = 10
    Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
    Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
    Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
    Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
    Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
    Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
    Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Grd.Location = New System.Drawing.Point(0, 0)
    Me.Grd.Name = "Grd"
    Me.Grd.Size = New System.Drawing.Size(582, 414)
    Me.Grd.TabIndex = 265
    '
    'ImgFolders
    '
    Me.ImgFolders.ImageSize = New System.Drawing.Size(16, 16)
    Me.ImgFolders.ImageStream = CType(resources.GetObject("ImgFolders.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImgFolders.TransparentColor = System.Drawing.Color.Transparent
    '
    'Img_Ok
    '
    Me.Img_Ok.Image = CType(resources.GetObject("Img_Ok.Image"), System.Drawing.Image)
    Me.Img_Ok.Location = New System.Drawing.Point(86, 134)
    Me.Img_Ok.Name = "Img_Ok"
    Me.Img_Ok.Size = New System.Drawing.Size(30, 24)
    Me.Img_Ok.TabIndex = 266
    Me.Img_Ok.TabStop = False
    Me.Img_Ok.Visible = False
    '
    'ImgUser
    '
    Me.ImgUser.Image = CType(resources.GetObject("ImgUser.Image"), System.Drawing.Image)
    Me.ImgUser.Location = New System.Drawing.Point(214, 260)
    Me.ImgUser.Name = "ImgUser"
    Me.ImgUser.Size = New System.Drawing.Size(50, 32)
    Me.ImgUser.TabIndex = 268
    Me.ImgUser.TabStop = False
    Me.ImgUser.Visible = False
    '
    'Zamestnanci_Seznam
    '
    Me.Controls.Add(Me.ImgUser)
    Me.Controls.Add(Me.Grd)
    Me.Controls.Add(Me.Img_Ok)
    Me.Controls.Add(Me.Img_Make)
    Me.Name = "Zamestnanci_Seznam"
    Me.Size = New System.Drawing.Size(582, 414)
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
#End Region

End Class
