<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockItem
    Inherits Ixleza.Controls.IForm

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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlStockItemMovementsHistory1 = New IxleZa.Statistiky.ctlStockItemMovementsHistory
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlStockItemPriceHistoryChart1 = New IxleZa.Statistiky.ctlStockItemPriceHistoryChart
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CtlStockItemsPriceHistory1 = New IxleZa.Statistiky.ctlStockItemsPriceHistory
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblSklad = New Ixleza.Controls.ILabelEmboss
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.CtlStockItemMovementsHistory1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 40)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(925, 452)
        '
        'CtlStockItemMovementsHistory1
        '
        Me.CtlStockItemMovementsHistory1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlStockItemMovementsHistory1.Location = New System.Drawing.Point(0, 0)
        Me.CtlStockItemMovementsHistory1.Name = "CtlStockItemMovementsHistory1"
        Me.CtlStockItemMovementsHistory1.Size = New System.Drawing.Size(925, 452)
        Me.CtlStockItemMovementsHistory1.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlStockItemPriceHistoryChart1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(925, 452)
        '
        'CtlStockItemPriceHistoryChart1
        '
        Me.CtlStockItemPriceHistoryChart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlStockItemPriceHistoryChart1.Location = New System.Drawing.Point(0, 0)
        Me.CtlStockItemPriceHistoryChart1.Name = "CtlStockItemPriceHistoryChart1"
        Me.CtlStockItemPriceHistoryChart1.Size = New System.Drawing.Size(925, 452)
        Me.CtlStockItemPriceHistoryChart1.TabIndex = 0
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(925, 452)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.CtlStockItemsPriceHistory1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(925, 452)
        Me.Panel2.TabIndex = 456
        '
        'CtlStockItemsPriceHistory1
        '
        Me.CtlStockItemsPriceHistory1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlStockItemsPriceHistory1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlStockItemsPriceHistory1.Location = New System.Drawing.Point(0, 0)
        Me.CtlStockItemsPriceHistory1.Name = "CtlStockItemsPriceHistory1"
        Me.CtlStockItemsPriceHistory1.Size = New System.Drawing.Size(925, 452)
        Me.CtlStockItemsPriceHistory1.TabIndex = 0
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(925, 452)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Skladová položka"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.chart
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(937, 42)
        Me.ICaptionEditForm1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.lblSklad)
        Me.Panel1.Controls.Add(Me.tbPhones_Customer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(937, 503)
        Me.Panel1.TabIndex = 1
        '
        'lblSklad
        '
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance1.TextHAlignAsString = "Right"
        Me.lblSklad.Appearance = Appearance1
        Me.lblSklad.Caption = "Název skladu"
        Me.lblSklad.EmbossColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSklad.EmbossMode = Ixleza.Controls.ILabelEmboss.EmbossModeList.Emboss
        Me.lblSklad.Location = New System.Drawing.Point(575, 9)
        Me.lblSklad.Name = "lblSklad"
        Me.lblSklad.Size = New System.Drawing.Size(335, 24)
        Me.lblSklad.TabIndex = 456
        Me.lblSklad.XOffset = 1.5!
        Me.lblSklad.YOffset = 1.5!
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "False"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.Appearance = Appearance3
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance4
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.tbPhones_Customer.SelectedTabAppearance = Appearance5
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(927, 493)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance6
        Me.tbPhones_Customer.TabIndex = 455
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 5
        UltraTab1.Key = "SellTrendChart"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "GRAF-Vývoj prodeje"
        UltraTab3.Key = "BuyPriceTrendChart"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "GRAF-Vývoj nákupních cen"
        UltraTab2.Key = "BuyPriceTrend"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Vývoj nákupních cen"
        UltraTab4.TabPage = Me.UltraTabSharedControlsPage4
        UltraTab4.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab3, UltraTab2, UltraTab4})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(925, 452)
        '
        'frmStockItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 545)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmStockItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Skladová položka"
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlStockItemMovementsHistory1 As IxleZa.Statistiky.ctlStockItemMovementsHistory
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CtlStockItemsPriceHistory1 As IxleZa.Statistiky.ctlStockItemsPriceHistory
    Friend WithEvents CtlStockItemPriceHistoryChart1 As IxleZa.Statistiky.ctlStockItemPriceHistoryChart
    Friend WithEvents lblSklad As Ixleza.Controls.ILabelEmboss
End Class
