Partial Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_Skupiny))
        Dim mn_Vazby As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Vazby")
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim OpenSKS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSKS")
        Dim OpenSKS1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSKS")
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'Vlastnosti_Technicke1
        '
        Me.Vlastnosti_Technicke1.Location = New System.Drawing.Point(0, 0)
        Me.Vlastnosti_Technicke1.Name = "Vlastnosti_Technicke1"
        Me.Vlastnosti_Technicke1.Size = New System.Drawing.Size(1103, 339)
        Me.Vlastnosti_Technicke1.TabIndex = 0
        '
        'CtlEshopStructure1
        '
        Me.CtlEshopStructure1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlEshopStructure1.Location = New System.Drawing.Point(0, 0)
        Me.CtlEshopStructure1.Name = "CtlEshopStructure1"
        Me.CtlEshopStructure1.Size = New System.Drawing.Size(332, 339)
        Me.CtlEshopStructure1.TabIndex = 319
        Me.CtlEshopStructure1.ViewCheckboxes = True
        '
        'AX_VazbyTecDoc1
        '
        Me.AX_VazbyTecDoc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_VazbyTecDoc1.Location = New System.Drawing.Point(0, 0)
        Me.AX_VazbyTecDoc1.Name = "AX_VazbyTecDoc1"
        Me.AX_VazbyTecDoc1.Size = New System.Drawing.Size(1103, 339)
        Me.AX_VazbyTecDoc1.TabIndex = 0
        '
        'CtlVazaneProdukty1
        '
        Me.CtlVazaneProdukty1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVazaneProdukty1.Location = New System.Drawing.Point(0, 0)
        Me.CtlVazaneProdukty1.Name = "CtlVazaneProdukty1"
        Me.CtlVazaneProdukty1.Size = New System.Drawing.Size(1103, 339)
        Me.CtlVazaneProdukty1.TabIndex = 1
        '
        'Kusovnik1
        '
        Me.Kusovnik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Kusovnik1.Location = New System.Drawing.Point(0, 0)
        Me.Kusovnik1.Name = "Kusovnik1"
        Me.Kusovnik1.Size = New System.Drawing.Size(1103, 339)
        Me.Kusovnik1.TabIndex = 1
        Me.Kusovnik1.ViewTools = True
        '
        'CtlSkupinaEAN1
        '
        Me.CtlSkupinaEAN1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSkupinaEAN1.Location = New System.Drawing.Point(0, 64)
        Me.CtlSkupinaEAN1.Name = "CtlSkupinaEAN1"
        Me.CtlSkupinaEAN1.Size = New System.Drawing.Size(1103, 275)
        Me.CtlSkupinaEAN1.TabIndex = 1
        '
        'CtlOEList1
        '
        Me.CtlOEList1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlOEList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOEList1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOEList1.Name = "CtlOEList1"
        Me.CtlOEList1.Size = New System.Drawing.Size(1103, 339)
        Me.CtlOEList1.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel2
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance123.Image = My.Resources.Resources.Zastupce
        mn_Vazby.SharedPropsInternal.AppearancesSmall.Appearance = Appearance123
        mn_Vazby.SharedPropsInternal.Caption = "Vazby"
        mn_Vazby.SharedPropsInternal.Tag = "<LS:493#>"
        mn_Vazby.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {OpenSKS})
        Appearance124.Image = My.Resources.Resources.Zastupce
        OpenSKS1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance124
        OpenSKS1.SharedPropsInternal.Caption = "Skladová karta (skupina) (aktuální sklad)"
        OpenSKS1.SharedPropsInternal.Tag = "<LS:494#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mn_Vazby, OpenSKS1})
        '
        'Karta_Skupiny
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoTranslate = False
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1103, 692)
        Me.Controls.Add(Me.NButton1)
        Me.Controls.Add(Me.btnTecDoc)
        Me.Controls.Add(Me.Karta_Skupiny_Fill_Panel)
        Me.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(823, 550)
        Me.Name = "Karta_Skupiny"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Karta skupiny"
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.grdNahrady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        CType(Me.txtEshop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.UltraTabPageControl20.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.UltraTabPageControl22.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.UltraTabPageControl25.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.UltraTabPageControl26.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.nmSpotrebniDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZemePuvodu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCelniSazebnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Vaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIndivPredkontace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_SazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.nmQuantityMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_MJednotka_Nakupni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkIndicCenyExtra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseSystemName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSkrytEshop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPocitatCenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_MJednotka_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkVyrobniCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProdatJakoSadu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_MJednotka_Prodejni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMinOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chbIsInXmlFeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportCenikProdukty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportCenikSkupin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        CType(Me.nmBodovaHodnotaNakup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIndivBodovaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBodovaHodnotaDobropis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmBodovaHodnotaFaktura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKodZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Karta_Skupiny_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTVyprodej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVyprodej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductQuality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTNovinkaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNovinka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentifC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentifB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentifA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOECislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecDocBrandID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecDocBrand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTecDocNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUzamknoutTecDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.ICheckBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
