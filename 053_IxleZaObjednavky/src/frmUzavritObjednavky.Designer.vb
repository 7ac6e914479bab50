<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUzavritObjednavky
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
        Dim ColumnHeader1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Datum")
        Dim ColumnHeader2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Polozky")
        Dim ColumnHeader3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stredisko")
        Dim ColumnHeader4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Skupina")
        Dim ColumnHeader5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Poznamka")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUzavritObjednavky))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lstOrdersStock = New Ixleza.Controls.IListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkVyrizeno = New Ixleza.Controls.IStandardCheckBox()
        Me.btnFilterBrands_UnCheckAll = New Ixleza.Controls.IStandardButton()
        Me.btnFilterBrands_CheckAll = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label29 = New Ixleza.Controls.ILabel()
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor()
        Me.TxtCisloDokladu = New Ixleza.Controls.ITextEditor()
        Me.ChkCiziMena = New Ixleza.Controls.IStandardCheckBox()
        Me.CboMena1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSlevaProc = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.ChkBezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.DT_Vystaveni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.lblDodavatel = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.chkVsechnaStrediska = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nmProcenta = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.chkPriplatky = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPredTerminem = New Ixleza.Controls.IStandardCheckBox()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.lstOrdersStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkVyrizeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVsechnaStrediska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPredTerminem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstOrdersStock
        '
        Me.lstOrdersStock.AutoTranslate = True
        Me.lstOrdersStock.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstOrdersStock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lstOrdersStock.Location = New System.Drawing.Point(0, 323)
        Me.lstOrdersStock.MainColumn.Key = "Cislo"
        Me.lstOrdersStock.MainColumn.Text = "Objednávka"
        Me.lstOrdersStock.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstOrdersStock.MainColumn.Width = 80
        Me.lstOrdersStock.Name = "lstOrdersStock"
        Me.lstOrdersStock.Size = New System.Drawing.Size(669, 245)
        ColumnHeader1.Key = "Datum"
        ColumnHeader1.Text = "Datum vytvoření"
        ColumnHeader1.VisiblePositionInDetailsView = 1
        ColumnHeader1.Width = 80
        ColumnHeader2.Key = "Polozky"
        ColumnHeader2.Text = "Položky"
        ColumnHeader2.VisiblePositionInDetailsView = 2
        ColumnHeader3.Key = "Stredisko"
        ColumnHeader3.Text = "Středisko"
        ColumnHeader3.VisiblePositionInDetailsView = 3
        ColumnHeader4.Key = "Skupina"
        ColumnHeader4.Text = "Skupina"
        ColumnHeader4.VisiblePositionInDetailsView = 4
        ColumnHeader5.Key = "Poznamka"
        ColumnHeader5.Text = "Poznámka"
        ColumnHeader5.VisiblePositionInDetailsView = 5
        Me.lstOrdersStock.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {ColumnHeader1, ColumnHeader2, ColumnHeader3, ColumnHeader4, ColumnHeader5})
        Me.lstOrdersStock.TabIndex = 375
        Me.lstOrdersStock.Text = "lstOrders"
        Me.lstOrdersStock.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstOrdersStock.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstOrdersStock.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstOrdersStock.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstOrdersStock.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.UltraButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 568)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(669, 44)
        Me.Panel1.TabIndex = 374
        '
        'chkVyrizeno
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.chkVyrizeno.Appearance = Appearance3
        Me.chkVyrizeno.AutoTranslate = True
        Me.chkVyrizeno.BackColor = System.Drawing.Color.Transparent
        Me.chkVyrizeno.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVyrizeno.Checked = True
        Me.chkVyrizeno.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVyrizeno.Location = New System.Drawing.Point(195, 285)
        Me.chkVyrizeno.Name = "chkVyrizeno"
        Me.chkVyrizeno.Size = New System.Drawing.Size(340, 24)
        Me.chkVyrizeno.TabIndex = 395
        Me.chkVyrizeno.Tag = ""
        Me.chkVyrizeno.Text = "Označit objednávky jako uzavřené"
        '
        'btnFilterBrands_UnCheckAll
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_UnCheckAll.Appearance = Appearance4
        Me.btnFilterBrands_UnCheckAll.AutoTranslate = True
        Me.btnFilterBrands_UnCheckAll.Location = New System.Drawing.Point(31, 292)
        Me.btnFilterBrands_UnCheckAll.Name = "btnFilterBrands_UnCheckAll"
        Me.btnFilterBrands_UnCheckAll.Size = New System.Drawing.Size(25, 24)
        Me.btnFilterBrands_UnCheckAll.TabIndex = 377
        Me.btnFilterBrands_UnCheckAll.Text = "-"
        '
        'btnFilterBrands_CheckAll
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 10.0!
        Me.btnFilterBrands_CheckAll.Appearance = Appearance5
        Me.btnFilterBrands_CheckAll.AutoTranslate = True
        Me.btnFilterBrands_CheckAll.Location = New System.Drawing.Point(6, 292)
        Me.btnFilterBrands_CheckAll.Name = "btnFilterBrands_CheckAll"
        Me.btnFilterBrands_CheckAll.Size = New System.Drawing.Size(25, 24)
        Me.btnFilterBrands_CheckAll.TabIndex = 376
        Me.btnFilterBrands_CheckAll.Text = "+"
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(669, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(587, 10)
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
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(509, 10)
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
        Me.UltraButton1.Location = New System.Drawing.Point(-389, 10)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(72, 25)
        Me.UltraButton1.TabIndex = 375
        Me.UltraButton1.Text = "cena"
        '
        'CboStredisko
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.CboStredisko.Appearance = Appearance7
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboStredisko.Location = New System.Drawing.Point(195, 85)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(388, 19)
        Me.CboStredisko.TabIndex = 381
        '
        'Label29
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label29.Appearance = Appearance8
        Me.Label29.AutoTranslate = True
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(75, 85)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(118, 18)
        Me.Label29.TabIndex = 404
        Me.Label29.Tag = ""
        Me.Label29.Text = "Středisko:"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance9
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.FormatString = "##0.000000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(329, 150)
        Me.nm_Kurz.MaskInput = "nnnn.nnnnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(86, 19)
        Me.nm_Kurz.TabIndex = 391
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtCisloDokladu
        '
        Me.TxtCisloDokladu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.TxtCisloDokladu.Appearance = Appearance10
        Me.TxtCisloDokladu.AutoTranslate = True
        Me.TxtCisloDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCisloDokladu.Location = New System.Drawing.Point(195, 129)
        Me.TxtCisloDokladu.Name = "TxtCisloDokladu"
        Me.TxtCisloDokladu.Size = New System.Drawing.Size(220, 19)
        Me.TxtCisloDokladu.TabIndex = 389
        Me.TxtCisloDokladu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkCiziMena
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ChkCiziMena.Appearance = Appearance11
        Me.ChkCiziMena.AutoTranslate = True
        Me.ChkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.ChkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCiziMena.Location = New System.Drawing.Point(31, 150)
        Me.ChkCiziMena.Name = "ChkCiziMena"
        Me.ChkCiziMena.Size = New System.Drawing.Size(158, 19)
        Me.ChkCiziMena.TabIndex = 396
        Me.ChkCiziMena.Tag = ""
        Me.ChkCiziMena.Text = "Doklad v cizí měně:"
        '
        'CboMena1
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.CboMena1.Appearance = Appearance2
        Me.CboMena1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboMena1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena1.Location = New System.Drawing.Point(195, 150)
        Me.CboMena1.Name = "CboMena1"
        Me.CboMena1.Size = New System.Drawing.Size(86, 19)
        Me.CboMena1.TabIndex = 390
        Me.CboMena1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance6
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(283, 150)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(44, 18)
        Me.lblSlevaProc.TabIndex = 395
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Kurz:"
        '
        'Label5
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance12
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(75, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 19)
        Me.Label5.TabIndex = 402
        Me.Label5.Tag = ""
        Me.Label5.Text = "Číslo dokladu:"
        '
        'ChkBezDPH
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ChkBezDPH.Appearance = Appearance13
        Me.ChkBezDPH.AutoTranslate = True
        Me.ChkBezDPH.BackColor = System.Drawing.Color.Transparent
        Me.ChkBezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBezDPH.Location = New System.Drawing.Point(421, 150)
        Me.ChkBezDPH.Name = "ChkBezDPH"
        Me.ChkBezDPH.Size = New System.Drawing.Size(162, 19)
        Me.ChkBezDPH.TabIndex = 394
        Me.ChkBezDPH.Tag = ""
        Me.ChkBezDPH.Text = "Doklad bez DPH"
        '
        'Label1
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance14
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(31, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(162, 21)
        Me.Label1.TabIndex = 401
        Me.Label1.Tag = ""
        Me.Label1.Text = "Datum vystavení:"
        '
        'DT_Vystaveni
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.DT_Vystaveni.Appearance = Appearance15
        Me.DT_Vystaveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Vystaveni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_Vystaveni.DateButtons.Add(DateButton3)
        Me.DT_Vystaveni.Location = New System.Drawing.Point(195, 106)
        Me.DT_Vystaveni.Name = "DT_Vystaveni"
        Me.DT_Vystaveni.NonAutoSizeHeight = 23
        Me.DT_Vystaveni.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vystaveni.TabIndex = 385
        Me.DT_Vystaveni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Vystaveni.Value = resources.GetObject("DT_Vystaveni.Value")
        '
        'UltraLabel1
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance16
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(75, 61)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel1.TabIndex = 412
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Dodavatel:"
        '
        'lblDodavatel
        '
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = Appearance21
        Me.lblDodavatel.AutoTranslate = True
        Me.lblDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDodavatel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDodavatel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDodavatel.Location = New System.Drawing.Point(195, 61)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDodavatel.Size = New System.Drawing.Size(388, 18)
        Me.lblDodavatel.TabIndex = 413
        Me.lblDodavatel.Tag = ""
        Me.lblDodavatel.Text = "---"
        '
        'UltraLabel7
        '
        Appearance17.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance17
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 322)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(669, 1)
        Me.UltraLabel7.TabIndex = 410
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkVsechnaStrediska
        '
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.chkVsechnaStrediska.Appearance = Appearance18
        Me.chkVsechnaStrediska.AutoTranslate = True
        Me.chkVsechnaStrediska.BackColor = System.Drawing.Color.Transparent
        Me.chkVsechnaStrediska.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVsechnaStrediska.Location = New System.Drawing.Point(195, 236)
        Me.chkVsechnaStrediska.Name = "chkVsechnaStrediska"
        Me.chkVsechnaStrediska.Size = New System.Drawing.Size(388, 24)
        Me.chkVsechnaStrediska.TabIndex = 414
        Me.chkVsechnaStrediska.Tag = ""
        Me.chkVsechnaStrediska.Text = "Zobrazit objednávky všech středisek"
        '
        'UltraLabel3
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance19
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(283, 172)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(57, 19)
        Me.UltraLabel3.TabIndex = 532
        Me.UltraLabel3.Text = "%"
        '
        'nmProcenta
        '
        Me.nmProcenta.AcceptNegative = False
        Me.nmProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.nmProcenta.FormatString = "## ### ##0.00"
        Me.nmProcenta.IsCurrencyEditor = False
        Me.nmProcenta.Location = New System.Drawing.Point(195, 172)
        Me.nmProcenta.MaskInput = "-nn.nn"
        Me.nmProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmProcenta.Name = "nmProcenta"
        Me.nmProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmProcenta.Size = New System.Drawing.Size(86, 19)
        Me.nmProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmProcenta.TabIndex = 533
        Me.nmProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmProcenta.TabStop = False
        '
        'UltraLabel4
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance20
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 172)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(179, 19)
        Me.UltraLabel4.TabIndex = 534
        Me.UltraLabel4.Text = "Připočítat procento:"
        '
        'chkPriplatky
        '
        Me.chkPriplatky.AutoTranslate = True
        Me.chkPriplatky.Location = New System.Drawing.Point(195, 196)
        Me.chkPriplatky.Name = "chkPriplatky"
        Me.chkPriplatky.Size = New System.Drawing.Size(357, 24)
        Me.chkPriplatky.TabIndex = 535
        Me.chkPriplatky.Text = "Automaticky přidat vázané položky (zboží)"
        '
        'chkPredTerminem
        '
        Me.chkPredTerminem.AutoTranslate = True
        Me.chkPredTerminem.Location = New System.Drawing.Point(195, 259)
        Me.chkPredTerminem.Name = "chkPredTerminem"
        Me.chkPredTerminem.Size = New System.Drawing.Size(388, 24)
        Me.chkPredTerminem.TabIndex = 536
        Me.chkPredTerminem.Text = "Zobrazit objednávky před termínem dodání"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Dodací list z objednávek"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_241
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(669, 42)
        Me.ICaptionEditForm1.TabIndex = 537
        '
        'frmUzavritObjednavky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(669, 612)
        Me.Controls.Add(Me.btnFilterBrands_UnCheckAll)
        Me.Controls.Add(Me.btnFilterBrands_CheckAll)
        Me.Controls.Add(Me.chkVyrizeno)
        Me.Controls.Add(Me.chkPredTerminem)
        Me.Controls.Add(Me.chkPriplatky)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.nmProcenta)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.chkVsechnaStrediska)
        Me.Controls.Add(Me.lblDodavatel)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraLabel7)
        Me.Controls.Add(Me.CboStredisko)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.nm_Kurz)
        Me.Controls.Add(Me.TxtCisloDokladu)
        Me.Controls.Add(Me.ChkCiziMena)
        Me.Controls.Add(Me.CboMena1)
        Me.Controls.Add(Me.lblSlevaProc)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ChkBezDPH)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DT_Vystaveni)
        Me.Controls.Add(Me.lstOrdersStock)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUzavritObjednavky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Uzavření objednávek"
        CType(Me.lstOrdersStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkVyrizeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Vystaveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVsechnaStrediska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPredTerminem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstOrdersStock As Ixleza.Controls.IListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnFilterBrands_UnCheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFilterBrands_CheckAll As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label29 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Public WithEvents TxtCisloDokladu As Ixleza.Controls.ITextEditor
    Friend WithEvents ChkCiziMena As Ixleza.Controls.IStandardCheckBox
    Public WithEvents CboMena1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents ChkBezDPH As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkVyrizeno As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents lblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents chkVsechnaStrediska As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmProcenta As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents chkPriplatky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPredTerminem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
