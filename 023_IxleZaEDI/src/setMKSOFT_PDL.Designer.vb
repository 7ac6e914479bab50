<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setMKSOFT_PDL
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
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
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.txtTuzemskoZakladDane_MD = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.txtZahraniciDPH_Typ = New Ixleza.Controls.ITextEditor()
        Me.txtZahraniciZakladDane_MD = New Ixleza.Controls.ITextEditor()
        Me.txtZahraniciZakladDane_DL = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel15 = New Ixleza.Controls.ILabel()
        Me.UltraLabel16 = New Ixleza.Controls.ILabel()
        Me.txtZahraniciDPH_MD = New Ixleza.Controls.ITextEditor()
        Me.txtZahraniciDPH_DL = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel17 = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.txtTuzemskoDPH_Typ = New Ixleza.Controls.ITextEditor()
        Me.txtTuzemskoZakladDane_DL = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.txtTuzemskoDPH_MD = New Ixleza.Controls.ITextEditor()
        Me.txtTuzemskoDPH_DL = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.txtTypDokladuTuzemsko = New Ixleza.Controls.ITextEditor()
        Me.txtTypDokladuZahranicni = New Ixleza.Controls.ITextEditor()
        Me.btnSelectFolder = New Ixleza.Controls.IStandardButton()
        Me.txtDefaultFolder = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel2_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.grd = New Core.IxleZaGrid()
        Me.txtKonstaSymbolTuzemsko = New Ixleza.Controls.ITextEditor()
        Me.txtKonstaSymbolZahranicni = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.Panel6.SuspendLayout()
        CType(Me.txtTuzemskoZakladDane_MD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtZahraniciDPH_Typ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZahraniciZakladDane_MD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZahraniciZakladDane_DL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZahraniciDPH_MD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZahraniciDPH_DL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtTuzemskoDPH_Typ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTuzemskoZakladDane_DL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTuzemskoDPH_MD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTuzemskoDPH_DL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtTypDokladuTuzemsko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTypDokladuZahranicni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel2_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel2_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKonstaSymbolTuzemsko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKonstaSymbolZahranicni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 599)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1039, 44)
        Me.Panel6.TabIndex = 431
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1039, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = CType(0, Infragistics.Win.TextRenderingMode)
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(957, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(879, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'txtTuzemskoZakladDane_MD
        '
        Me.txtTuzemskoZakladDane_MD.Location = New System.Drawing.Point(108, 57)
        Me.txtTuzemskoZakladDane_MD.MaxLength = 6
        Me.txtTuzemskoZakladDane_MD.Name = "txtTuzemskoZakladDane_MD"
        Me.txtTuzemskoZakladDane_MD.Size = New System.Drawing.Size(52, 21)
        Me.txtTuzemskoZakladDane_MD.TabIndex = 455
        Me.txtTuzemskoZakladDane_MD.Text = "132123"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Controls.Add(Me.btnSelectFolder)
        Me.Panel1.Controls.Add(Me.txtDefaultFolder)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1039, 342)
        Me.Panel1.TabIndex = 458
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox3.Controls.Add(Me.txtZahraniciDPH_Typ)
        Me.UltraGroupBox3.Controls.Add(Me.txtZahraniciZakladDane_MD)
        Me.UltraGroupBox3.Controls.Add(Me.txtZahraniciZakladDane_DL)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox3.Controls.Add(Me.txtZahraniciDPH_MD)
        Me.UltraGroupBox3.Controls.Add(Me.txtZahraniciDPH_DL)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel17)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(418, 128)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(388, 121)
        Me.UltraGroupBox3.TabIndex = 478
        Me.UltraGroupBox3.Text = "Předkontace - Zahraniční"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.AutoSize = True
        Me.UltraLabel13.Location = New System.Drawing.Point(236, 86)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(56, 14)
        Me.UltraLabel13.TabIndex = 477
        Me.UltraLabel13.Text = "Typ DPH :"
        '
        'UltraLabel14
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Arial"
        Me.UltraLabel14.Appearance = Appearance2
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.Location = New System.Drawing.Point(111, 30)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(43, 14)
        Me.UltraLabel14.TabIndex = 472
        Me.UltraLabel14.Text = "Má dáti"
        '
        'txtZahraniciDPH_Typ
        '
        Me.txtZahraniciDPH_Typ.Location = New System.Drawing.Point(298, 83)
        Me.txtZahraniciDPH_Typ.MaxLength = 6
        Me.txtZahraniciDPH_Typ.Name = "txtZahraniciDPH_Typ"
        Me.txtZahraniciDPH_Typ.Size = New System.Drawing.Size(52, 21)
        Me.txtZahraniciDPH_Typ.TabIndex = 476
        Me.txtZahraniciDPH_Typ.Text = "ETT"
        '
        'txtZahraniciZakladDane_MD
        '
        Me.txtZahraniciZakladDane_MD.Location = New System.Drawing.Point(108, 57)
        Me.txtZahraniciZakladDane_MD.MaxLength = 6
        Me.txtZahraniciZakladDane_MD.Name = "txtZahraniciZakladDane_MD"
        Me.txtZahraniciZakladDane_MD.Size = New System.Drawing.Size(52, 21)
        Me.txtZahraniciZakladDane_MD.TabIndex = 455
        Me.txtZahraniciZakladDane_MD.Text = "132123"
        '
        'txtZahraniciZakladDane_DL
        '
        Me.txtZahraniciZakladDane_DL.Location = New System.Drawing.Point(178, 57)
        Me.txtZahraniciZakladDane_DL.MaxLength = 6
        Me.txtZahraniciZakladDane_DL.Name = "txtZahraniciZakladDane_DL"
        Me.txtZahraniciZakladDane_DL.Size = New System.Drawing.Size(52, 21)
        Me.txtZahraniciZakladDane_DL.TabIndex = 465
        Me.txtZahraniciZakladDane_DL.Text = "000000"
        '
        'UltraLabel15
        '
        Me.UltraLabel15.AutoSize = True
        Me.UltraLabel15.Location = New System.Drawing.Point(29, 64)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(73, 14)
        Me.UltraLabel15.TabIndex = 467
        Me.UltraLabel15.Text = "Základ daně :"
        '
        'UltraLabel16
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Arial"
        Me.UltraLabel16.Appearance = Appearance3
        Me.UltraLabel16.AutoSize = True
        Me.UltraLabel16.Location = New System.Drawing.Point(191, 30)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(22, 14)
        Me.UltraLabel16.TabIndex = 473
        Me.UltraLabel16.Text = "Dal"
        '
        'txtZahraniciDPH_MD
        '
        Me.txtZahraniciDPH_MD.Location = New System.Drawing.Point(108, 83)
        Me.txtZahraniciDPH_MD.MaxLength = 6
        Me.txtZahraniciDPH_MD.Name = "txtZahraniciDPH_MD"
        Me.txtZahraniciDPH_MD.Size = New System.Drawing.Size(52, 21)
        Me.txtZahraniciDPH_MD.TabIndex = 469
        Me.txtZahraniciDPH_MD.Text = "132123"
        '
        'txtZahraniciDPH_DL
        '
        Me.txtZahraniciDPH_DL.Location = New System.Drawing.Point(178, 83)
        Me.txtZahraniciDPH_DL.MaxLength = 6
        Me.txtZahraniciDPH_DL.Name = "txtZahraniciDPH_DL"
        Me.txtZahraniciDPH_DL.Size = New System.Drawing.Size(52, 21)
        Me.txtZahraniciDPH_DL.TabIndex = 470
        Me.txtZahraniciDPH_DL.Text = "000000"
        '
        'UltraLabel17
        '
        Me.UltraLabel17.AutoSize = True
        Me.UltraLabel17.Location = New System.Drawing.Point(29, 86)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(34, 14)
        Me.UltraLabel17.TabIndex = 471
        Me.UltraLabel17.Text = "DPH :"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox2.Controls.Add(Me.txtTuzemskoDPH_Typ)
        Me.UltraGroupBox2.Controls.Add(Me.txtTuzemskoZakladDane_MD)
        Me.UltraGroupBox2.Controls.Add(Me.txtTuzemskoZakladDane_DL)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox2.Controls.Add(Me.txtTuzemskoDPH_MD)
        Me.UltraGroupBox2.Controls.Add(Me.txtTuzemskoDPH_DL)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 128)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(388, 121)
        Me.UltraGroupBox2.TabIndex = 475
        Me.UltraGroupBox2.Text = "Předkontace - Tuzemsko"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.Location = New System.Drawing.Point(236, 86)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(56, 14)
        Me.UltraLabel9.TabIndex = 477
        Me.UltraLabel9.Text = "Typ DPH :"
        '
        'UltraLabel11
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Arial"
        Me.UltraLabel11.Appearance = Appearance4
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Location = New System.Drawing.Point(111, 30)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(43, 14)
        Me.UltraLabel11.TabIndex = 472
        Me.UltraLabel11.Text = "Má dáti"
        '
        'txtTuzemskoDPH_Typ
        '
        Me.txtTuzemskoDPH_Typ.Location = New System.Drawing.Point(298, 83)
        Me.txtTuzemskoDPH_Typ.MaxLength = 6
        Me.txtTuzemskoDPH_Typ.Name = "txtTuzemskoDPH_Typ"
        Me.txtTuzemskoDPH_Typ.Size = New System.Drawing.Size(52, 21)
        Me.txtTuzemskoDPH_Typ.TabIndex = 476
        Me.txtTuzemskoDPH_Typ.Text = "T"
        '
        'txtTuzemskoZakladDane_DL
        '
        Me.txtTuzemskoZakladDane_DL.Location = New System.Drawing.Point(178, 57)
        Me.txtTuzemskoZakladDane_DL.MaxLength = 6
        Me.txtTuzemskoZakladDane_DL.Name = "txtTuzemskoZakladDane_DL"
        Me.txtTuzemskoZakladDane_DL.Size = New System.Drawing.Size(52, 21)
        Me.txtTuzemskoZakladDane_DL.TabIndex = 465
        Me.txtTuzemskoZakladDane_DL.Text = "000000"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(29, 64)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(73, 14)
        Me.UltraLabel8.TabIndex = 467
        Me.UltraLabel8.Text = "Základ daně :"
        '
        'UltraLabel12
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Arial"
        Me.UltraLabel12.Appearance = Appearance5
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Location = New System.Drawing.Point(191, 30)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(22, 14)
        Me.UltraLabel12.TabIndex = 473
        Me.UltraLabel12.Text = "Dal"
        '
        'txtTuzemskoDPH_MD
        '
        Me.txtTuzemskoDPH_MD.Location = New System.Drawing.Point(108, 83)
        Me.txtTuzemskoDPH_MD.MaxLength = 6
        Me.txtTuzemskoDPH_MD.Name = "txtTuzemskoDPH_MD"
        Me.txtTuzemskoDPH_MD.Size = New System.Drawing.Size(52, 21)
        Me.txtTuzemskoDPH_MD.TabIndex = 469
        Me.txtTuzemskoDPH_MD.Text = "132123"
        '
        'txtTuzemskoDPH_DL
        '
        Me.txtTuzemskoDPH_DL.Location = New System.Drawing.Point(178, 83)
        Me.txtTuzemskoDPH_DL.MaxLength = 6
        Me.txtTuzemskoDPH_DL.Name = "txtTuzemskoDPH_DL"
        Me.txtTuzemskoDPH_DL.Size = New System.Drawing.Size(52, 21)
        Me.txtTuzemskoDPH_DL.TabIndex = 470
        Me.txtTuzemskoDPH_DL.Text = "000000"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.Location = New System.Drawing.Point(29, 86)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(34, 14)
        Me.UltraLabel10.TabIndex = 471
        Me.UltraLabel10.Text = "DPH :"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.txtKonstaSymbolTuzemsko)
        Me.UltraGroupBox1.Controls.Add(Me.txtKonstaSymbolZahranicni)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtTypDokladuTuzemsko)
        Me.UltraGroupBox1.Controls.Add(Me.txtTypDokladuZahranicni)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(388, 110)
        Me.UltraGroupBox1.TabIndex = 474
        Me.UltraGroupBox1.Text = "Typy dokladů"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(18, 30)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(138, 14)
        Me.UltraLabel3.TabIndex = 459
        Me.UltraLabel3.Text = "Typ dokladu (Tuzemsko ) :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(18, 57)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(139, 14)
        Me.UltraLabel4.TabIndex = 461
        Me.UltraLabel4.Text = "Typ dokladu (Zahraniční ) :"
        '
        'txtTypDokladuTuzemsko
        '
        Me.txtTypDokladuTuzemsko.Location = New System.Drawing.Point(164, 27)
        Me.txtTypDokladuTuzemsko.MaxLength = 6
        Me.txtTypDokladuTuzemsko.Name = "txtTypDokladuTuzemsko"
        Me.txtTypDokladuTuzemsko.Size = New System.Drawing.Size(52, 21)
        Me.txtTypDokladuTuzemsko.TabIndex = 460
        Me.txtTypDokladuTuzemsko.Text = "MF"
        '
        'txtTypDokladuZahranicni
        '
        Me.txtTypDokladuZahranicni.Location = New System.Drawing.Point(164, 54)
        Me.txtTypDokladuZahranicni.MaxLength = 6
        Me.txtTypDokladuZahranicni.Name = "txtTypDokladuZahranicni"
        Me.txtTypDokladuZahranicni.Size = New System.Drawing.Size(52, 21)
        Me.txtTypDokladuZahranicni.TabIndex = 462
        Me.txtTypDokladuZahranicni.Text = "ZF"
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnSelectFolder.Location = New System.Drawing.Point(824, 269)
        Me.btnSelectFolder.Name = "btnSelectFolder"
        Me.btnSelectFolder.ShowOutline = False
        Me.btnSelectFolder.Size = New System.Drawing.Size(72, 25)
        Me.btnSelectFolder.TabIndex = 35
        Me.btnSelectFolder.Tag = ""
        Me.btnSelectFolder.Text = "Vybrat"
        '
        'txtDefaultFolder
        '
        Me.txtDefaultFolder.Location = New System.Drawing.Point(158, 274)
        Me.txtDefaultFolder.MaxLength = 65535
        Me.txtDefaultFolder.Name = "txtDefaultFolder"
        Me.txtDefaultFolder.Size = New System.Drawing.Size(648, 21)
        Me.txtDefaultFolder.TabIndex = 464
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(12, 278)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(139, 14)
        Me.UltraLabel5.TabIndex = 463
        Me.UltraLabel5.Text = "Výchozí složka pro export :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 322)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(221, 14)
        Me.UltraLabel2.TabIndex = 458
        Me.UltraLabel2.Text = "Předkontace dle dodavatelů - (Zahraniční) :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel2_Fill_Panel)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 342)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1039, 257)
        Me.Panel2.TabIndex = 459
        '
        'Panel2_Fill_Panel
        '
        '
        'Panel2_Fill_Panel.ClientArea
        '
        Me.Panel2_Fill_Panel.ClientArea.Controls.Add(Me.grd)
        Me.Panel2_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel2_Fill_Panel.Name = "Panel2_Fill_Panel"
        Me.Panel2_Fill_Panel.Size = New System.Drawing.Size(1039, 229)
        Me.Panel2_Fill_Panel.TabIndex = 0
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 229)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel2
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance6.Image = Global.IxleZa.EDI.My.Resources.Resources._New
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool4.SharedPropsInternal.Caption = "Přidat"
        Appearance7.Image = Global.IxleZa.EDI.My.Resources.Resources.Edit
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool5.SharedPropsInternal.Caption = "Upravit"
        Appearance8.Image = Global.IxleZa.EDI.My.Resources.Resources.Delete
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool6.SharedPropsInternal.Caption = "Odstranit"
        Appearance9.Image = Global.IxleZa.EDI.My.Resources.Resources.Refresh_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool7.SharedPropsInternal.Caption = "Aktualizovat"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, PopupMenuTool1})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1039, 0)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 229)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1039, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 229)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1039, 28)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "PopupMenuTool1")
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grd.DisplayLayout.Appearance = Appearance10
        Me.grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.grd.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance12
        Me.grd.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grd.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.grd.DisplayLayout.MaxColScrollRegions = 1
        Me.grd.DisplayLayout.MaxRowScrollRegions = 1
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grd.DisplayLayout.Override.ActiveCellAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grd.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.grd.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.grd.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grd.DisplayLayout.Override.CellAppearance = Appearance17
        Me.grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grd.DisplayLayout.Override.CellPadding = 0
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.grd.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance19.TextHAlignAsString = "Left"
        Me.grd.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.grd.DisplayLayout.Override.RowAppearance = Appearance20
        Me.grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grd.DisplayLayout.Override.TemplateAddRowAppearance = Appearance21
        Me.grd.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grd.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.grd.Size = New System.Drawing.Size(1039, 229)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 0
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.TextRenderingMode = CType(0, Infragistics.Win.TextRenderingMode)
        Me.grd.ViewAddButton = False
        '
        'txtKonstaSymbolTuzemsko
        '
        Me.txtKonstaSymbolTuzemsko.Location = New System.Drawing.Point(304, 27)
        Me.txtKonstaSymbolTuzemsko.MaxLength = 4
        Me.txtKonstaSymbolTuzemsko.Name = "txtKonstaSymbolTuzemsko"
        Me.txtKonstaSymbolTuzemsko.Size = New System.Drawing.Size(52, 21)
        Me.txtKonstaSymbolTuzemsko.TabIndex = 463
        Me.txtKonstaSymbolTuzemsko.Text = "0008"
        '
        'txtKonstaSymbolZahranicni
        '
        Me.txtKonstaSymbolZahranicni.Location = New System.Drawing.Point(304, 54)
        Me.txtKonstaSymbolZahranicni.MaxLength = 4
        Me.txtKonstaSymbolZahranicni.Name = "txtKonstaSymbolZahranicni"
        Me.txtKonstaSymbolZahranicni.Size = New System.Drawing.Size(52, 21)
        Me.txtKonstaSymbolZahranicni.TabIndex = 464
        Me.txtKonstaSymbolZahranicni.Text = "0008"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(222, 30)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(80, 14)
        Me.UltraLabel1.TabIndex = 465
        Me.UltraLabel1.Text = "Konst.Symbol :"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(222, 57)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(80, 14)
        Me.UltraLabel6.TabIndex = 466
        Me.UltraLabel6.Text = "Konst.Symbol :"
        '
        'setMKSOFT_PDL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 643)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "setMKSOFT_PDL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nastavení exportu MKSoft - Přijaté dodací listy"
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtTuzemskoZakladDane_MD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtZahraniciDPH_Typ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZahraniciZakladDane_MD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZahraniciZakladDane_DL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZahraniciDPH_MD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZahraniciDPH_DL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtTuzemskoDPH_Typ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTuzemskoZakladDane_DL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTuzemskoDPH_MD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTuzemskoDPH_DL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtTypDokladuTuzemsko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTypDokladuZahranicni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKonstaSymbolTuzemsko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKonstaSymbolZahranicni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents txtTuzemskoZakladDane_MD As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel2_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtTypDokladuZahranicni As Ixleza.Controls.ITextEditor
    Friend WithEvents txtTypDokladuTuzemsko As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents btnSelectFolder As Ixleza.Controls.IStandardButton
    Friend WithEvents txtDefaultFolder As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents txtTuzemskoZakladDane_DL As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents txtZahraniciDPH_Typ As Ixleza.Controls.ITextEditor
    Friend WithEvents txtZahraniciZakladDane_MD As Ixleza.Controls.ITextEditor
    Friend WithEvents txtZahraniciZakladDane_DL As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents txtZahraniciDPH_MD As Ixleza.Controls.ITextEditor
    Friend WithEvents txtZahraniciDPH_DL As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents txtTuzemskoDPH_Typ As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents txtTuzemskoDPH_MD As Ixleza.Controls.ITextEditor
    Friend WithEvents txtTuzemskoDPH_DL As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtKonstaSymbolTuzemsko As Ixleza.Controls.ITextEditor
    Friend WithEvents txtKonstaSymbolZahranicni As Ixleza.Controls.ITextEditor
End Class
