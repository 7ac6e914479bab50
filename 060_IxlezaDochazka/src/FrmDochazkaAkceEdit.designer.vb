<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDochazkaAkceEdit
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateTimeIncrement1 As Infragistics.Shared.DateTimeIncrement = New Infragistics.Shared.DateTimeIncrement()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateTimeIncrement2 As Infragistics.Shared.DateTimeIncrement = New Infragistics.Shared.DateTimeIncrement()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.FrmDochazkaAkceEdit_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.cboUzivatel = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.cboSmena = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cboStredisko = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.lblSmena = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.dtmProtiAkce = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraCombo1 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.Protiakce_Minuty = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ProtiAkce_Hodiny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.dtmAkce = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.cboAkcePocatek = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.Akce_Minuty = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Akce_Hodiny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.FrmDochazkaAkceEdit_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.cboUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSmena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.dtmProtiAkce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Protiakce_Minuty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtiAkce_Hodiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.dtmAkce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAkcePocatek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Akce_Minuty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Akce_Hodiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrmDochazkaAkceEdit_Fill_Panel
        '
        Me.FrmDochazkaAkceEdit_Fill_Panel.Controls.Add(Me.UltraGroupBox3)
        Me.FrmDochazkaAkceEdit_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.FrmDochazkaAkceEdit_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.FrmDochazkaAkceEdit_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmDochazkaAkceEdit_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmDochazkaAkceEdit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmDochazkaAkceEdit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmDochazkaAkceEdit_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.FrmDochazkaAkceEdit_Fill_Panel.Name = "FrmDochazkaAkceEdit_Fill_Panel"
        Me.FrmDochazkaAkceEdit_Fill_Panel.Size = New System.Drawing.Size(543, 440)
        Me.FrmDochazkaAkceEdit_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.AutoTranslate = True
        Me.UltraGroupBox3.Controls.Add(Me.cboUzivatel)
        Me.UltraGroupBox3.Controls.Add(Me.cboSmena)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox3.Controls.Add(Me.cboStredisko)
        Me.UltraGroupBox3.Controls.Add(Me.lblSmena)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(19, 17)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(286, 159)
        Me.UltraGroupBox3.TabIndex = 330
        Me.UltraGroupBox3.Tag = "<LS:2#>"
        Me.UltraGroupBox3.Text = "Uživatel "
        '
        'cboUzivatel
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboUzivatel.DisplayLayout.Appearance = Appearance1
        Me.cboUzivatel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUzivatel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cboUzivatel.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboUzivatel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cboUzivatel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboUzivatel.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cboUzivatel.DisplayLayout.MaxColScrollRegions = 1
        Me.cboUzivatel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboUzivatel.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboUzivatel.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cboUzivatel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboUzivatel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cboUzivatel.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboUzivatel.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cboUzivatel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboUzivatel.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cboUzivatel.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cboUzivatel.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cboUzivatel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboUzivatel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cboUzivatel.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cboUzivatel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboUzivatel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cboUzivatel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboUzivatel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboUzivatel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboUzivatel.Location = New System.Drawing.Point(91, 32)
        Me.cboUzivatel.Name = "cboUzivatel"
        Me.cboUzivatel.Size = New System.Drawing.Size(165, 22)
        Me.cboUzivatel.TabIndex = 319
        Me.cboUzivatel.Text = "Uživatel"
        '
        'cboSmena
        '
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboSmena.DisplayLayout.Appearance = Appearance13
        Me.cboSmena.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSmena.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.cboSmena.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboSmena.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cboSmena.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboSmena.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.cboSmena.DisplayLayout.MaxColScrollRegions = 1
        Me.cboSmena.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSmena.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboSmena.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.cboSmena.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboSmena.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.cboSmena.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboSmena.DisplayLayout.Override.CellAppearance = Appearance20
        Me.cboSmena.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboSmena.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cboSmena.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.cboSmena.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cboSmena.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboSmena.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.cboSmena.DisplayLayout.Override.RowAppearance = Appearance23
        Me.cboSmena.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboSmena.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.cboSmena.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboSmena.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboSmena.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboSmena.Location = New System.Drawing.Point(91, 114)
        Me.cboSmena.Name = "cboSmena"
        Me.cboSmena.Size = New System.Drawing.Size(165, 22)
        Me.cboSmena.TabIndex = 318
        Me.cboSmena.Text = "Směna"
        '
        'UltraLabel1
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance25
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 36)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(51, 14)
        Me.UltraLabel1.TabIndex = 320
        Me.UltraLabel1.Tag = "<LS:3#>"
        Me.UltraLabel1.Text = "Uživatel :"
        '
        'cboStredisko
        '
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboStredisko.DisplayLayout.Appearance = Appearance26
        Me.cboStredisko.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStredisko.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStredisko.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStredisko.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.cboStredisko.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboStredisko.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.cboStredisko.DisplayLayout.MaxColScrollRegions = 1
        Me.cboStredisko.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStredisko.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Highlight
        Appearance31.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboStredisko.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.cboStredisko.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboStredisko.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.cboStredisko.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboStredisko.DisplayLayout.Override.CellAppearance = Appearance33
        Me.cboStredisko.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboStredisko.DisplayLayout.Override.CellPadding = 0
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.cboStredisko.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance35.TextHAlignAsString = "Left"
        Me.cboStredisko.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.cboStredisko.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStredisko.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.cboStredisko.DisplayLayout.Override.RowAppearance = Appearance36
        Me.cboStredisko.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboStredisko.DisplayLayout.Override.TemplateAddRowAppearance = Appearance37
        Me.cboStredisko.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboStredisko.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStredisko.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboStredisko.Location = New System.Drawing.Point(91, 70)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(165, 22)
        Me.cboStredisko.TabIndex = 323
        Me.cboStredisko.Text = "Středisko"
        '
        'lblSmena
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Me.lblSmena.Appearance = Appearance38
        Me.lblSmena.AutoSize = True
        Me.lblSmena.AutoTranslate = True
        Me.lblSmena.Location = New System.Drawing.Point(13, 118)
        Me.lblSmena.Name = "lblSmena"
        Me.lblSmena.Size = New System.Drawing.Size(74, 14)
        Me.lblSmena.TabIndex = 321
        Me.lblSmena.Tag = "<LS:5#>"
        Me.lblSmena.Text = "Prac. směna :"
        '
        'UltraLabel2
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance39
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(13, 78)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(58, 14)
        Me.UltraLabel2.TabIndex = 322
        Me.UltraLabel2.Tag = "<LS:4#>"
        Me.UltraLabel2.Text = "Středisko :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox2.Controls.Add(Me.dtmProtiAkce)
        Me.UltraGroupBox2.Controls.Add(Me.UltraCombo1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox2.Controls.Add(Me.Protiakce_Minuty)
        Me.UltraGroupBox2.Controls.Add(Me.ProtiAkce_Hodiny)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(280, 202)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(243, 159)
        Me.UltraGroupBox2.TabIndex = 329
        Me.UltraGroupBox2.Tag = "<LS:10#>"
        Me.UltraGroupBox2.Text = "Konec akce :"
        '
        'UltraLabel6
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance40
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(7, 97)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(30, 14)
        Me.UltraLabel6.TabIndex = 328
        Me.UltraLabel6.Tag = "<LS:13#>"
        Me.UltraLabel6.Text = "Čas : "
        '
        'UltraLabel7
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel7.Appearance = Appearance41
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(6, 65)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(44, 14)
        Me.UltraLabel7.TabIndex = 327
        Me.UltraLabel7.Tag = "<LS:12#>"
        Me.UltraLabel7.Text = "Datum :"
        '
        'dtmProtiAkce
        '
        Me.dtmProtiAkce.Location = New System.Drawing.Point(60, 58)
        Me.dtmProtiAkce.Name = "dtmProtiAkce"
        Me.dtmProtiAkce.Size = New System.Drawing.Size(93, 21)
        DateTimeIncrement1.Days = 1
        DateTimeIncrement1.Hours = 1
        DateTimeIncrement1.Minutes = 1
        DateTimeIncrement1.Months = 1
        DateTimeIncrement1.Years = 1
        Me.dtmProtiAkce.SpinIncrement = DateTimeIncrement1
        Me.dtmProtiAkce.TabIndex = 324
        '
        'UltraCombo1
        '
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraCombo1.DisplayLayout.Appearance = Appearance42
        Me.UltraCombo1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraCombo1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraCombo1.DisplayLayout.GroupByBox.Appearance = Appearance43
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraCombo1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance44
        Me.UltraCombo1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraCombo1.DisplayLayout.GroupByBox.PromptAppearance = Appearance45
        Me.UltraCombo1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraCombo1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraCombo1.DisplayLayout.Override.ActiveCellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.SystemColors.Highlight
        Appearance47.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraCombo1.DisplayLayout.Override.ActiveRowAppearance = Appearance47
        Me.UltraCombo1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraCombo1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Me.UltraCombo1.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraCombo1.DisplayLayout.Override.CellAppearance = Appearance49
        Me.UltraCombo1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraCombo1.DisplayLayout.Override.CellPadding = 0
        Appearance50.BackColor = System.Drawing.SystemColors.Control
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraCombo1.DisplayLayout.Override.GroupByRowAppearance = Appearance50
        Appearance51.TextHAlignAsString = "Left"
        Me.UltraCombo1.DisplayLayout.Override.HeaderAppearance = Appearance51
        Me.UltraCombo1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraCombo1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.UltraCombo1.DisplayLayout.Override.RowAppearance = Appearance52
        Me.UltraCombo1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraCombo1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance53
        Me.UltraCombo1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraCombo1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraCombo1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraCombo1.Location = New System.Drawing.Point(60, 30)
        Me.UltraCombo1.Name = "UltraCombo1"
        Me.UltraCombo1.Size = New System.Drawing.Size(165, 22)
        Me.UltraCombo1.TabIndex = 326
        Me.UltraCombo1.Text = "Akce"
        '
        'UltraLabel8
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel8.Appearance = Appearance54
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(7, 38)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(36, 14)
        Me.UltraLabel8.TabIndex = 0
        Me.UltraLabel8.Tag = "<LS:11#>"
        Me.UltraLabel8.Text = "Akce : "
        '
        'Protiakce_Minuty
        '
        Me.Protiakce_Minuty.FormatString = "#00"
        Me.Protiakce_Minuty.Location = New System.Drawing.Point(123, 90)
        Me.Protiakce_Minuty.MaskInput = "nn"
        Me.Protiakce_Minuty.MaxValue = 59
        Me.Protiakce_Minuty.MinValue = 0
        Me.Protiakce_Minuty.Name = "Protiakce_Minuty"
        Me.Protiakce_Minuty.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Protiakce_Minuty.Size = New System.Drawing.Size(46, 21)
        Me.Protiakce_Minuty.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.Protiakce_Minuty.TabIndex = 317
        '
        'ProtiAkce_Hodiny
        '
        Me.ProtiAkce_Hodiny.FormatString = "#00"
        Me.ProtiAkce_Hodiny.Location = New System.Drawing.Point(58, 89)
        Me.ProtiAkce_Hodiny.MaskInput = "nn"
        Me.ProtiAkce_Hodiny.MaxValue = 23
        Me.ProtiAkce_Hodiny.MinValue = 0
        Me.ProtiAkce_Hodiny.Name = "ProtiAkce_Hodiny"
        Me.ProtiAkce_Hodiny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ProtiAkce_Hodiny.Size = New System.Drawing.Size(46, 21)
        Me.ProtiAkce_Hodiny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ProtiAkce_Hodiny.TabIndex = 316
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.dtmAkce)
        Me.UltraGroupBox1.Controls.Add(Me.cboAkcePocatek)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.Akce_Minuty)
        Me.UltraGroupBox1.Controls.Add(Me.Akce_Hodiny)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(19, 202)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(240, 159)
        Me.UltraGroupBox1.TabIndex = 325
        Me.UltraGroupBox1.Tag = "<LS:6#>"
        Me.UltraGroupBox1.Text = "Začátek akce "
        '
        'UltraLabel5
        '
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance55
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(7, 97)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(30, 14)
        Me.UltraLabel5.TabIndex = 328
        Me.UltraLabel5.Tag = "<LS:9#>"
        Me.UltraLabel5.Text = "Čas : "
        '
        'UltraLabel4
        '
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance56
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 65)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(44, 14)
        Me.UltraLabel4.TabIndex = 327
        Me.UltraLabel4.Tag = "<LS:8#>"
        Me.UltraLabel4.Text = "Datum :"
        '
        'dtmAkce
        '
        Me.dtmAkce.Location = New System.Drawing.Point(60, 58)
        Me.dtmAkce.Name = "dtmAkce"
        Me.dtmAkce.Size = New System.Drawing.Size(93, 21)
        DateTimeIncrement2.Days = 1
        DateTimeIncrement2.Hours = 1
        DateTimeIncrement2.Minutes = 1
        DateTimeIncrement2.Months = 1
        DateTimeIncrement2.Years = 1
        Me.dtmAkce.SpinIncrement = DateTimeIncrement2
        Me.dtmAkce.TabIndex = 324
        '
        'cboAkcePocatek
        '
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboAkcePocatek.DisplayLayout.Appearance = Appearance57
        Me.cboAkcePocatek.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboAkcePocatek.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance58.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.cboAkcePocatek.DisplayLayout.GroupByBox.Appearance = Appearance58
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboAkcePocatek.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance59
        Me.cboAkcePocatek.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance60.BackColor2 = System.Drawing.SystemColors.Control
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cboAkcePocatek.DisplayLayout.GroupByBox.PromptAppearance = Appearance60
        Me.cboAkcePocatek.DisplayLayout.MaxColScrollRegions = 1
        Me.cboAkcePocatek.DisplayLayout.MaxRowScrollRegions = 1
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboAkcePocatek.DisplayLayout.Override.ActiveCellAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.SystemColors.Highlight
        Appearance62.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cboAkcePocatek.DisplayLayout.Override.ActiveRowAppearance = Appearance62
        Me.cboAkcePocatek.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cboAkcePocatek.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Me.cboAkcePocatek.DisplayLayout.Override.CardAreaAppearance = Appearance63
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Appearance64.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cboAkcePocatek.DisplayLayout.Override.CellAppearance = Appearance64
        Me.cboAkcePocatek.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cboAkcePocatek.DisplayLayout.Override.CellPadding = 0
        Appearance65.BackColor = System.Drawing.SystemColors.Control
        Appearance65.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance65.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance65.BorderColor = System.Drawing.SystemColors.Window
        Me.cboAkcePocatek.DisplayLayout.Override.GroupByRowAppearance = Appearance65
        Appearance66.TextHAlignAsString = "Left"
        Me.cboAkcePocatek.DisplayLayout.Override.HeaderAppearance = Appearance66
        Me.cboAkcePocatek.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboAkcePocatek.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Me.cboAkcePocatek.DisplayLayout.Override.RowAppearance = Appearance67
        Me.cboAkcePocatek.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cboAkcePocatek.DisplayLayout.Override.TemplateAddRowAppearance = Appearance68
        Me.cboAkcePocatek.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboAkcePocatek.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboAkcePocatek.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cboAkcePocatek.Location = New System.Drawing.Point(60, 30)
        Me.cboAkcePocatek.Name = "cboAkcePocatek"
        Me.cboAkcePocatek.Size = New System.Drawing.Size(165, 22)
        Me.cboAkcePocatek.TabIndex = 326
        Me.cboAkcePocatek.Text = "Akce"
        '
        'UltraLabel3
        '
        Appearance69.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance69
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(7, 38)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(36, 14)
        Me.UltraLabel3.TabIndex = 0
        Me.UltraLabel3.Tag = "<LS:7#>"
        Me.UltraLabel3.Text = "Akce : "
        '
        'Akce_Minuty
        '
        Me.Akce_Minuty.FormatString = "#00"
        Me.Akce_Minuty.Location = New System.Drawing.Point(123, 90)
        Me.Akce_Minuty.MaskInput = "nn"
        Me.Akce_Minuty.MaxValue = 59
        Me.Akce_Minuty.MinValue = 0
        Me.Akce_Minuty.Name = "Akce_Minuty"
        Me.Akce_Minuty.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Akce_Minuty.Size = New System.Drawing.Size(46, 21)
        Me.Akce_Minuty.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.Akce_Minuty.TabIndex = 317
        '
        'Akce_Hodiny
        '
        Me.Akce_Hodiny.FormatString = "#00"
        Me.Akce_Hodiny.Location = New System.Drawing.Point(58, 89)
        Me.Akce_Hodiny.MaskInput = "nn"
        Me.Akce_Hodiny.MaxValue = 23
        Me.Akce_Hodiny.MinValue = 0
        Me.Akce_Hodiny.Name = "Akce_Hodiny"
        Me.Akce_Hodiny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Akce_Hodiny.Size = New System.Drawing.Size(46, 21)
        Me.Akce_Hodiny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.Akce_Hodiny.TabIndex = 316
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(447, 404)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowFocusRect = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 117
        Me.BtnStorno.Tag = "<LS:15#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance70.Image = My.Resources.Resources.Save_24
        Appearance70.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance70
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(347, 404)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowFocusRect = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 116
        Me.BtnOK.Tag = "<LS:14#>"
        Me.BtnOK.Text = "Uložit"
        '
        '_FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left
        '
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.Name = "_FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left"
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 440)
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right
        '
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(547, 27)
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.Name = "_FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right"
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 440)
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top
        '
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top.Name = "_FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top"
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(551, 27)
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom
        '
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 467)
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.Name = "_FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom"
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(551, 4)
        Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmDochazkaAkceEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(551, 471)
        Me.Controls.Add(Me.FrmDochazkaAkceEdit_Fill_Panel)
        Me.Controls.Add(Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top)
        Me.Name = "FrmDochazkaAkceEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1#>"
        Me.Text = "Docházka - Editace"
        Me.FrmDochazkaAkceEdit_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.cboUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSmena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.dtmProtiAkce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Protiakce_Minuty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtiAkce_Hodiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.dtmAkce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAkcePocatek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Akce_Minuty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Akce_Hodiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmDochazkaAkceEdit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmDochazkaAkceEdit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmDochazkaAkceEdit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmDochazkaAkceEdit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmDochazkaAkceEdit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents dtmAkce As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblSmena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboUzivatel As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboSmena As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Akce_Minuty As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Akce_Hodiny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents dtmProtiAkce As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraCombo1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents Protiakce_Minuty As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ProtiAkce_Hodiny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboAkcePocatek As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
End Class
