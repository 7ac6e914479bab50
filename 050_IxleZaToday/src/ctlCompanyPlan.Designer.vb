<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCompanyPlan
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
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCompanyPlan))
        Dim lblFaktury_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMena_4_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel7_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblCelkem_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMena_1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMena_5_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblDodListy_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblDodListyLabel_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblVycerpany_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel12_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMena_2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel6_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblPoSplatnosti_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMena_3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel9_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pgPlan2 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.picWarning = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblFaktury = New Ixleza.Controls.ILabel()
        Me.lblMena_4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.imgProgress = New System.Windows.Forms.PictureBox()
        Me.lblCelkem = New Ixleza.Controls.ILabel()
        Me.lblMena_1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lblMena_5 = New Ixleza.Controls.ILabel()
        Me.UltraPanel5 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblDodListy = New Ixleza.Controls.ILabel()
        Me.lblDodListyLabel = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblVycerpany = New Ixleza.Controls.ILabel()
        Me.UltraLabel12 = New Ixleza.Controls.ILabel()
        Me.lblMena_2 = New Ixleza.Controls.ILabel()
        Me.pgPlan1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblPoSplatnosti = New Ixleza.Controls.ILabel()
        Me.lblMena_3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel4 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.imgProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel5.ClientArea.SuspendLayout()
        Me.UltraPanel5.SuspendLayout()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.UltraPanel4.ClientArea.SuspendLayout()
        Me.UltraPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'pgPlan2
        '
        Appearance15.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = CType(20, Infragistics.Win.GradientStyle)
        Appearance15.BorderColor = System.Drawing.Color.LightGray
        Me.pgPlan2.Appearance = Appearance15
        Me.pgPlan2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.pgPlan2.Dock = System.Windows.Forms.DockStyle.Top
        Appearance16.BackColor = System.Drawing.Color.GreenYellow
        Appearance16.BackColor2 = System.Drawing.Color.LimeGreen
        Appearance16.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.pgPlan2.FillAppearance = Appearance16
        Me.pgPlan2.Location = New System.Drawing.Point(3, 141)
        Me.pgPlan2.Name = "pgPlan2"
        Me.pgPlan2.Size = New System.Drawing.Size(317, 12)
        Me.pgPlan2.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pgPlan2.TabIndex = 19
        Me.pgPlan2.Text = "[Formatted]"
        Me.pgPlan2.TextVisible = False
        Me.pgPlan2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pgPlan2.Value = 30
        '
        'picWarning
        '
        Me.picWarning.BorderShadowColor = System.Drawing.Color.Empty
        Me.picWarning.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picWarning.Image = resources.GetObject("picWarning.Image")
        Me.picWarning.Location = New System.Drawing.Point(3, 223)
        Me.picWarning.Name = "picWarning"
        Me.picWarning.Size = New System.Drawing.Size(317, 61)
        Me.picWarning.TabIndex = 27
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblFaktury)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblMena_4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel7)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(3, 125)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(317, 16)
        Me.UltraPanel1.TabIndex = 29
        '
        'lblFaktury
        '
        lblFaktury_Appearance.FontData.BoldAsString = "False"
        lblFaktury_Appearance.TextHAlignAsString = "Right"
        lblFaktury_Appearance.TextVAlignAsString = "Middle"
        Me.lblFaktury.Appearance = lblFaktury_Appearance
        Me.lblFaktury.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFaktury.Location = New System.Drawing.Point(20, 0)
        Me.lblFaktury.Name = "lblFaktury"
        Me.lblFaktury.Size = New System.Drawing.Size(272, 16)
        Me.lblFaktury.TabIndex = 7
        Me.lblFaktury.Text = "0 000 000"
        Me.lblFaktury.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'lblMena_4
        '
        lblMena_4_Appearance.FontData.SizeInPoints = 7.0!
        lblMena_4_Appearance.TextHAlignAsString = "Right"
        lblMena_4_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = lblMena_4_Appearance
        Me.lblMena_4.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_4.Location = New System.Drawing.Point(292, 0)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_4.TabIndex = 8
        Me.lblMena_4.Text = "CZK"
        Me.lblMena_4.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'UltraLabel7
        '
        UltraLabel7_Appearance.FontData.BoldAsString = "False"
        UltraLabel7_Appearance.TextHAlignAsString = "Left"
        UltraLabel7_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = UltraLabel7_Appearance
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(20, 16)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Text = "FA"
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'imgProgress
        '
        Me.imgProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgProgress.Location = New System.Drawing.Point(3, 284)
        Me.imgProgress.Name = "imgProgress"
        Me.imgProgress.Size = New System.Drawing.Size(317, 33)
        Me.imgProgress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgProgress.TabIndex = 28
        Me.imgProgress.TabStop = False
        Me.imgProgress.Visible = False
        '
        'lblCelkem
        '
        lblCelkem_Appearance.FontData.BoldAsString = "True"
        lblCelkem_Appearance.TextHAlignAsString = "Right"
        lblCelkem_Appearance.TextVAlignAsString = "Middle"
        Me.lblCelkem.Appearance = lblCelkem_Appearance
        Me.lblCelkem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCelkem.Location = New System.Drawing.Point(0, 16)
        Me.lblCelkem.Name = "lblCelkem"
        Me.lblCelkem.Size = New System.Drawing.Size(295, 16)
        Me.lblCelkem.TabIndex = 7
        Me.lblCelkem.Text = "0 000 000"
        Me.lblCelkem.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'lblMena_1
        '
        lblMena_1_Appearance.FontData.SizeInPoints = 7.0!
        lblMena_1_Appearance.TextHAlignAsString = "Right"
        lblMena_1_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = lblMena_1_Appearance
        Me.lblMena_1.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_1.Location = New System.Drawing.Point(295, 16)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_1.TabIndex = 8
        Me.lblMena_1.Text = "CZK"
        Me.lblMena_1.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance.BackColor = System.Drawing.Color.Transparent
        UltraLabel3_Appearance.BackColor2 = System.Drawing.Color.Transparent
        UltraLabel3_Appearance.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel3.Location = New System.Drawing.Point(1, 125)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(2, 192)
        Me.UltraLabel3.TabIndex = 26
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_5
        '
        lblMena_5_Appearance.FontData.SizeInPoints = 7.0!
        lblMena_5_Appearance.TextHAlignAsString = "Right"
        lblMena_5_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = lblMena_5_Appearance
        Me.lblMena_5.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_5.Location = New System.Drawing.Point(294, 0)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_5.TabIndex = 8
        Me.lblMena_5.Text = "CZK"
        Me.lblMena_5.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'UltraPanel5
        '
        '
        'UltraPanel5.ClientArea
        '
        Me.UltraPanel5.ClientArea.Controls.Add(Me.lblDodListy)
        Me.UltraPanel5.ClientArea.Controls.Add(Me.lblMena_5)
        Me.UltraPanel5.ClientArea.Controls.Add(Me.lblDodListyLabel)
        Me.UltraPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel5.Location = New System.Drawing.Point(1, 109)
        Me.UltraPanel5.Name = "UltraPanel5"
        Me.UltraPanel5.Size = New System.Drawing.Size(319, 16)
        Me.UltraPanel5.TabIndex = 30
        '
        'lblDodListy
        '
        lblDodListy_Appearance.FontData.BoldAsString = "False"
        lblDodListy_Appearance.TextHAlignAsString = "Right"
        lblDodListy_Appearance.TextVAlignAsString = "Middle"
        Me.lblDodListy.Appearance = lblDodListy_Appearance
        Me.lblDodListy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDodListy.Location = New System.Drawing.Point(21, 0)
        Me.lblDodListy.Name = "lblDodListy"
        Me.lblDodListy.Size = New System.Drawing.Size(273, 16)
        Me.lblDodListy.TabIndex = 7
        Me.lblDodListy.Text = "0 000 000"
        Me.lblDodListy.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'lblDodListyLabel
        '
        lblDodListyLabel_Appearance.FontData.BoldAsString = "False"
        lblDodListyLabel_Appearance.TextHAlignAsString = "Left"
        lblDodListyLabel_Appearance.TextVAlignAsString = "Middle"
        Me.lblDodListyLabel.Appearance = lblDodListyLabel_Appearance
        Me.lblDodListyLabel.AutoSize = True
        Me.lblDodListyLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDodListyLabel.Location = New System.Drawing.Point(0, 0)
        Me.lblDodListyLabel.Name = "lblDodListyLabel"
        Me.lblDodListyLabel.Size = New System.Drawing.Size(21, 16)
        Me.lblDodListyLabel.TabIndex = 6
        Me.lblDodListyLabel.Text = "DL"
        Me.lblDodListyLabel.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'UltraLabel1
        '
        UltraLabel1_Appearance.BackColor = System.Drawing.Color.DarkGray
        UltraLabel1_Appearance.BackColor2 = System.Drawing.Color.LightGray
        UltraLabel1_Appearance.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraLabel1.Appearance = UltraLabel1_Appearance
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 109)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1, 208)
        Me.UltraLabel1.TabIndex = 25
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        UltraLabel2_Appearance.BackColor = System.Drawing.Color.Gainsboro
        UltraLabel2_Appearance.BackColor2 = System.Drawing.Color.DarkGray
        UltraLabel2_Appearance.BackGradientStyle = CType(3, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = UltraLabel2_Appearance
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 108)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(320, 1)
        Me.UltraLabel2.TabIndex = 24
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblVycerpany
        '
        lblVycerpany_Appearance.FontData.BoldAsString = "True"
        lblVycerpany_Appearance.TextHAlignAsString = "Right"
        lblVycerpany_Appearance.TextVAlignAsString = "Middle"
        Me.lblVycerpany.Appearance = lblVycerpany_Appearance
        Me.lblVycerpany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVycerpany.Location = New System.Drawing.Point(0, 16)
        Me.lblVycerpany.Name = "lblVycerpany"
        Me.lblVycerpany.Size = New System.Drawing.Size(295, 16)
        Me.lblVycerpany.TabIndex = 7
        Me.lblVycerpany.Text = "0 000 000"
        Me.lblVycerpany.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'UltraLabel12
        '
        UltraLabel12_Appearance.TextHAlignAsString = "Center"
        UltraLabel12_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = UltraLabel12_Appearance
        Me.UltraLabel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel12.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(320, 16)
        Me.UltraLabel12.TabIndex = 6
        Me.UltraLabel12.Text = "Kredit celkem"
        Me.UltraLabel12.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'lblMena_2
        '
        lblMena_2_Appearance.FontData.SizeInPoints = 7.0!
        lblMena_2_Appearance.TextHAlignAsString = "Right"
        lblMena_2_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = lblMena_2_Appearance
        Me.lblMena_2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_2.Location = New System.Drawing.Point(295, 16)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_2.TabIndex = 8
        Me.lblMena_2.Text = "CZK"
        Me.lblMena_2.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'pgPlan1
        '
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = CType(20, Infragistics.Win.GradientStyle)
        Appearance11.BorderColor = System.Drawing.Color.LightGray
        Me.pgPlan1.Appearance = Appearance11
        Me.pgPlan1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.pgPlan1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance17.BackColor = System.Drawing.Color.GreenYellow
        Appearance17.BackColor2 = System.Drawing.Color.LimeGreen
        Appearance17.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.pgPlan1.FillAppearance = Appearance17
        Me.pgPlan1.Location = New System.Drawing.Point(0, 96)
        Me.pgPlan1.Name = "pgPlan1"
        Me.pgPlan1.Size = New System.Drawing.Size(320, 12)
        Me.pgPlan1.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pgPlan1.TabIndex = 20
        Me.pgPlan1.Text = "[Formatted]"
        Me.pgPlan1.TextVisible = False
        Me.pgPlan1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pgPlan1.Value = 80
        '
        'UltraLabel6
        '
        UltraLabel6_Appearance.TextHAlignAsString = "Center"
        UltraLabel6_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = UltraLabel6_Appearance
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(320, 16)
        Me.UltraLabel6.TabIndex = 6
        Me.UltraLabel6.Text = "Vyčerpaný celkem"
        Me.UltraLabel6.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'UltraPanel3
        '
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblPoSplatnosti)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblMena_3)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraLabel9)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 64)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(320, 32)
        Me.UltraPanel3.TabIndex = 22
        '
        'lblPoSplatnosti
        '
        lblPoSplatnosti_Appearance.FontData.BoldAsString = "True"
        lblPoSplatnosti_Appearance.TextHAlignAsString = "Right"
        lblPoSplatnosti_Appearance.TextVAlignAsString = "Middle"
        Me.lblPoSplatnosti.Appearance = lblPoSplatnosti_Appearance
        Me.lblPoSplatnosti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPoSplatnosti.Location = New System.Drawing.Point(0, 16)
        Me.lblPoSplatnosti.Name = "lblPoSplatnosti"
        Me.lblPoSplatnosti.Size = New System.Drawing.Size(295, 16)
        Me.lblPoSplatnosti.TabIndex = 7
        Me.lblPoSplatnosti.Text = "0 000 000"
        Me.lblPoSplatnosti.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'lblMena_3
        '
        lblMena_3_Appearance.FontData.SizeInPoints = 7.0!
        lblMena_3_Appearance.TextHAlignAsString = "Right"
        lblMena_3_Appearance.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = lblMena_3_Appearance
        Me.lblMena_3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_3.Location = New System.Drawing.Point(295, 16)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_3.TabIndex = 8
        Me.lblMena_3.Text = "CZK"
        Me.lblMena_3.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'UltraLabel9
        '
        UltraLabel9_Appearance.TextHAlignAsString = "Center"
        UltraLabel9_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = UltraLabel9_Appearance
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel9.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(320, 16)
        Me.UltraLabel9.TabIndex = 6
        Me.UltraLabel9.Text = "Po splatnosti"
        Me.UltraLabel9.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.lblVycerpany)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.lblMena_2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel6)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 32)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(320, 32)
        Me.UltraPanel2.TabIndex = 21
        '
        'UltraPanel4
        '
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.lblCelkem)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.lblMena_1)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel12)
        Me.UltraPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel4.Name = "UltraPanel4"
        Me.UltraPanel4.Size = New System.Drawing.Size(320, 32)
        Me.UltraPanel4.TabIndex = 23
        '
        'ctlCompanyPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pgPlan2)
        Me.Controls.Add(Me.picWarning)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.imgProgress)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraPanel5)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.pgPlan1)
        Me.Controls.Add(Me.UltraPanel3)
        Me.Controls.Add(Me.UltraPanel2)
        Me.Controls.Add(Me.UltraPanel4)
        Me.Name = "ctlCompanyPlan"
        Me.Size = New System.Drawing.Size(320, 317)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.imgProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel5.ClientArea.ResumeLayout(False)
        Me.UltraPanel5.ClientArea.PerformLayout()
        Me.UltraPanel5.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.ResumeLayout(False)
        Me.UltraPanel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pgPlan2 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents picWarning As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblFaktury As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents imgProgress As System.Windows.Forms.PictureBox
    Friend WithEvents lblCelkem As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel5 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblDodListy As Ixleza.Controls.ILabel
    Friend WithEvents lblDodListyLabel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblVycerpany As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Friend WithEvents pgPlan1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblPoSplatnosti As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel4 As Infragistics.Win.Misc.UltraPanel

End Class
