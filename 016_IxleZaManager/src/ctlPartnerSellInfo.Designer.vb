<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPartnerSellInfo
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
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblMax = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.lblMena_1 = New Ixleza.Controls.ILabel()
        Me.pg_1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.pg_2 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_3 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_4 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_5 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_6 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_7 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_8 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_9 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_10 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.pg_11 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblMin = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.lblMena_2 = New Ixleza.Controls.ILabel()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblSum = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.lblMena_3 = New Ixleza.Controls.ILabel()
        Me.UltraPanel4 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblAvg = New Ixleza.Controls.ILabel()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.lblMena_4 = New Ixleza.Controls.ILabel()
        Me.pg_0 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraPanel5 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblAktual = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblMena_5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.pnBonusPoints = New Infragistics.Win.Misc.UltraPanel()
        Me.lblBonusPoints = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.imgProgress = New System.Windows.Forms.PictureBox()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.UltraPanel4.ClientArea.SuspendLayout()
        Me.UltraPanel4.SuspendLayout()
        Me.UltraPanel5.ClientArea.SuspendLayout()
        Me.UltraPanel5.SuspendLayout()
        Me.pnBonusPoints.ClientArea.SuspendLayout()
        Me.pnBonusPoints.SuspendLayout()
        CType(Me.imgProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMax
        '
        Appearance54.FontData.BoldAsString = "False"
        Appearance54.FontData.Name = "Calibri"
        Appearance54.FontData.SizeInPoints = 10.0!
        Appearance54.TextHAlignAsString = "Right"
        Appearance54.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblMax.Appearance = Appearance54
        Me.lblMax.AutoTranslate = False
        Me.lblMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMax.Location = New System.Drawing.Point(25, 0)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(81, 18)
        Me.lblMax.TabIndex = 7
        Me.lblMax.Text = "000"
        '
        'UltraLabel3
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Appearance32.BackColor2 = System.Drawing.Color.Transparent
        Appearance32.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.UltraLabel3.Appearance = Appearance32
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 23)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(2, 285)
        Me.UltraLabel3.TabIndex = 24
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance31.BackColor = System.Drawing.Color.DarkGray
        Appearance31.BackColor2 = System.Drawing.Color.LightGray
        Appearance31.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraLabel1.Appearance = Appearance31
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(2, 5)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1, 303)
        Me.UltraLabel1.TabIndex = 23
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_1
        '
        Appearance25.FontData.Name = "Calibri"
        Appearance25.FontData.SizeInPoints = 7.0!
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance25
        Me.lblMena_1.AutoTranslate = False
        Me.lblMena_1.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_1.Location = New System.Drawing.Point(106, 0)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.Size = New System.Drawing.Size(25, 18)
        Me.lblMena_1.TabIndex = 8
        Me.lblMena_1.Text = "CZK"
        '
        'pg_1
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance12.BorderColor = System.Drawing.Color.Gainsboro
        Appearance12.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance12.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance12.FontData.Name = "Arial"
        Appearance12.FontData.SizeInPoints = 7.0!
        Appearance12.TextHAlignAsString = "Left"
        Me.pg_1.Appearance = Appearance12
        Me.pg_1.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance11.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance11.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance11.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_1.FillAppearance = Appearance11
        Me.pg_1.Location = New System.Drawing.Point(5, 56)
        Me.pg_1.Name = "pg_1"
        Me.pg_1.Size = New System.Drawing.Size(131, 10)
        Me.pg_1.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_1.TabIndex = 18
        Me.pg_1.Tag = ""
        Me.pg_1.Text = "01.11"
        Me.pg_1.UseAppStyling = False
        Me.pg_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_1.Value = 50
        '
        'UltraPanel3
        '
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblMax)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraLabel6)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblMena_1)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel3.Location = New System.Drawing.Point(5, 166)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(131, 18)
        Me.UltraPanel3.TabIndex = 20
        '
        'UltraLabel6
        '
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance23
        Me.UltraLabel6.AutoTranslate = False
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(25, 18)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.Text = "▲"
        '
        'pg_2
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BackColor2 = System.Drawing.Color.White
        Appearance24.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.Gainsboro
        Appearance24.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance24.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance24.FontData.Name = "Arial"
        Appearance24.FontData.SizeInPoints = 7.0!
        Appearance24.TextHAlignAsString = "Left"
        Me.pg_2.Appearance = Appearance24
        Me.pg_2.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_2.Dock = System.Windows.Forms.DockStyle.Top
        Appearance29.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance29.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance29.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_2.FillAppearance = Appearance29
        Me.pg_2.Location = New System.Drawing.Point(5, 66)
        Me.pg_2.Name = "pg_2"
        Me.pg_2.Size = New System.Drawing.Size(131, 10)
        Me.pg_2.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_2.TabIndex = 27
        Me.pg_2.Tag = ""
        Me.pg_2.Text = "01.11"
        Me.pg_2.UseAppStyling = False
        Me.pg_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_2.Value = 80
        '
        'pg_3
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Appearance30.BackColor2 = System.Drawing.Color.White
        Appearance30.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance30.BorderColor = System.Drawing.Color.Gainsboro
        Appearance30.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance30.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance30.FontData.Name = "Arial"
        Appearance30.FontData.SizeInPoints = 7.0!
        Appearance30.TextHAlignAsString = "Left"
        Me.pg_3.Appearance = Appearance30
        Me.pg_3.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_3.Dock = System.Windows.Forms.DockStyle.Top
        Appearance27.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance27.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance27.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_3.FillAppearance = Appearance27
        Me.pg_3.Location = New System.Drawing.Point(5, 76)
        Me.pg_3.Name = "pg_3"
        Me.pg_3.Size = New System.Drawing.Size(131, 10)
        Me.pg_3.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_3.TabIndex = 28
        Me.pg_3.Tag = ""
        Me.pg_3.Text = "01.11"
        Me.pg_3.UseAppStyling = False
        Me.pg_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_3.Value = 80
        '
        'pg_4
        '
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance28.BorderColor = System.Drawing.Color.Gainsboro
        Appearance28.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance28.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance28.FontData.Name = "Arial"
        Appearance28.FontData.SizeInPoints = 7.0!
        Appearance28.TextHAlignAsString = "Left"
        Me.pg_4.Appearance = Appearance28
        Me.pg_4.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_4.Dock = System.Windows.Forms.DockStyle.Top
        Appearance13.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance13.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance13.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_4.FillAppearance = Appearance13
        Me.pg_4.Location = New System.Drawing.Point(5, 86)
        Me.pg_4.Name = "pg_4"
        Me.pg_4.Size = New System.Drawing.Size(131, 10)
        Me.pg_4.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_4.TabIndex = 29
        Me.pg_4.Tag = ""
        Me.pg_4.Text = "01.11"
        Me.pg_4.UseAppStyling = False
        Me.pg_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_4.Value = 80
        '
        'pg_5
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance14.BorderColor = System.Drawing.Color.Gainsboro
        Appearance14.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance14.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance14.FontData.Name = "Arial"
        Appearance14.FontData.SizeInPoints = 7.0!
        Appearance14.TextHAlignAsString = "Left"
        Me.pg_5.Appearance = Appearance14
        Me.pg_5.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_5.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_5.FillAppearance = Appearance2
        Me.pg_5.Location = New System.Drawing.Point(5, 96)
        Me.pg_5.Name = "pg_5"
        Me.pg_5.Size = New System.Drawing.Size(131, 10)
        Me.pg_5.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_5.TabIndex = 30
        Me.pg_5.Tag = ""
        Me.pg_5.Text = "01.11"
        Me.pg_5.UseAppStyling = False
        Me.pg_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_5.Value = 80
        '
        'pg_6
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.Gainsboro
        Appearance1.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance1.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance1.FontData.Name = "Arial"
        Appearance1.FontData.SizeInPoints = 7.0!
        Appearance1.TextHAlignAsString = "Left"
        Me.pg_6.Appearance = Appearance1
        Me.pg_6.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_6.Dock = System.Windows.Forms.DockStyle.Top
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_6.FillAppearance = Appearance3
        Me.pg_6.Location = New System.Drawing.Point(5, 106)
        Me.pg_6.Name = "pg_6"
        Me.pg_6.Size = New System.Drawing.Size(131, 10)
        Me.pg_6.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_6.TabIndex = 31
        Me.pg_6.Tag = ""
        Me.pg_6.Text = "01.11"
        Me.pg_6.UseAppStyling = False
        Me.pg_6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_6.Value = 80
        '
        'pg_7
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance17.BorderColor = System.Drawing.Color.Gainsboro
        Appearance17.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance17.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance17.FontData.Name = "Arial"
        Appearance17.FontData.SizeInPoints = 7.0!
        Appearance17.TextHAlignAsString = "Left"
        Me.pg_7.Appearance = Appearance17
        Me.pg_7.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_7.Dock = System.Windows.Forms.DockStyle.Top
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_7.FillAppearance = Appearance4
        Me.pg_7.Location = New System.Drawing.Point(5, 116)
        Me.pg_7.Name = "pg_7"
        Me.pg_7.Size = New System.Drawing.Size(131, 10)
        Me.pg_7.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_7.TabIndex = 32
        Me.pg_7.Tag = ""
        Me.pg_7.Text = "01.11"
        Me.pg_7.UseAppStyling = False
        Me.pg_7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_7.Value = 80
        '
        'pg_8
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance19.BorderColor = System.Drawing.Color.Gainsboro
        Appearance19.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance19.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance19.FontData.Name = "Arial"
        Appearance19.FontData.SizeInPoints = 7.0!
        Appearance19.TextHAlignAsString = "Left"
        Me.pg_8.Appearance = Appearance19
        Me.pg_8.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_8.Dock = System.Windows.Forms.DockStyle.Top
        Appearance16.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance16.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance16.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_8.FillAppearance = Appearance16
        Me.pg_8.Location = New System.Drawing.Point(5, 126)
        Me.pg_8.Name = "pg_8"
        Me.pg_8.Size = New System.Drawing.Size(131, 10)
        Me.pg_8.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_8.TabIndex = 33
        Me.pg_8.Tag = ""
        Me.pg_8.Text = "01.11"
        Me.pg_8.UseAppStyling = False
        Me.pg_8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_8.Value = 80
        '
        'pg_9
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.BackColor2 = System.Drawing.Color.White
        Appearance18.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance18.BorderColor = System.Drawing.Color.Gainsboro
        Appearance18.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance18.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance18.FontData.Name = "Arial"
        Appearance18.FontData.SizeInPoints = 7.0!
        Appearance18.TextHAlignAsString = "Left"
        Me.pg_9.Appearance = Appearance18
        Me.pg_9.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_9.Dock = System.Windows.Forms.DockStyle.Top
        Appearance5.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_9.FillAppearance = Appearance5
        Me.pg_9.Location = New System.Drawing.Point(5, 136)
        Me.pg_9.Name = "pg_9"
        Me.pg_9.Size = New System.Drawing.Size(131, 10)
        Me.pg_9.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_9.TabIndex = 34
        Me.pg_9.Tag = ""
        Me.pg_9.Text = "01.11"
        Me.pg_9.UseAppStyling = False
        Me.pg_9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_9.Value = 80
        '
        'pg_10
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BackColor2 = System.Drawing.Color.White
        Appearance22.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.Gainsboro
        Appearance22.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance22.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance22.FontData.Name = "Arial"
        Appearance22.FontData.SizeInPoints = 7.0!
        Appearance22.TextHAlignAsString = "Left"
        Me.pg_10.Appearance = Appearance22
        Me.pg_10.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_10.Dock = System.Windows.Forms.DockStyle.Top
        Appearance6.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_10.FillAppearance = Appearance6
        Me.pg_10.Location = New System.Drawing.Point(5, 146)
        Me.pg_10.Name = "pg_10"
        Me.pg_10.Size = New System.Drawing.Size(131, 10)
        Me.pg_10.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_10.TabIndex = 35
        Me.pg_10.Tag = ""
        Me.pg_10.Text = "01.11"
        Me.pg_10.UseAppStyling = False
        Me.pg_10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_10.Value = 80
        '
        'pg_11
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance8.BorderColor = System.Drawing.Color.Gainsboro
        Appearance8.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance8.BorderColor3DBase = System.Drawing.Color.Silver
        Appearance8.FontData.Name = "Arial"
        Appearance8.FontData.SizeInPoints = 7.0!
        Appearance8.TextHAlignAsString = "Left"
        Me.pg_11.Appearance = Appearance8
        Me.pg_11.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_11.Dock = System.Windows.Forms.DockStyle.Top
        Appearance21.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance21.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance21.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_11.FillAppearance = Appearance21
        Me.pg_11.Location = New System.Drawing.Point(5, 156)
        Me.pg_11.Name = "pg_11"
        Me.pg_11.Size = New System.Drawing.Size(131, 10)
        Me.pg_11.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_11.TabIndex = 36
        Me.pg_11.Tag = ""
        Me.pg_11.Text = "01.11"
        Me.pg_11.UseAppStyling = False
        Me.pg_11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_11.Value = 80
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblMin)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel7)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblMena_2)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(5, 202)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(131, 18)
        Me.UltraPanel1.TabIndex = 37
        '
        'lblMin
        '
        Appearance46.FontData.BoldAsString = "False"
        Appearance46.FontData.Name = "Calibri"
        Appearance46.FontData.SizeInPoints = 10.0!
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblMin.Appearance = Appearance46
        Me.lblMin.AutoTranslate = False
        Me.lblMin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMin.Location = New System.Drawing.Point(25, 0)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(81, 18)
        Me.lblMin.TabIndex = 7
        Me.lblMin.Text = "000"
        '
        'UltraLabel7
        '
        Appearance47.TextHAlignAsString = "Center"
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance47
        Me.UltraLabel7.AutoTranslate = False
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(25, 18)
        Me.UltraLabel7.TabIndex = 10
        Me.UltraLabel7.Text = "▼"
        '
        'lblMena_2
        '
        Appearance20.FontData.Name = "Calibri"
        Appearance20.FontData.SizeInPoints = 7.0!
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance20
        Me.lblMena_2.AutoTranslate = False
        Me.lblMena_2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_2.Location = New System.Drawing.Point(106, 0)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.Size = New System.Drawing.Size(25, 18)
        Me.lblMena_2.TabIndex = 8
        Me.lblMena_2.Text = "CZK"
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.lblSum)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.lblMena_3)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel2.Location = New System.Drawing.Point(5, 221)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(131, 18)
        Me.UltraPanel2.TabIndex = 38
        '
        'lblSum
        '
        Appearance48.FontData.BoldAsString = "False"
        Appearance48.FontData.Name = "Calibri"
        Appearance48.FontData.SizeInPoints = 10.0!
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblSum.Appearance = Appearance48
        Me.lblSum.AutoTranslate = False
        Me.lblSum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSum.Location = New System.Drawing.Point(25, 0)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(81, 18)
        Me.lblSum.TabIndex = 7
        Me.lblSum.Text = "000"
        '
        'UltraLabel4
        '
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.AutoTranslate = False
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(25, 18)
        Me.UltraLabel4.TabIndex = 10
        Me.UltraLabel4.Text = "Σ"
        '
        'lblMena_3
        '
        Appearance39.FontData.Name = "Calibri"
        Appearance39.FontData.SizeInPoints = 7.0!
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance39
        Me.lblMena_3.AutoTranslate = False
        Me.lblMena_3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_3.Location = New System.Drawing.Point(106, 0)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.Size = New System.Drawing.Size(25, 18)
        Me.lblMena_3.TabIndex = 8
        Me.lblMena_3.Text = "CZK"
        '
        'UltraPanel4
        '
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.lblAvg)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel10)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.lblMena_4)
        Me.UltraPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel4.Location = New System.Drawing.Point(5, 184)
        Me.UltraPanel4.Name = "UltraPanel4"
        Me.UltraPanel4.Size = New System.Drawing.Size(131, 18)
        Me.UltraPanel4.TabIndex = 39
        '
        'lblAvg
        '
        Appearance38.FontData.BoldAsString = "False"
        Appearance38.FontData.Name = "Calibri"
        Appearance38.FontData.SizeInPoints = 10.0!
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblAvg.Appearance = Appearance38
        Me.lblAvg.AutoTranslate = False
        Me.lblAvg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAvg.Location = New System.Drawing.Point(25, 0)
        Me.lblAvg.Name = "lblAvg"
        Me.lblAvg.Size = New System.Drawing.Size(81, 18)
        Me.lblAvg.TabIndex = 7
        Me.lblAvg.Text = "000"
        '
        'UltraLabel10
        '
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance10
        Me.UltraLabel10.AutoTranslate = False
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(25, 18)
        Me.UltraLabel10.TabIndex = 10
        Me.UltraLabel10.Text = "Ø"
        '
        'lblMena_4
        '
        Appearance36.FontData.Name = "Calibri"
        Appearance36.FontData.SizeInPoints = 7.0!
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance36
        Me.lblMena_4.AutoTranslate = False
        Me.lblMena_4.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_4.Location = New System.Drawing.Point(106, 0)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.Size = New System.Drawing.Size(25, 18)
        Me.lblMena_4.TabIndex = 8
        Me.lblMena_4.Text = "CZK"
        '
        'pg_0
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.Gainsboro
        Appearance7.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance7.BorderColor3DBase = System.Drawing.Color.Silver
        Me.pg_0.Appearance = Appearance7
        Me.pg_0.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.pg_0.Dock = System.Windows.Forms.DockStyle.Top
        Appearance15.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance15.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance15.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.pg_0.FillAppearance = Appearance15
        Me.pg_0.Location = New System.Drawing.Point(5, 41)
        Me.pg_0.Name = "pg_0"
        Me.pg_0.Size = New System.Drawing.Size(131, 15)
        Me.pg_0.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pg_0.TabIndex = 40
        Me.pg_0.Text = "[Formatted]"
        Me.pg_0.TextVisible = False
        Me.pg_0.UseAppStyling = False
        Me.pg_0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pg_0.Value = 80
        '
        'UltraPanel5
        '
        '
        'UltraPanel5.ClientArea
        '
        Me.UltraPanel5.ClientArea.Controls.Add(Me.lblAktual)
        Me.UltraPanel5.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.UltraPanel5.ClientArea.Controls.Add(Me.lblMena_5)
        Me.UltraPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel5.Location = New System.Drawing.Point(5, 23)
        Me.UltraPanel5.Name = "UltraPanel5"
        Me.UltraPanel5.Size = New System.Drawing.Size(131, 18)
        Me.UltraPanel5.TabIndex = 41
        '
        'lblAktual
        '
        Appearance26.FontData.BoldAsString = "False"
        Appearance26.FontData.Name = "Calibri"
        Appearance26.FontData.SizeInPoints = 10.0!
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblAktual.Appearance = Appearance26
        Me.lblAktual.AutoTranslate = False
        Me.lblAktual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAktual.Location = New System.Drawing.Point(25, 0)
        Me.lblAktual.Name = "lblAktual"
        Me.lblAktual.Size = New System.Drawing.Size(81, 18)
        Me.lblAktual.TabIndex = 7
        Me.lblAktual.Text = "000"
        '
        'UltraLabel2
        '
        Appearance33.FontData.Name = "Calibri"
        Appearance33.TextHAlignAsString = "Center"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance33
        Me.UltraLabel2.AutoTranslate = False
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(25, 18)
        Me.UltraLabel2.TabIndex = 10
        Me.UltraLabel2.Text = "A"
        '
        'lblMena_5
        '
        Appearance34.FontData.Name = "Calibri"
        Appearance34.FontData.SizeInPoints = 7.0!
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance34
        Me.lblMena_5.AutoTranslate = False
        Me.lblMena_5.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_5.Location = New System.Drawing.Point(106, 0)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.Size = New System.Drawing.Size(25, 18)
        Me.lblMena_5.TabIndex = 8
        Me.lblMena_5.Text = "CZK"
        '
        'UltraLabel9
        '
        Appearance35.FontData.Name = "Calibri"
        Appearance35.TextHAlignAsString = "Center"
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance35
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel9.Location = New System.Drawing.Point(3, 5)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(133, 18)
        Me.UltraLabel9.TabIndex = 42
        Me.UltraLabel9.Text = "Obrat zákazníka"
        '
        'UltraLabel5
        '
        Appearance37.BackColor = System.Drawing.Color.Gainsboro
        Appearance37.BackColor2 = System.Drawing.Color.DarkGray
        Appearance37.BackGradientStyle = CType(3, Infragistics.Win.GradientStyle)
        Me.UltraLabel5.Appearance = Appearance37
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(5, 220)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(131, 1)
        Me.UltraLabel5.TabIndex = 43
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnBonusPoints
        '
        '
        'pnBonusPoints.ClientArea
        '
        Me.pnBonusPoints.ClientArea.Controls.Add(Me.lblBonusPoints)
        Me.pnBonusPoints.ClientArea.Controls.Add(Me.ILabel2)
        Me.pnBonusPoints.ClientArea.Controls.Add(Me.ILabel3)
        Me.pnBonusPoints.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnBonusPoints.Location = New System.Drawing.Point(5, 240)
        Me.pnBonusPoints.Name = "pnBonusPoints"
        Me.pnBonusPoints.Size = New System.Drawing.Size(131, 18)
        Me.pnBonusPoints.TabIndex = 44
        '
        'lblBonusPoints
        '
        Appearance40.FontData.BoldAsString = "False"
        Appearance40.FontData.Name = "Calibri"
        Appearance40.FontData.SizeInPoints = 10.0!
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblBonusPoints.Appearance = Appearance40
        Me.lblBonusPoints.AutoTranslate = False
        Me.lblBonusPoints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBonusPoints.Location = New System.Drawing.Point(25, 0)
        Me.lblBonusPoints.Name = "lblBonusPoints"
        Me.lblBonusPoints.Size = New System.Drawing.Size(81, 18)
        Me.lblBonusPoints.TabIndex = 7
        Me.lblBonusPoints.Text = "000"
        '
        'ILabel2
        '
        Appearance41.Image = Global.IxleZa.Manager.My.Resources.Resources.info_16_blue
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance41.TextHAlignAsString = "Center"
        Appearance41.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance41
        Me.ILabel2.AutoTranslate = False
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel2.Location = New System.Drawing.Point(0, 0)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(25, 18)
        Me.ILabel2.TabIndex = 10
        '
        'ILabel3
        '
        Appearance42.FontData.Name = "Calibri"
        Appearance42.FontData.SizeInPoints = 7.0!
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance42
        Me.ILabel3.AutoTranslate = False
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel3.Location = New System.Drawing.Point(106, 0)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(25, 18)
        Me.ILabel3.TabIndex = 8
        Me.ILabel3.Text = "BP"
        '
        'ILabel4
        '
        Appearance43.BackColor = System.Drawing.Color.Gainsboro
        Appearance43.BackColor2 = System.Drawing.Color.DarkGray
        Appearance43.BackGradientStyle = CType(3, Infragistics.Win.GradientStyle)
        Me.ILabel4.Appearance = Appearance43
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel4.Location = New System.Drawing.Point(5, 239)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(131, 1)
        Me.ILabel4.TabIndex = 45
        Me.ILabel4.UseAppStyling = False
        Me.ILabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'imgProgress
        '
        Me.imgProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgProgress.Image = Global.IxleZa.Manager.My.Resources.Resources.indicator
        Me.imgProgress.Location = New System.Drawing.Point(5, 275)
        Me.imgProgress.Name = "imgProgress"
        Me.imgProgress.Size = New System.Drawing.Size(131, 33)
        Me.imgProgress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgProgress.TabIndex = 26
        Me.imgProgress.TabStop = False
        Me.imgProgress.Visible = False
        '
        'ctlPartnerSellInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnBonusPoints)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.UltraPanel2)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.UltraPanel4)
        Me.Controls.Add(Me.UltraPanel3)
        Me.Controls.Add(Me.pg_11)
        Me.Controls.Add(Me.pg_10)
        Me.Controls.Add(Me.pg_9)
        Me.Controls.Add(Me.pg_8)
        Me.Controls.Add(Me.pg_7)
        Me.Controls.Add(Me.pg_6)
        Me.Controls.Add(Me.pg_5)
        Me.Controls.Add(Me.pg_4)
        Me.Controls.Add(Me.pg_3)
        Me.Controls.Add(Me.pg_2)
        Me.Controls.Add(Me.pg_1)
        Me.Controls.Add(Me.imgProgress)
        Me.Controls.Add(Me.pg_0)
        Me.Controls.Add(Me.UltraPanel5)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Name = "ctlPartnerSellInfo"
        Me.Padding = New System.Windows.Forms.Padding(2, 5, 5, 5)
        Me.Size = New System.Drawing.Size(141, 313)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.ResumeLayout(False)
        Me.UltraPanel4.ResumeLayout(False)
        Me.UltraPanel5.ClientArea.ResumeLayout(False)
        Me.UltraPanel5.ResumeLayout(False)
        Me.pnBonusPoints.ClientArea.ResumeLayout(False)
        Me.pnBonusPoints.ResumeLayout(False)
        CType(Me.imgProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMax As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Friend WithEvents pg_1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents imgProgress As System.Windows.Forms.PictureBox
    Friend WithEvents pg_2 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_3 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_4 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_5 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_6 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_7 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_8 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_9 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_10 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pg_11 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblMin As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblSum As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel4 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblAvg As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Friend WithEvents pg_0 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraPanel5 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblAktual As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents pnBonusPoints As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblBonusPoints As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel

End Class
