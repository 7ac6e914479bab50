<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddBonusProfile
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
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Pocet")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.nmValuPerPoint = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.chkMarze = New Ixleza.Controls.IStandardCheckBox
        Me.chkVyrobci = New Ixleza.Controls.IStandardCheckBox
        Me.lstBrands = New Ixleza.Controls.IListView
        Me.nmMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.nmValuPerPointReturn = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.dtFrom = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.dtTo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lblBodZakladniProdej = New Ixleza.Controls.ILabel
        Me.lblBodZakladniVraceni = New Ixleza.Controls.ILabel
        Me.Panel8.SuspendLayout()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmValuPerPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVyrobci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nmValuPerPointReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.BtnOK)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(5, 403)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(549, 44)
        Me.Panel8.TabIndex = 378
        '
        'UltraLabel6
        '
        Appearance20.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance20.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel6.Appearance = Appearance20
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(549, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(467, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 3
        Me.BtnStorno.Tag = "<LS:668#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance24
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(389, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Tag = "<LS:667#>"
        Me.BtnOK.Text = "Uložit"
        '
        'txtNazev
        '
        Me.txtNazev.Location = New System.Drawing.Point(8, 8)
        Me.txtNazev.MaxLength = 50
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.NullText = "(zadejte název profilu)"
        Appearance11.ForeColor = System.Drawing.Color.DarkGray
        Me.txtNazev.NullTextAppearance = Appearance11
        Me.txtNazev.Size = New System.Drawing.Size(531, 21)
        Me.txtNazev.TabIndex = 379
        '
        'nmValuPerPoint
        '
        Me.nmValuPerPoint.FormatString = "#0.00"
        Me.nmValuPerPoint.Location = New System.Drawing.Point(271, 81)
        Me.nmValuPerPoint.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmValuPerPoint.MaskInput = "nnnnnn.nn"
        Me.nmValuPerPoint.MinValue = 0
        Me.nmValuPerPoint.Name = "nmValuPerPoint"
        Me.nmValuPerPoint.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmValuPerPoint.Size = New System.Drawing.Size(100, 21)
        Me.nmValuPerPoint.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmValuPerPoint.TabIndex = 381
        '
        'UltraLabel1
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance23
        Me.UltraLabel1.Location = New System.Drawing.Point(4, 81)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(261, 21)
        Me.UltraLabel1.TabIndex = 382
        Me.UltraLabel1.Text = "Částka na 1 bod (při prodeji):"
        '
        'chkMarze
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.chkMarze.Appearance = Appearance28
        Me.chkMarze.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMarze.Location = New System.Drawing.Point(4, 131)
        Me.chkMarze.Name = "chkMarze"
        Me.chkMarze.Size = New System.Drawing.Size(261, 21)
        Me.chkMarze.TabIndex = 383
        Me.chkMarze.Text = "Počítat jen pokud je marže nejméně"
        '
        'chkVyrobci
        '
        Me.chkVyrobci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkVyrobci.Location = New System.Drawing.Point(5, 5)
        Me.chkVyrobci.Name = "chkVyrobci"
        Me.chkVyrobci.Size = New System.Drawing.Size(537, 18)
        Me.chkVyrobci.TabIndex = 384
        Me.chkVyrobci.Text = "Počítat bonusové body  jen na zboží vybraných výrobců"
        '
        'lstBrands
        '
        Me.lstBrands.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBrands.Location = New System.Drawing.Point(0, 28)
        Me.lstBrands.MainColumn.Text = "Výrobce/značka"
        Me.lstBrands.Name = "lstBrands"
        Me.lstBrands.Size = New System.Drawing.Size(547, 295)
        UltraListViewSubItemColumn1.Key = "Pocet"
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.ItalicAsString = "False"
        Appearance1.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance1
        UltraListViewSubItemColumn1.Text = "Počet karet"
        UltraListViewSubItemColumn1.Width = 60
        Me.lstBrands.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lstBrands.TabIndex = 430
        Me.lstBrands.Text = "UltraListView1"
        Me.lstBrands.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstBrands.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstBrands.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        '
        'nmMarze
        '
        Me.nmMarze.FormatString = "#0.00"
        Me.nmMarze.Location = New System.Drawing.Point(271, 131)
        Me.nmMarze.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMarze.MaskInput = "nnnnnn.nn"
        Me.nmMarze.MinValue = 0
        Me.nmMarze.Name = "nmMarze"
        Me.nmMarze.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMarze.Size = New System.Drawing.Size(100, 21)
        Me.nmMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmMarze.TabIndex = 437
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtNazev)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(5, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(549, 40)
        Me.Panel5.TabIndex = 438
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance13
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance12
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance22.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance22
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 45)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(549, 358)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.FlatThin
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance21
        Me.tbPhones_Customer.TabIndex = 435
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab2.Key = "HomePage"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Obecné nastavení"
        UltraTab1.Key = "Manager"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "Omezení výrobců"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab1})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(547, 323)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.lblBodZakladniVraceni)
        Me.UltraTabPageControl6.Controls.Add(Me.lblBodZakladniProdej)
        Me.UltraTabPageControl6.Controls.Add(Me.dtTo)
        Me.UltraTabPageControl6.Controls.Add(Me.dtFrom)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl6.Controls.Add(Me.lblMena2)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl6.Controls.Add(Me.lblMena1)
        Me.UltraTabPageControl6.Controls.Add(Me.nmValuPerPointReturn)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl6.Controls.Add(Me.nmValuPerPoint)
        Me.UltraTabPageControl6.Controls.Add(Me.nmMarze)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl6.Controls.Add(Me.chkMarze)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(547, 323)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(547, 323)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lstBrands)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(547, 323)
        Me.Panel2.TabIndex = 19
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Black
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 323)
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Black
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(547, 0)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 323)
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Black
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 323)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(547, 0)
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.Black
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(547, 0)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkVyrobci)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(547, 28)
        Me.Panel1.TabIndex = 439
        '
        'nmValuPerPointReturn
        '
        Me.nmValuPerPointReturn.FormatString = "#0.00"
        Me.nmValuPerPointReturn.Location = New System.Drawing.Point(271, 106)
        Me.nmValuPerPointReturn.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmValuPerPointReturn.MaskInput = "nnnnnn.nn"
        Me.nmValuPerPointReturn.MinValue = 0
        Me.nmValuPerPointReturn.Name = "nmValuPerPointReturn"
        Me.nmValuPerPointReturn.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmValuPerPointReturn.Size = New System.Drawing.Size(100, 21)
        Me.nmValuPerPointReturn.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmValuPerPointReturn.TabIndex = 438
        '
        'UltraLabel2
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.Location = New System.Drawing.Point(4, 106)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(261, 21)
        Me.UltraLabel2.TabIndex = 439
        Me.UltraLabel2.Text = "Částka na 1 bod (při vrácení zboží):"
        '
        'lblMena1
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance9
        Me.lblMena1.Location = New System.Drawing.Point(377, 81)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(36, 21)
        Me.lblMena1.TabIndex = 440
        Me.lblMena1.Text = "CCC"
        '
        'lblMena2
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance3
        Me.lblMena2.Location = New System.Drawing.Point(377, 106)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(36, 21)
        Me.lblMena2.TabIndex = 441
        Me.lblMena2.Text = "CCC"
        '
        'UltraLabel5
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.Location = New System.Drawing.Point(377, 133)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(58, 21)
        Me.UltraLabel5.TabIndex = 442
        Me.UltraLabel5.Text = "%"
        '
        'UltraLabel3
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance10
        Me.UltraLabel3.Location = New System.Drawing.Point(62, 20)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(203, 21)
        Me.UltraLabel3.TabIndex = 443
        Me.UltraLabel3.Text = "Platnost profilu od:"
        '
        'UltraLabel4
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.Location = New System.Drawing.Point(62, 47)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(203, 21)
        Me.UltraLabel4.TabIndex = 444
        Me.UltraLabel4.Text = "Platnost profilu do:"
        '
        'dtFrom
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.dtFrom.Appearance = Appearance8
        Me.dtFrom.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtFrom.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        DateButton2.Caption = "Dnes"
        Me.dtFrom.DateButtons.Add(DateButton2)
        Me.dtFrom.Location = New System.Drawing.Point(271, 20)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.NonAutoSizeHeight = 21
        Me.dtFrom.NullDateLabel = "(není)"
        Me.dtFrom.Size = New System.Drawing.Size(100, 21)
        Me.dtFrom.TabIndex = 445
        Me.dtFrom.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.dtFrom.Value = ""
        '
        'dtTo
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.dtTo.Appearance = Appearance15
        Me.dtTo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtTo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        DateButton1.Caption = "Dnes"
        Me.dtTo.DateButtons.Add(DateButton1)
        Me.dtTo.Location = New System.Drawing.Point(271, 45)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.NonAutoSizeHeight = 21
        Me.dtTo.NullDateLabel = "(bez omezení)"
        Me.dtTo.Size = New System.Drawing.Size(100, 21)
        Me.dtTo.TabIndex = 446
        Me.dtTo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.dtTo.Value = ""
        '
        'lblBodZakladniProdej
        '
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblBodZakladniProdej.Appearance = Appearance4
        Me.lblBodZakladniProdej.Location = New System.Drawing.Point(411, 81)
        Me.lblBodZakladniProdej.Name = "lblBodZakladniProdej"
        Me.lblBodZakladniProdej.Size = New System.Drawing.Size(133, 21)
        Me.lblBodZakladniProdej.TabIndex = 447
        Me.lblBodZakladniProdej.Text = "CCC"
        '
        'lblBodZakladniVraceni
        '
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblBodZakladniVraceni.Appearance = Appearance2
        Me.lblBodZakladniVraceni.Location = New System.Drawing.Point(411, 106)
        Me.lblBodZakladniVraceni.Name = "lblBodZakladniVraceni"
        Me.lblBodZakladniVraceni.Size = New System.Drawing.Size(133, 21)
        Me.lblBodZakladniVraceni.TabIndex = 448
        Me.lblBodZakladniVraceni.Text = "CCC"
        '
        'frmAddBonusProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(559, 452)
        Me.Controls.Add(Me.tbPhones_Customer)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddBonusProfile"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profil výpočtu bonusových bodů"
        Me.Panel8.ResumeLayout(False)
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmValuPerPoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVyrobci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstBrands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMarze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmValuPerPointReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents nmValuPerPoint As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkMarze As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkVyrobci As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lstBrands As Ixleza.Controls.IListView
    Friend WithEvents nmMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents nmValuPerPointReturn As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents dtTo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents dtFrom As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lblBodZakladniVraceni As Ixleza.Controls.ILabel
    Friend WithEvents lblBodZakladniProdej As Ixleza.Controls.ILabel
End Class
