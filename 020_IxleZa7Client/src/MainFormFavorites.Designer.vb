<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFormFavorites
    Inherits System.Windows.Forms.UserControl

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
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        UltraExplorerBarItem8 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Appearance4 = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        UltraExplorerBarGroup2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Appearance2 = New Infragistics.Win.Appearance
        Appearance3 = New Infragistics.Win.Appearance
        Appearance5 = New Infragistics.Win.Appearance
        Appearance6 = New Infragistics.Win.Appearance
        Appearance7 = New Infragistics.Win.Appearance
        Appearance8 = New Infragistics.Win.Appearance
        Appearance9 = New Infragistics.Win.Appearance
        Me.UBFav = New Ixleza.Controls.IExplorerBar
        Me.pnSplitterBorder = New System.Windows.Forms.Panel
        CType(Me.UBFav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UBFav
        '
        Me.UBFav.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.UBFav.Appearance = Appearance1
        Me.UBFav.AutoScrollStyle = Infragistics.Win.UltraWinExplorerBar.AutoScrollStyle.None
        Me.UBFav.AutoTranslate = False
        Me.UBFav.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UBFav.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Text = "Přijaté doklady"
        UltraExplorerBarItem2.Text = "New Item"
        UltraExplorerBarItem3.Text = "New Item"
        UltraExplorerBarItem4.Text = "New Item"
        Appearance4.ForeColor = System.Drawing.Color.DarkGray
        UltraExplorerBarItem8.Settings.AppearancesLarge.Appearance = Appearance4
        UltraExplorerBarItem8.Settings.Height = 1
        UltraExplorerBarItem8.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.SeparatorWithText
        UltraExplorerBarItem8.Text = "New Item"
        UltraExplorerBarItem5.Text = "New Item"
        UltraExplorerBarItem6.Text = "New Item"
        UltraExplorerBarItem7.Text = "New Item"
        UltraExplorerBarItem9.Text = "New Item"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem8, UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7, UltraExplorerBarItem9})
        UltraExplorerBarGroup1.Text = "Oblíbené"
        UltraExplorerBarGroup2.Text = "Spustit"
        Me.UBFav.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UBFav.GroupSettings.AppearancesLarge.NavigationOverflowButtonAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.UBFav.GroupSettings.AppearancesLarge.ScrollButtonAppearance = Appearance3
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.UBFav.GroupSettings.AppearancesLarge.ScrollButtonHotTrackAppearance = Appearance5
        Appearance6.FontData.BoldAsString = "True"
        Me.UBFav.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UBFav.GroupSettings.AppearancesSmall.NavigationOverflowButtonAppearance = Appearance7
        Me.UBFav.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.UBFav.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.UBFav.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.UBFav.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.UBFav.GroupSettings.ItemAreaInnerMargins.Top = 0
        Me.UBFav.GroupSettings.ItemAreaOuterMargins.Left = 0
        Me.UBFav.GroupSettings.ItemAreaOuterMargins.Right = 0
        Me.UBFav.GroupSettings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[True]
        Me.UBFav.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Appearance8.Image = My.Resources.Resources.Favorite_32_C
        Me.UBFav.ItemSettings.AppearancesSmall.Appearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Black
        Me.UBFav.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance9
        Me.UBFav.ItemSettings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UBFav.ItemSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UBFav.ItemSettings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.ForeColorHotTrack
        Me.UBFav.ItemSettings.MaxLines = 2
        Me.UBFav.ItemSettings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[True]
        Me.UBFav.Location = New System.Drawing.Point(0, 0)
        Me.UBFav.Margins.Bottom = 0
        Me.UBFav.Margins.Left = 0
        Me.UBFav.Margins.Right = 0
        Me.UBFav.Margins.Top = 0
        Me.UBFav.Name = "UBFav"
        Me.UBFav.ShowDefaultContextMenu = False
        Me.UBFav.Size = New System.Drawing.Size(110, 476)
        Me.UBFav.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane
        Me.UBFav.TabIndex = 430
        Me.UBFav.UseAppStyling = False
        Me.UBFav.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UBFav.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UBFav.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
        '
        'pnSplitterBorder
        '
        Me.pnSplitterBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.pnSplitterBorder.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnSplitterBorder.Location = New System.Drawing.Point(110, 0)
        Me.pnSplitterBorder.Name = "pnSplitterBorder"
        Me.pnSplitterBorder.Size = New System.Drawing.Size(1, 476)
        Me.pnSplitterBorder.TabIndex = 431
        '
        'MainFormFavorites
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.Controls.Add(Me.UBFav)
        Me.Controls.Add(Me.pnSplitterBorder)
        Me.Name = "MainFormFavorites"
        Me.Size = New System.Drawing.Size(111, 476)
        CType(Me.UBFav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UBFav As Ixleza.Controls.IExplorerBar
    Friend WithEvents pnSplitterBorder As System.Windows.Forms.Panel

End Class
