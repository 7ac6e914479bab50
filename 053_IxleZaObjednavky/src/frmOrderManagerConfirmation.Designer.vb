<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderManagerConfirmation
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
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("pocet")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CI1")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CI2")
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CI3")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Skupina")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("pocet")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CI1")
        Dim UltraListViewSubItemColumn10 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CI2")
        Dim UltraListViewSubItemColumn11 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("CI3")
        Dim UltraListViewSubItemColumn12 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Skupina")
        Me.lstOrders = New Ixleza.Controls.IListView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkOpenOrders = New Ixleza.Controls.IStandardCheckBox
        Me.btnFilterBrands_UnCheckAll = New Ixleza.Controls.IStandardButton
        Me.btnFilterBrands_CheckAll = New Ixleza.Controls.IStandardButton
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton
        Me.lstOrdersStock = New Ixleza.Controls.IListView
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        CType(Me.lstOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkOpenOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstOrdersStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstOrders
        '
        Me.lstOrders.AutoTranslate = True
        Me.lstOrders.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstOrders.Location = New System.Drawing.Point(0, 165)
        Me.lstOrders.MainColumn.Key = "nazev"
        Me.lstOrders.MainColumn.Text = "Dodavatel"
        Me.lstOrders.MainColumn.VisiblePositionInDetailsView = CType(1, Short)
        Me.lstOrders.MainColumn.Width = 140
        Me.lstOrders.Name = "lstOrders"
        Me.lstOrders.Size = New System.Drawing.Size(691, 334)
        UltraListViewSubItemColumn1.Key = "pocet"
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance2
        UltraListViewSubItemColumn1.Text = "Položky"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = CType(6, Short)
        UltraListViewSubItemColumn1.Width = 45
        UltraListViewSubItemColumn2.Key = "Zkratka"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = CType(0, Short)
        UltraListViewSubItemColumn2.Width = 55
        UltraListViewSubItemColumn3.Key = "CI1"
        UltraListViewSubItemColumn3.Text = "Objednávka"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = CType(2, Short)
        UltraListViewSubItemColumn3.Width = 50
        UltraListViewSubItemColumn4.Key = "CI2"
        UltraListViewSubItemColumn4.Text = "Pobočka"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = CType(3, Short)
        UltraListViewSubItemColumn4.Width = 50
        UltraListViewSubItemColumn5.Key = "CI3"
        UltraListViewSubItemColumn5.Text = "Depo"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = CType(4, Short)
        UltraListViewSubItemColumn5.Width = 50
        UltraListViewSubItemColumn6.Key = "Skupina"
        UltraListViewSubItemColumn6.Text = "Skupina"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = CType(5, Short)
        UltraListViewSubItemColumn6.Width = 50
        Me.lstOrders.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6})
        Me.lstOrders.TabIndex = 18
        Me.lstOrders.Text = "UltraListView1"
        Me.lstOrders.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstOrders.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstOrders.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstOrders.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstOrders.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.chkOpenOrders)
        Me.Panel1.Controls.Add(Me.btnFilterBrands_UnCheckAll)
        Me.Panel1.Controls.Add(Me.btnFilterBrands_CheckAll)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.UltraButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 499)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(691, 44)
        Me.Panel1.TabIndex = 372
        '
        'chkOpenOrders
        '
        Me.chkOpenOrders.AutoTranslate = True
        Me.chkOpenOrders.Checked = True
        Me.chkOpenOrders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpenOrders.Location = New System.Drawing.Point(92, 12)
        Me.chkOpenOrders.Name = "chkOpenOrders"
        Me.chkOpenOrders.Size = New System.Drawing.Size(190, 22)
        Me.chkOpenOrders.TabIndex = 378
        Me.chkOpenOrders.Text = "Otevřít vytvořené objednávky"
        '
        'btnFilterBrands_UnCheckAll
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_UnCheckAll.Appearance = Appearance5
        Me.btnFilterBrands_UnCheckAll.AutoTranslate = True
        Me.btnFilterBrands_UnCheckAll.Location = New System.Drawing.Point(35, 10)
        Me.btnFilterBrands_UnCheckAll.Name = "btnFilterBrands_UnCheckAll"
        Me.btnFilterBrands_UnCheckAll.Size = New System.Drawing.Size(25, 24)
        Me.btnFilterBrands_UnCheckAll.TabIndex = 377
        Me.btnFilterBrands_UnCheckAll.Text = "-"
        '
        'btnFilterBrands_CheckAll
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_CheckAll.Appearance = Appearance1
        Me.btnFilterBrands_CheckAll.AutoTranslate = True
        Me.btnFilterBrands_CheckAll.Location = New System.Drawing.Point(10, 10)
        Me.btnFilterBrands_CheckAll.Name = "btnFilterBrands_CheckAll"
        Me.btnFilterBrands_CheckAll.Size = New System.Drawing.Size(25, 24)
        Me.btnFilterBrands_CheckAll.TabIndex = 376
        Me.btnFilterBrands_CheckAll.Text = "+"
        '
        'UltraLabel2
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(691, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(609, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 287
        Me.BtnCancel.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(531, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 285
        Me.BtnOK.Text = "OK"
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.ImageSize = New System.Drawing.Size(12, 12)
        Me.UltraButton1.Location = New System.Drawing.Point(-367, 10)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(72, 25)
        Me.UltraButton1.TabIndex = 375
        Me.UltraButton1.Text = "cena"
        '
        'lstOrdersStock
        '
        Me.lstOrdersStock.AutoTranslate = True
        Me.lstOrdersStock.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstOrdersStock.Dock = System.Windows.Forms.DockStyle.Top
        Me.lstOrdersStock.Location = New System.Drawing.Point(0, 0)
        Me.lstOrdersStock.MainColumn.Key = "nazev"
        Me.lstOrdersStock.MainColumn.Text = "Středisko/sklad"
        Me.lstOrdersStock.MainColumn.VisiblePositionInDetailsView = CType(1, Short)
        Me.lstOrdersStock.Name = "lstOrdersStock"
        Me.lstOrdersStock.Size = New System.Drawing.Size(691, 159)
        UltraListViewSubItemColumn7.Key = "pocet"
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn7.SubItemAppearance = Appearance6
        UltraListViewSubItemColumn7.Text = "Položky"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = CType(6, Short)
        UltraListViewSubItemColumn7.Width = 45
        UltraListViewSubItemColumn8.Key = "Zkratka"
        UltraListViewSubItemColumn8.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn8.VisiblePositionInDetailsView = CType(0, Short)
        UltraListViewSubItemColumn8.Width = 55
        UltraListViewSubItemColumn9.Key = "CI1"
        UltraListViewSubItemColumn9.Text = "Objednávka"
        UltraListViewSubItemColumn9.VisiblePositionInDetailsView = CType(2, Short)
        UltraListViewSubItemColumn9.Width = 50
        UltraListViewSubItemColumn10.Key = "CI2"
        UltraListViewSubItemColumn10.Text = "Pobočka"
        UltraListViewSubItemColumn10.VisiblePositionInDetailsView = CType(3, Short)
        UltraListViewSubItemColumn10.Width = 50
        UltraListViewSubItemColumn11.Key = "CI3"
        UltraListViewSubItemColumn11.Text = "Depo"
        UltraListViewSubItemColumn11.VisiblePositionInDetailsView = CType(4, Short)
        UltraListViewSubItemColumn11.Width = 50
        UltraListViewSubItemColumn12.Key = "Skupina"
        UltraListViewSubItemColumn12.Text = "Skupina"
        UltraListViewSubItemColumn12.VisiblePositionInDetailsView = CType(5, Short)
        UltraListViewSubItemColumn12.Width = 50
        Me.lstOrdersStock.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn7, UltraListViewSubItemColumn8, UltraListViewSubItemColumn9, UltraListViewSubItemColumn10, UltraListViewSubItemColumn11, UltraListViewSubItemColumn12})
        Me.lstOrdersStock.TabIndex = 373
        Me.lstOrdersStock.Text = "lstOrdersStock"
        Me.lstOrdersStock.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstOrdersStock.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstOrdersStock.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstOrdersStock.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstOrdersStock.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraSplitter1.Location = New System.Drawing.Point(0, 159)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 176
        Me.UltraSplitter1.Size = New System.Drawing.Size(691, 6)
        Me.UltraSplitter1.TabIndex = 374
        '
        'frmOrderManagerConfirmation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(691, 543)
        Me.Controls.Add(Me.lstOrders)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.lstOrdersStock)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmOrderManagerConfirmation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vytvoření objednávek"
        CType(Me.lstOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkOpenOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstOrdersStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstOrders As Ixleza.Controls.IListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnFilterBrands_UnCheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterBrands_CheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents chkOpenOrders As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lstOrdersStock As Ixleza.Controls.IListView
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter

End Class
