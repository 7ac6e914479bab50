<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfirmEmailInfo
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
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("email")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Jazyk")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfirmEmailInfo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSend = New Ixleza.Controls.IFormButton()
        Me.btnCancelSend = New Ixleza.Controls.IFormButton()
        Me.btnOriginal = New Ixleza.Controls.IFormButton()
        Me.chkSaveSetting = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.btnRemoveAll = New Ixleza.Controls.IFormButton()
        Me.btnAddAll = New Ixleza.Controls.IFormButton()
        Me.pnFilterBrands = New System.Windows.Forms.Panel()
        Me.lstUsers = New Ixleza.Controls.IListView()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1.SuspendLayout()
        CType(Me.chkSaveSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFilterBrands.SuspendLayout()
        CType(Me.lstUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.btnSend)
        Me.Panel1.Controls.Add(Me.btnCancelSend)
        Me.Panel1.Controls.Add(Me.btnOriginal)
        Me.Panel1.Controls.Add(Me.chkSaveSetting)
        Me.Panel1.Controls.Add(Me.btnRemoveAll)
        Me.Panel1.Controls.Add(Me.btnAddAll)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 563)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 49)
        Me.Panel1.TabIndex = 83
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.AutoTranslate = True
        Me.btnSend.BackColor = System.Drawing.Color.Transparent
        Me.btnSend.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office12
        Me.btnSend.Image = Nothing
        Me.btnSend.Location = New System.Drawing.Point(390, 11)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(88, 28)
        Me.btnSend.TabIndex = 14
        Me.btnSend.Text = "Odeslat"
        '
        'btnCancelSend
        '
        Me.btnCancelSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelSend.AutoTranslate = True
        Me.btnCancelSend.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelSend.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office12
        Me.btnCancelSend.Image = Nothing
        Me.btnCancelSend.Location = New System.Drawing.Point(484, 11)
        Me.btnCancelSend.Name = "btnCancelSend"
        Me.btnCancelSend.Size = New System.Drawing.Size(88, 28)
        Me.btnCancelSend.TabIndex = 13
        Me.btnCancelSend.Text = "Neodesílat"
        '
        'btnOriginal
        '
        Me.btnOriginal.AutoTranslate = True
        Me.btnOriginal.BackColor = System.Drawing.Color.Transparent
        Me.btnOriginal.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office12
        Me.btnOriginal.Enabled = False
        Me.btnOriginal.Image = Nothing
        Me.btnOriginal.Location = New System.Drawing.Point(82, 11)
        Me.btnOriginal.Name = "btnOriginal"
        Me.btnOriginal.Size = New System.Drawing.Size(88, 28)
        Me.btnOriginal.TabIndex = 12
        Me.btnOriginal.Text = "Původní"
        '
        'chkSaveSetting
        '
        Me.chkSaveSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSaveSetting.Location = New System.Drawing.Point(189, 11)
        Me.chkSaveSetting.Name = "chkSaveSetting"
        Me.chkSaveSetting.Size = New System.Drawing.Size(195, 28)
        Me.chkSaveSetting.TabIndex = 4
        Me.chkSaveSetting.Text = "Uložit nastavení příjemců"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AutoTranslate = True
        Me.btnRemoveAll.BackColor = System.Drawing.Color.Transparent
        Me.btnRemoveAll.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office12
        Me.btnRemoveAll.Image = Nothing
        Me.btnRemoveAll.Location = New System.Drawing.Point(47, 11)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(29, 28)
        Me.btnRemoveAll.TabIndex = 11
        Me.btnRemoveAll.Text = "-"
        '
        'btnAddAll
        '
        Me.btnAddAll.AutoTranslate = True
        Me.btnAddAll.BackColor = System.Drawing.Color.Transparent
        Me.btnAddAll.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office12
        Me.btnAddAll.Image = Nothing
        Me.btnAddAll.Location = New System.Drawing.Point(12, 11)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(29, 28)
        Me.btnAddAll.TabIndex = 10
        Me.btnAddAll.Text = "+"
        '
        'pnFilterBrands
        '
        Me.pnFilterBrands.BackColor = System.Drawing.Color.White
        Me.pnFilterBrands.Controls.Add(Me.lstUsers)
        Me.pnFilterBrands.Controls.Add(Me.IFormMainBar1)
        Me.pnFilterBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnFilterBrands.Location = New System.Drawing.Point(0, 0)
        Me.pnFilterBrands.Name = "pnFilterBrands"
        Me.pnFilterBrands.Size = New System.Drawing.Size(584, 563)
        Me.pnFilterBrands.TabIndex = 84
        '
        'lstUsers
        '
        Me.lstUsers.AutoTranslate = True
        Me.lstUsers.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstUsers.Location = New System.Drawing.Point(0, 35)
        Me.lstUsers.MainColumn.Sorting = Infragistics.Win.UltraWinListView.Sorting.Ascending
        Me.lstUsers.MainColumn.Text = "Uživatel"
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.Size = New System.Drawing.Size(584, 528)
        UltraListViewSubItemColumn1.Key = "email"
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Appearance4.TextHAlignAsString = "Left"
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance4
        UltraListViewSubItemColumn1.Text = "Emailová adresa"
        UltraListViewSubItemColumn1.Width = 250
        Appearance2.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn2.HeaderAppearance = Appearance2
        UltraListViewSubItemColumn2.Key = "Jazyk"
        Appearance6.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn2.SubItemAppearance = Appearance6
        UltraListViewSubItemColumn2.Width = 40
        Me.lstUsers.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2})
        Me.lstUsers.TabIndex = 17
        Me.lstUsers.Text = "UltraListView1"
        Me.lstUsers.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstUsers.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstUsers.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstUsers.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstUsers.ViewSettingsDetails.FullRowSelect = True
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 5, 25, 14, 57, 54, 682)
        Me.IFormMainBar1.DateTo = New Date(2016, 5, 25, 14, 57, 54, 682)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.OptionsToolsFilter
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(584, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ThisWeek
        Me.IFormMainBar1.TabIndex = 19
        Me.IFormMainBar1.Text = "Informovat emailem"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'frmConfirmEmailInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 612)
        Me.Controls.Add(Me.pnFilterBrands)
        Me.Controls.Add(Me.Panel1)
        Me.MinimumSize = New System.Drawing.Size(550, 500)
        Me.Name = "frmConfirmEmailInfo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informovat emailem"
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkSaveSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFilterBrands.ResumeLayout(False)
        CType(Me.lstUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnFilterBrands As System.Windows.Forms.Panel
    Friend WithEvents lstUsers As Ixleza.Controls.IListView
    Friend WithEvents chkSaveSetting As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents btnSend As Ixleza.Controls.IFormButton
    Friend WithEvents btnCancelSend As Ixleza.Controls.IFormButton
    Friend WithEvents btnOriginal As Ixleza.Controls.IFormButton
    Friend WithEvents btnRemoveAll As Ixleza.Controls.IFormButton
    Friend WithEvents btnAddAll As Ixleza.Controls.IFormButton
End Class
