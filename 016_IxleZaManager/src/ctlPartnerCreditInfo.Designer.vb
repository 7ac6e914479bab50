<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPartnerCreditInfo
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPartnerCreditInfo))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pgBefore = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.pgAfter = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.lblVycerpany = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel
        Me.lblPoSplatnosti = New Ixleza.Controls.ILabel
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.UltraPanel4 = New Infragistics.Win.Misc.UltraPanel
        Me.lblCelkem = New Ixleza.Controls.ILabel
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.lblFaktury = New Ixleza.Controls.ILabel
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraPanel5 = New Infragistics.Win.Misc.UltraPanel
        Me.lblDodListy = New Ixleza.Controls.ILabel
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.lblDodListyLabel = New Ixleza.Controls.ILabel
        Me.UltraPanel6 = New Infragistics.Win.Misc.UltraPanel
        Me.lblPoSplatnostiKredit = New Ixleza.Controls.ILabel
        Me.lblMena_6 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel1255 = New Ixleza.Controls.ILabel
        Me.picWarning = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.imgProgress = New System.Windows.Forms.PictureBox
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.UltraPanel4.ClientArea.SuspendLayout()
        Me.UltraPanel4.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraPanel5.ClientArea.SuspendLayout()
        Me.UltraPanel5.SuspendLayout()
        Me.UltraPanel6.ClientArea.SuspendLayout()
        Me.UltraPanel6.SuspendLayout()
        CType(Me.imgProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pgBefore
        '
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance1.BorderColor = System.Drawing.Color.LightGray
        Me.pgBefore.Appearance = Appearance1
        Me.pgBefore.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.pgBefore.Dock = System.Windows.Forms.DockStyle.Top
        Appearance5.BackColor = System.Drawing.Color.GreenYellow
        Appearance5.BackColor2 = System.Drawing.Color.LimeGreen
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.pgBefore.FillAppearance = Appearance5
        Me.pgBefore.Location = New System.Drawing.Point(5, 21)
        Me.pgBefore.Name = "pgBefore"
        Me.pgBefore.Size = New System.Drawing.Size(105, 12)
        Me.pgBefore.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.pgBefore.TabIndex = 1
        Me.pgBefore.Text = "[Formatted]"
        Me.pgBefore.TextVisible = False
        Me.pgBefore.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pgBefore.Value = 30
        '
        'pgAfter
        '
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance2.BorderColor = System.Drawing.Color.LightGray
        Me.pgAfter.Appearance = Appearance2
        Me.pgAfter.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.pgAfter.Dock = System.Windows.Forms.DockStyle.Top
        Appearance6.BackColor = System.Drawing.Color.GreenYellow
        Appearance6.BackColor2 = System.Drawing.Color.LimeGreen
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.pgAfter.FillAppearance = Appearance6
        Me.pgAfter.Location = New System.Drawing.Point(5, 128)
        Me.pgAfter.Name = "pgAfter"
        Me.pgAfter.Size = New System.Drawing.Size(105, 12)
        Me.pgAfter.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.pgAfter.TabIndex = 4
        Me.pgAfter.Text = "[Formatted]"
        Me.pgAfter.TextVisible = False
        Me.pgAfter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pgAfter.Value = 80
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.lblVycerpany)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.lblMena_2)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel2.Location = New System.Drawing.Point(5, 49)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(105, 16)
        Me.UltraPanel2.TabIndex = 9
        '
        'lblVycerpany
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Calibri"
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblVycerpany.Appearance = Appearance9
        Me.lblVycerpany.AutoTranslate = False
        Me.lblVycerpany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVycerpany.Location = New System.Drawing.Point(19, 0)
        Me.lblVycerpany.Name = "lblVycerpany"
        Me.lblVycerpany.Size = New System.Drawing.Size(61, 16)
        Me.lblVycerpany.TabIndex = 7
        Me.lblVycerpany.Text = "0 000 000"
        '
        'UltraLabel4
        '
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(19, 16)
        Me.UltraLabel4.TabIndex = 11
        Me.UltraLabel4.Text = "Σ"
        '
        'lblMena_2
        '
        Appearance10.FontData.Name = "Calibri"
        Appearance10.FontData.SizeInPoints = 7.0!
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance10
        Me.lblMena_2.AutoTranslate = False
        Me.lblMena_2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_2.Location = New System.Drawing.Point(80, 0)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_2.TabIndex = 8
        Me.lblMena_2.Text = "CZK"
        '
        'UltraPanel3
        '
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblPoSplatnosti)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.ILabel4)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblMena_3)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel3.Location = New System.Drawing.Point(5, 156)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(105, 16)
        Me.UltraPanel3.TabIndex = 10
        '
        'lblPoSplatnosti
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Calibri"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblPoSplatnosti.Appearance = Appearance8
        Me.lblPoSplatnosti.AutoTranslate = False
        Me.lblPoSplatnosti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPoSplatnosti.Location = New System.Drawing.Point(19, 0)
        Me.lblPoSplatnosti.Name = "lblPoSplatnosti"
        Me.lblPoSplatnosti.Size = New System.Drawing.Size(61, 16)
        Me.lblPoSplatnosti.TabIndex = 7
        Me.lblPoSplatnosti.Text = "0 000 000"
        '
        'ILabel4
        '
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance3
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel4.Location = New System.Drawing.Point(0, 0)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(19, 16)
        Me.ILabel4.TabIndex = 13
        Me.ILabel4.Text = "Σ"
        '
        'lblMena_3
        '
        Appearance4.FontData.Name = "Calibri"
        Appearance4.FontData.SizeInPoints = 7.0!
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance4
        Me.lblMena_3.AutoTranslate = False
        Me.lblMena_3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_3.Location = New System.Drawing.Point(80, 0)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_3.TabIndex = 8
        Me.lblMena_3.Text = "CZK"
        '
        'UltraPanel4
        '
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.lblCelkem)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.lblMena_1)
        Me.UltraPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel4.Location = New System.Drawing.Point(5, 33)
        Me.UltraPanel4.Name = "UltraPanel4"
        Me.UltraPanel4.Size = New System.Drawing.Size(105, 16)
        Me.UltraPanel4.TabIndex = 11
        '
        'lblCelkem
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Calibri"
        Appearance11.FontData.SizeInPoints = 10.0!
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblCelkem.Appearance = Appearance11
        Me.lblCelkem.AutoTranslate = False
        Me.lblCelkem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCelkem.Location = New System.Drawing.Point(0, 0)
        Me.lblCelkem.Name = "lblCelkem"
        Me.lblCelkem.Size = New System.Drawing.Size(80, 16)
        Me.lblCelkem.TabIndex = 7
        Me.lblCelkem.Text = "0 000 000"
        '
        'lblMena_1
        '
        Appearance12.FontData.Name = "Calibri"
        Appearance12.FontData.SizeInPoints = 7.0!
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance12
        Me.lblMena_1.AutoTranslate = False
        Me.lblMena_1.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_1.Location = New System.Drawing.Point(80, 0)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_1.TabIndex = 8
        Me.lblMena_1.Text = "CZK"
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
        Me.UltraPanel1.Location = New System.Drawing.Point(5, 65)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(105, 16)
        Me.UltraPanel1.TabIndex = 17
        '
        'lblFaktury
        '
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.FontData.Name = "Calibri"
        Appearance13.FontData.SizeInPoints = 10.0!
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblFaktury.Appearance = Appearance13
        Me.lblFaktury.AutoTranslate = False
        Me.lblFaktury.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFaktury.Location = New System.Drawing.Point(19, 0)
        Me.lblFaktury.Name = "lblFaktury"
        Me.lblFaktury.Size = New System.Drawing.Size(61, 16)
        Me.lblFaktury.TabIndex = 7
        Me.lblFaktury.Text = "0 000 000"
        '
        'lblMena_4
        '
        Appearance14.FontData.Name = "Calibri"
        Appearance14.FontData.SizeInPoints = 7.0!
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance14
        Me.lblMena_4.AutoTranslate = False
        Me.lblMena_4.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_4.Location = New System.Drawing.Point(80, 0)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_4.TabIndex = 8
        Me.lblMena_4.Text = "CZK"
        '
        'UltraLabel7
        '
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(19, 16)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Text = "FA"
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
        Me.UltraPanel5.Location = New System.Drawing.Point(5, 81)
        Me.UltraPanel5.Name = "UltraPanel5"
        Me.UltraPanel5.Size = New System.Drawing.Size(105, 16)
        Me.UltraPanel5.TabIndex = 18
        '
        'lblDodListy
        '
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.FontData.Name = "Calibri"
        Appearance16.FontData.SizeInPoints = 10.0!
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblDodListy.Appearance = Appearance16
        Me.lblDodListy.AutoTranslate = False
        Me.lblDodListy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDodListy.Location = New System.Drawing.Point(19, 0)
        Me.lblDodListy.Name = "lblDodListy"
        Me.lblDodListy.Size = New System.Drawing.Size(61, 16)
        Me.lblDodListy.TabIndex = 7
        Me.lblDodListy.Text = "0 000 000"
        '
        'lblMena_5
        '
        Appearance17.FontData.Name = "Calibri"
        Appearance17.FontData.SizeInPoints = 7.0!
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance17
        Me.lblMena_5.AutoTranslate = False
        Me.lblMena_5.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_5.Location = New System.Drawing.Point(80, 0)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_5.TabIndex = 8
        Me.lblMena_5.Text = "CZK"
        '
        'lblDodListyLabel
        '
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblDodListyLabel.Appearance = Appearance18
        Me.lblDodListyLabel.AutoSize = True
        Me.lblDodListyLabel.AutoTranslate = True
        Me.lblDodListyLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDodListyLabel.Location = New System.Drawing.Point(0, 0)
        Me.lblDodListyLabel.Name = "lblDodListyLabel"
        Me.lblDodListyLabel.Size = New System.Drawing.Size(19, 16)
        Me.lblDodListyLabel.TabIndex = 6
        Me.lblDodListyLabel.Text = "DL"
        '
        'UltraPanel6
        '
        '
        'UltraPanel6.ClientArea
        '
        Me.UltraPanel6.ClientArea.Controls.Add(Me.lblPoSplatnostiKredit)
        Me.UltraPanel6.ClientArea.Controls.Add(Me.lblMena_6)
        Me.UltraPanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel6.Location = New System.Drawing.Point(5, 140)
        Me.UltraPanel6.Name = "UltraPanel6"
        Me.UltraPanel6.Size = New System.Drawing.Size(105, 16)
        Me.UltraPanel6.TabIndex = 19
        '
        'lblPoSplatnostiKredit
        '
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Calibri"
        Appearance19.FontData.SizeInPoints = 10.0!
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblPoSplatnostiKredit.Appearance = Appearance19
        Me.lblPoSplatnostiKredit.AutoTranslate = False
        Me.lblPoSplatnostiKredit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPoSplatnostiKredit.Location = New System.Drawing.Point(0, 0)
        Me.lblPoSplatnostiKredit.Name = "lblPoSplatnostiKredit"
        Me.lblPoSplatnostiKredit.Size = New System.Drawing.Size(80, 16)
        Me.lblPoSplatnostiKredit.TabIndex = 7
        Me.lblPoSplatnostiKredit.Text = "0 000 000"
        '
        'lblMena_6
        '
        Appearance20.FontData.Name = "Calibri"
        Appearance20.FontData.SizeInPoints = 7.0!
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblMena_6.Appearance = Appearance20
        Me.lblMena_6.AutoTranslate = False
        Me.lblMena_6.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena_6.Location = New System.Drawing.Point(80, 0)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.Size = New System.Drawing.Size(25, 16)
        Me.lblMena_6.TabIndex = 8
        Me.lblMena_6.Text = "CZK"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 97)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 15)
        Me.Panel1.TabIndex = 20
        '
        'UltraLabel3
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BackColor2 = System.Drawing.Color.Transparent
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraLabel3.Appearance = Appearance21
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 5)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(2, 305)
        Me.UltraLabel3.TabIndex = 14
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance22.BackColor = System.Drawing.Color.DarkGray
        Appearance22.BackColor2 = System.Drawing.Color.LightGray
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel1.Appearance = Appearance22
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(2, 5)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1, 305)
        Me.UltraLabel1.TabIndex = 13
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.FontData.Name = "Calibri"
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance23
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel9.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel9.Location = New System.Drawing.Point(5, 112)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(105, 16)
        Me.UltraLabel9.TabIndex = 21
        Me.UltraLabel9.Text = "Po splatnosti"
        '
        'UltraLabel1255
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.FontData.Name = "Calibri"
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel1255.Appearance = Appearance24
        Me.UltraLabel1255.AutoTranslate = True
        Me.UltraLabel1255.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1255.Location = New System.Drawing.Point(5, 5)
        Me.UltraLabel1255.Name = "UltraLabel1255"
        Me.UltraLabel1255.Size = New System.Drawing.Size(105, 16)
        Me.UltraLabel1255.TabIndex = 22
        Me.UltraLabel1255.Text = "Kredit (základní)"
        '
        'picWarning
        '
        Me.picWarning.BorderShadowColor = System.Drawing.Color.Empty
        Me.picWarning.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picWarning.Image = CType(resources.GetObject("picWarning.Image"), Object)
        Me.picWarning.Location = New System.Drawing.Point(5, 216)
        Me.picWarning.Name = "picWarning"
        Me.picWarning.Size = New System.Drawing.Size(105, 61)
        Me.picWarning.TabIndex = 15
        '
        'imgProgress
        '
        Me.imgProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgProgress.Image = My.Resources.Resources.indicator
        Me.imgProgress.Location = New System.Drawing.Point(5, 277)
        Me.imgProgress.Name = "imgProgress"
        Me.imgProgress.Size = New System.Drawing.Size(105, 33)
        Me.imgProgress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgProgress.TabIndex = 16
        Me.imgProgress.TabStop = False
        Me.imgProgress.Visible = False
        '
        'ctlPartnerCreditInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.UltraPanel3)
        Me.Controls.Add(Me.UltraPanel6)
        Me.Controls.Add(Me.pgAfter)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.picWarning)
        Me.Controls.Add(Me.imgProgress)
        Me.Controls.Add(Me.UltraPanel5)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.UltraPanel2)
        Me.Controls.Add(Me.UltraPanel4)
        Me.Controls.Add(Me.pgBefore)
        Me.Controls.Add(Me.UltraLabel1255)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Name = "ctlPartnerCreditInfo"
        Me.Padding = New System.Windows.Forms.Padding(2, 5, 5, 5)
        Me.Size = New System.Drawing.Size(115, 315)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.ResumeLayout(False)
        Me.UltraPanel4.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraPanel5.ClientArea.ResumeLayout(False)
        Me.UltraPanel5.ClientArea.PerformLayout()
        Me.UltraPanel5.ResumeLayout(False)
        Me.UltraPanel6.ClientArea.ResumeLayout(False)
        Me.UltraPanel6.ResumeLayout(False)
        CType(Me.imgProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pgBefore As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pgAfter As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblVycerpany As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblPoSplatnosti As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel4 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblCelkem As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents picWarning As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents imgProgress As System.Windows.Forms.PictureBox
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblFaktury As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel5 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblDodListy As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Friend WithEvents lblDodListyLabel As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel6 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblPoSplatnostiKredit As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1255 As Ixleza.Controls.ILabel

End Class
