<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDashBoard
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTileSettingsAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTilePanel1 = New Infragistics.Win.Misc.UltraTilePanel()
        Me.UltraTile1 = New Infragistics.Win.Misc.UltraTile()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.UltraTilePanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTilePanel1.SuspendLayout()
        Me.UltraTile1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTilePanel1
        '
        Me.UltraTilePanel1.AnimationsEnabled = False
        Appearance1.BackColor = System.Drawing.Color.White
        Me.UltraTilePanel1.Appearance = Appearance1
        Me.UltraTilePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTilePanel1.LargeTilePosition = Infragistics.Win.Misc.LargeTilePosition.Bottom
        Me.UltraTilePanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTilePanel1.MaximumColumns = 3
        Me.UltraTilePanel1.MaximumVisibleLargeTiles = 2
        Me.UltraTilePanel1.MinimumSize = New System.Drawing.Size(270, 0)
        Me.UltraTilePanel1.MinimumTileSize = New System.Drawing.Size(250, 150)
        Me.UltraTilePanel1.Name = "UltraTilePanel1"
        Me.UltraTilePanel1.NormalModeDimensions = New System.Drawing.Size(1, 1)
        Me.UltraTilePanel1.Size = New System.Drawing.Size(950, 525)
        Me.UltraTilePanel1.TabIndex = 12
        Me.UltraTilePanel1.Tiles.Add(Me.UltraTile1)
        UltraTileSettingsAppearance1.BorderColor = System.Drawing.Color.LightGray
        UltraTileSettingsAppearance1.TextHAlignAsString = "Left"
        UltraTileSettingsAppearance1.TextVAlignAsString = "Middle"
        Me.UltraTilePanel1.TileSettings.Appearance = UltraTileSettingsAppearance1
        Me.UltraTilePanel1.TileSettings.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.Color.Gray
        Appearance2.BackColor2 = System.Drawing.Color.LightGray
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance2.BorderColor = System.Drawing.Color.Gray
        Appearance2.Cursor = System.Windows.Forms.Cursors.SizeAll
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.SizeInPoints = 7.0!
        Appearance2.ForeColor = System.Drawing.Color.Transparent
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraTilePanel1.TileSettings.HeaderAppearance = Appearance2
        Me.UltraTilePanel1.TileSettings.HeaderExtent = 10
        Me.UltraTilePanel1.TileSettings.HeaderPosition = Infragistics.Win.Misc.TileHeaderPosition.Left
        Me.UltraTilePanel1.TileSettings.ShowCloseButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTilePanel1.TileSettings.ShowStateChangeButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTilePanel1.TileSettings.ShowTileShadow = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTile1
        '
        Me.UltraTile1.Caption = "Panel3"
        Me.UltraTile1.Control = Me.Panel3
        Me.UltraTile1.Controls.Add(Me.Panel3)
        Me.UltraTile1.Name = "UltraTile1"
        Me.UltraTile1.PositionInNormalMode = New System.Drawing.Point(0, 0)
        Me.UltraTile1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(928, 493)
        Me.Panel3.TabIndex = 0
        '
        'ctlDashBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraTilePanel1)
        Me.Name = "ctlDashBoard"
        Me.Size = New System.Drawing.Size(950, 525)
        CType(Me.UltraTilePanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTilePanel1.ResumeLayout(False)
        Me.UltraTile1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UltraTilePanel1 As Infragistics.Win.Misc.UltraTilePanel
    Friend WithEvents UltraTile1 As Infragistics.Win.Misc.UltraTile
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

End Class
