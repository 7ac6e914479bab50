<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZamenaPolozky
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.optPonechatCenu = New Ixleza.Controls.IStandardOption
        Me.lblPo_PoSleve = New Ixleza.Controls.ILabel
        Me.lblPo_Sleva = New Ixleza.Controls.ILabel
        Me.lblPo_MJ = New Ixleza.Controls.ILabel
        Me.lblRozdil_PoSleve = New Ixleza.Controls.ILabel
        Me.lblMena_3 = New Ixleza.Controls.ILabel
        Me.lblPred_PoSleve = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblPred_Sleva = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.lblPred_MJ = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.OptAktualizovatCenu = New Ixleza.Controls.IStandardOption
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.lblPuvodniPolozka = New Ixleza.Controls.ILabel
        Me.lblNovaPolozka = New Ixleza.Controls.ILabel
        Me.LblPo_Marze = New Ixleza.Controls.ILabel
        Me.lblRozdil_Marze = New Ixleza.Controls.ILabel
        Me.lblMena_2 = New Ixleza.Controls.ILabel
        Me.lblPred_Marze = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.lblMena_1 = New Ixleza.Controls.ILabel
        Me.lblMena_5 = New Ixleza.Controls.ILabel
        Me.lblMena_4 = New Ixleza.Controls.ILabel
        Me.lblMena_7 = New Ixleza.Controls.ILabel
        Me.lblMena_8 = New Ixleza.Controls.ILabel
        Me.lblMena_6 = New Ixleza.Controls.ILabel
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.lblMena_10 = New Ixleza.Controls.ILabel
        Me.lblMena_9 = New Ixleza.Controls.ILabel
        Me.lblPoNC = New Ixleza.Controls.ILabel
        Me.lblPredNC = New Ixleza.Controls.ILabel
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.UltraLabel18 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 383)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(700, 44)
        Me.Panel6.TabIndex = 2
        '
        'UltraLabel7
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(700, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(618, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Tag = "<LS:324#>"
        Me.BtnCancel.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.Location = New System.Drawing.Point(540, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:323#>"
        Me.BtnOK.Text = "OK"
        '
        'optPonechatCenu
        '
        Me.optPonechatCenu.AutoTranslate = True
        Me.optPonechatCenu.Checked = True
        Me.optPonechatCenu.Location = New System.Drawing.Point(179, 238)
        Me.optPonechatCenu.Name = "optPonechatCenu"
        Me.optPonechatCenu.Size = New System.Drawing.Size(399, 21)
        Me.optPonechatCenu.TabIndex = 0
        Me.optPonechatCenu.TabStop = True
        Me.optPonechatCenu.Tag = "<LS:321#>"
        Me.optPonechatCenu.Text = "Ponechat cenu původní položky objednávky"
        Me.optPonechatCenu.UseVisualStyleBackColor = True
        '
        'lblPo_PoSleve
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblPo_PoSleve.Appearance = Appearance29
        Me.lblPo_PoSleve.AutoTranslate = True
        Me.lblPo_PoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPo_PoSleve.Location = New System.Drawing.Point(429, 203)
        Me.lblPo_PoSleve.Name = "lblPo_PoSleve"
        Me.lblPo_PoSleve.Size = New System.Drawing.Size(203, 18)
        Me.lblPo_PoSleve.TabIndex = 464
        Me.lblPo_PoSleve.Text = "0.0"
        '
        'lblPo_Sleva
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblPo_Sleva.Appearance = Appearance26
        Me.lblPo_Sleva.AutoTranslate = True
        Me.lblPo_Sleva.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPo_Sleva.Location = New System.Drawing.Point(429, 163)
        Me.lblPo_Sleva.Name = "lblPo_Sleva"
        Me.lblPo_Sleva.Size = New System.Drawing.Size(203, 18)
        Me.lblPo_Sleva.TabIndex = 461
        Me.lblPo_Sleva.Text = "0.0"
        '
        'lblPo_MJ
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblPo_MJ.Appearance = Appearance15
        Me.lblPo_MJ.AutoTranslate = True
        Me.lblPo_MJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPo_MJ.Location = New System.Drawing.Point(429, 143)
        Me.lblPo_MJ.Name = "lblPo_MJ"
        Me.lblPo_MJ.Size = New System.Drawing.Size(203, 18)
        Me.lblPo_MJ.TabIndex = 458
        Me.lblPo_MJ.Text = "0.0"
        '
        'lblRozdil_PoSleve
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.SizeInPoints = 14.0!
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblRozdil_PoSleve.Appearance = Appearance31
        Me.lblRozdil_PoSleve.AutoTranslate = True
        Me.lblRozdil_PoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblRozdil_PoSleve.Location = New System.Drawing.Point(429, 335)
        Me.lblRozdil_PoSleve.Name = "lblRozdil_PoSleve"
        Me.lblRozdil_PoSleve.Size = New System.Drawing.Size(203, 29)
        Me.lblRozdil_PoSleve.TabIndex = 455
        Me.lblRozdil_PoSleve.Text = "0.0"
        '
        'lblMena_3
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblMena_3.Appearance = Appearance30
        Me.lblMena_3.AutoTranslate = True
        Me.lblMena_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_3.Location = New System.Drawing.Point(638, 302)
        Me.lblMena_3.Name = "lblMena_3"
        Me.lblMena_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_3.Size = New System.Drawing.Size(35, 29)
        Me.lblMena_3.TabIndex = 454
        Me.lblMena_3.Text = "---"
        '
        'lblPred_PoSleve
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblPred_PoSleve.Appearance = Appearance3
        Me.lblPred_PoSleve.AutoTranslate = True
        Me.lblPred_PoSleve.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPred_PoSleve.Location = New System.Drawing.Point(179, 203)
        Me.lblPred_PoSleve.Name = "lblPred_PoSleve"
        Me.lblPred_PoSleve.Size = New System.Drawing.Size(203, 18)
        Me.lblPred_PoSleve.TabIndex = 449
        Me.lblPred_PoSleve.Text = "0.0"
        '
        'UltraLabel8
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance4
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(23, 203)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(154, 18)
        Me.UltraLabel8.TabIndex = 447
        Me.UltraLabel8.Tag = "<LS:319#>"
        Me.UltraLabel8.Text = "Cena po slevě celkem:"
        '
        'lblPred_Sleva
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblPred_Sleva.Appearance = Appearance6
        Me.lblPred_Sleva.AutoTranslate = True
        Me.lblPred_Sleva.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPred_Sleva.Location = New System.Drawing.Point(179, 163)
        Me.lblPred_Sleva.Name = "lblPred_Sleva"
        Me.lblPred_Sleva.Size = New System.Drawing.Size(203, 18)
        Me.lblPred_Sleva.TabIndex = 446
        Me.lblPred_Sleva.Text = "0.0"
        '
        'UltraLabel5
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(23, 163)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(154, 18)
        Me.UltraLabel5.TabIndex = 444
        Me.UltraLabel5.Tag = "<LS:318#>"
        Me.UltraLabel5.Text = "Sleva (%):"
        '
        'lblPred_MJ
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblPred_MJ.Appearance = Appearance22
        Me.lblPred_MJ.AutoTranslate = True
        Me.lblPred_MJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPred_MJ.Location = New System.Drawing.Point(179, 143)
        Me.lblPred_MJ.Name = "lblPred_MJ"
        Me.lblPred_MJ.Size = New System.Drawing.Size(203, 18)
        Me.lblPred_MJ.TabIndex = 443
        Me.lblPred_MJ.Text = "0.0"
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(23, 143)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(154, 18)
        Me.UltraLabel1.TabIndex = 441
        Me.UltraLabel1.Tag = "<LS:317#>"
        Me.UltraLabel1.Text = "MOC celkem:"
        '
        'OptAktualizovatCenu
        '
        Me.OptAktualizovatCenu.AutoTranslate = True
        Me.OptAktualizovatCenu.Location = New System.Drawing.Point(179, 265)
        Me.OptAktualizovatCenu.Name = "OptAktualizovatCenu"
        Me.OptAktualizovatCenu.Size = New System.Drawing.Size(399, 21)
        Me.OptAktualizovatCenu.TabIndex = 1
        Me.OptAktualizovatCenu.Tag = "<LS:322#>"
        Me.OptAktualizovatCenu.Text = "Aktualizovat cenu podle aktuální ceny zákazníka na novou položku"
        Me.OptAktualizovatCenu.UseVisualStyleBackColor = True
        '
        'UltraLabel4
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance27
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(429, 57)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(244, 20)
        Me.UltraLabel4.TabIndex = 477
        Me.UltraLabel4.Tag = "<LS:313#>"
        Me.UltraLabel4.Text = "Nová položka:"
        '
        'UltraLabel6
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance21
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(179, 57)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(244, 20)
        Me.UltraLabel6.TabIndex = 476
        Me.UltraLabel6.Tag = "<LS:312#>"
        Me.UltraLabel6.Text = "Původní položka:"
        '
        'lblPuvodniPolozka
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.SizeInPoints = 10.0!
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblPuvodniPolozka.Appearance = Appearance18
        Me.lblPuvodniPolozka.AutoTranslate = True
        Me.lblPuvodniPolozka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPuvodniPolozka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPuvodniPolozka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPuvodniPolozka.Location = New System.Drawing.Point(179, 79)
        Me.lblPuvodniPolozka.Name = "lblPuvodniPolozka"
        Me.lblPuvodniPolozka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPuvodniPolozka.Size = New System.Drawing.Size(244, 20)
        Me.lblPuvodniPolozka.TabIndex = 479
        Me.lblPuvodniPolozka.Text = "Původní položka:"
        '
        'lblNovaPolozka
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.SizeInPoints = 10.0!
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblNovaPolozka.Appearance = Appearance19
        Me.lblNovaPolozka.AutoTranslate = True
        Me.lblNovaPolozka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNovaPolozka.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNovaPolozka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNovaPolozka.Location = New System.Drawing.Point(429, 79)
        Me.lblNovaPolozka.Name = "lblNovaPolozka"
        Me.lblNovaPolozka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNovaPolozka.Size = New System.Drawing.Size(244, 20)
        Me.lblNovaPolozka.TabIndex = 480
        Me.lblNovaPolozka.Text = "Původní položka:"
        '
        'LblPo_Marze
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblPo_Marze.Appearance = Appearance23
        Me.LblPo_Marze.AutoTranslate = True
        Me.LblPo_Marze.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPo_Marze.Location = New System.Drawing.Point(429, 183)
        Me.LblPo_Marze.Name = "LblPo_Marze"
        Me.LblPo_Marze.Size = New System.Drawing.Size(203, 18)
        Me.LblPo_Marze.TabIndex = 485
        Me.LblPo_Marze.Text = "0.0"
        '
        'lblRozdil_Marze
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.SizeInPoints = 14.0!
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblRozdil_Marze.Appearance = Appearance24
        Me.lblRozdil_Marze.AutoTranslate = True
        Me.lblRozdil_Marze.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblRozdil_Marze.Location = New System.Drawing.Point(429, 302)
        Me.lblRozdil_Marze.Name = "lblRozdil_Marze"
        Me.lblRozdil_Marze.Size = New System.Drawing.Size(203, 29)
        Me.lblRozdil_Marze.TabIndex = 484
        Me.lblRozdil_Marze.Text = "0.0"
        '
        'lblMena_2
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblMena_2.Appearance = Appearance25
        Me.lblMena_2.AutoTranslate = True
        Me.lblMena_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_2.Location = New System.Drawing.Point(638, 335)
        Me.lblMena_2.Name = "lblMena_2"
        Me.lblMena_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_2.Size = New System.Drawing.Size(35, 29)
        Me.lblMena_2.TabIndex = 483
        Me.lblMena_2.Text = "---"
        '
        'lblPred_Marze
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblPred_Marze.Appearance = Appearance20
        Me.lblPred_Marze.AutoTranslate = True
        Me.lblPred_Marze.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPred_Marze.Location = New System.Drawing.Point(179, 183)
        Me.lblPred_Marze.Name = "lblPred_Marze"
        Me.lblPred_Marze.Size = New System.Drawing.Size(203, 18)
        Me.lblPred_Marze.TabIndex = 482
        Me.lblPred_Marze.Text = "0.0"
        '
        'UltraLabel12
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance41
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(23, 183)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(154, 18)
        Me.UltraLabel12.TabIndex = 481
        Me.UltraLabel12.Tag = "<LS:320#>"
        Me.UltraLabel12.Text = "Obchodní marže:"
        '
        'UltraLabel13
        '
        Appearance33.BackColor = System.Drawing.Color.LightGray
        Appearance33.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraLabel13.Appearance = Appearance33
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel13.Location = New System.Drawing.Point(179, 226)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(495, 1)
        Me.UltraLabel13.TabIndex = 486
        Me.UltraLabel13.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance32
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(178, 302)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(249, 29)
        Me.UltraLabel3.TabIndex = 487
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Obchodní marže po záměně:"
        '
        'UltraLabel9
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance39
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(178, 335)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(249, 29)
        Me.UltraLabel9.TabIndex = 488
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Rozdíl v ceně pro zákazníka:"
        '
        'lblMena_1
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblMena_1.Appearance = Appearance13
        Me.lblMena_1.AutoTranslate = True
        Me.lblMena_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_1.Location = New System.Drawing.Point(388, 143)
        Me.lblMena_1.Name = "lblMena_1"
        Me.lblMena_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_1.Size = New System.Drawing.Size(35, 18)
        Me.lblMena_1.TabIndex = 489
        Me.lblMena_1.Text = "---"
        '
        'lblMena_5
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.TextHAlignAsString = "Left"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblMena_5.Appearance = Appearance38
        Me.lblMena_5.AutoTranslate = True
        Me.lblMena_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_5.Location = New System.Drawing.Point(388, 203)
        Me.lblMena_5.Name = "lblMena_5"
        Me.lblMena_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_5.Size = New System.Drawing.Size(35, 18)
        Me.lblMena_5.TabIndex = 490
        Me.lblMena_5.Text = "---"
        '
        'lblMena_4
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblMena_4.Appearance = Appearance40
        Me.lblMena_4.AutoTranslate = True
        Me.lblMena_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_4.Location = New System.Drawing.Point(388, 183)
        Me.lblMena_4.Name = "lblMena_4"
        Me.lblMena_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_4.Size = New System.Drawing.Size(35, 18)
        Me.lblMena_4.TabIndex = 491
        Me.lblMena_4.Text = "---"
        '
        'lblMena_7
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblMena_7.Appearance = Appearance16
        Me.lblMena_7.AutoTranslate = True
        Me.lblMena_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_7.Location = New System.Drawing.Point(638, 183)
        Me.lblMena_7.Name = "lblMena_7"
        Me.lblMena_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_7.Size = New System.Drawing.Size(35, 18)
        Me.lblMena_7.TabIndex = 494
        Me.lblMena_7.Text = "---"
        '
        'lblMena_8
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Appearance34.TextHAlignAsString = "Left"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblMena_8.Appearance = Appearance34
        Me.lblMena_8.AutoTranslate = True
        Me.lblMena_8.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_8.Location = New System.Drawing.Point(638, 203)
        Me.lblMena_8.Name = "lblMena_8"
        Me.lblMena_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_8.Size = New System.Drawing.Size(35, 18)
        Me.lblMena_8.TabIndex = 493
        Me.lblMena_8.Text = "---"
        '
        'lblMena_6
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblMena_6.Appearance = Appearance35
        Me.lblMena_6.AutoTranslate = True
        Me.lblMena_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_6.Location = New System.Drawing.Point(638, 143)
        Me.lblMena_6.Name = "lblMena_6"
        Me.lblMena_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_6.Size = New System.Drawing.Size(35, 18)
        Me.lblMena_6.TabIndex = 492
        Me.lblMena_6.Text = "---"
        '
        'UltraLabel17
        '
        Appearance37.BackColor = System.Drawing.Color.LightGray
        Appearance37.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraLabel17.Appearance = Appearance37
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel17.Location = New System.Drawing.Point(179, 295)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(495, 1)
        Me.UltraLabel17.TabIndex = 495
        Me.UltraLabel17.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance36.BackColor = System.Drawing.Color.LightGray
        Appearance36.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraLabel2.Appearance = Appearance36
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Location = New System.Drawing.Point(179, 105)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(495, 1)
        Me.UltraLabel2.TabIndex = 497
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena_10
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblMena_10.Appearance = Appearance42
        Me.lblMena_10.AutoTranslate = True
        Me.lblMena_10.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_10.Location = New System.Drawing.Point(638, 112)
        Me.lblMena_10.Name = "lblMena_10"
        Me.lblMena_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_10.Size = New System.Drawing.Size(35, 18)
        Me.lblMena_10.TabIndex = 502
        Me.lblMena_10.Text = "---"
        '
        'lblMena_9
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMena_9.Appearance = Appearance7
        Me.lblMena_9.AutoTranslate = True
        Me.lblMena_9.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena_9.Location = New System.Drawing.Point(388, 112)
        Me.lblMena_9.Name = "lblMena_9"
        Me.lblMena_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena_9.Size = New System.Drawing.Size(35, 18)
        Me.lblMena_9.TabIndex = 501
        Me.lblMena_9.Text = "---"
        '
        'lblPoNC
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblPoNC.Appearance = Appearance8
        Me.lblPoNC.AutoTranslate = True
        Me.lblPoNC.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPoNC.Location = New System.Drawing.Point(429, 112)
        Me.lblPoNC.Name = "lblPoNC"
        Me.lblPoNC.Size = New System.Drawing.Size(203, 18)
        Me.lblPoNC.TabIndex = 500
        Me.lblPoNC.Text = "0.0"
        '
        'lblPredNC
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblPredNC.Appearance = Appearance9
        Me.lblPredNC.AutoTranslate = True
        Me.lblPredNC.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPredNC.Location = New System.Drawing.Point(179, 112)
        Me.lblPredNC.Name = "lblPredNC"
        Me.lblPredNC.Size = New System.Drawing.Size(203, 18)
        Me.lblPredNC.TabIndex = 499
        Me.lblPredNC.Text = "0.0"
        '
        'UltraLabel16
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance10
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel16.Location = New System.Drawing.Point(23, 112)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel16.Size = New System.Drawing.Size(154, 18)
        Me.UltraLabel16.TabIndex = 498
        Me.UltraLabel16.Tag = ""
        Me.UltraLabel16.Text = "Nákupní cena:"
        '
        'UltraLabel18
        '
        Appearance11.BackColor = System.Drawing.Color.LightGray
        Appearance11.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraLabel18.Appearance = Appearance11
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel18.Location = New System.Drawing.Point(178, 136)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(495, 1)
        Me.UltraLabel18.TabIndex = 503
        Me.UltraLabel18.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance12.BackColor = System.Drawing.Color.LightGray
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.ILabel1.Appearance = Appearance12
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.ILabel1.Location = New System.Drawing.Point(420, 59)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(1, 168)
        Me.ILabel1.TabIndex = 504
        Me.ILabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ILabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Záměna dodavatele položky"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Resize_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(700, 42)
        Me.ICaptionEditForm1.TabIndex = 505
        '
        'frmZamenaPolozky
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(700, 427)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.UltraLabel18)
        Me.Controls.Add(Me.lblMena_10)
        Me.Controls.Add(Me.lblMena_9)
        Me.Controls.Add(Me.lblPoNC)
        Me.Controls.Add(Me.lblPredNC)
        Me.Controls.Add(Me.UltraLabel16)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel17)
        Me.Controls.Add(Me.lblMena_7)
        Me.Controls.Add(Me.lblMena_8)
        Me.Controls.Add(Me.lblMena_6)
        Me.Controls.Add(Me.lblMena_4)
        Me.Controls.Add(Me.lblMena_5)
        Me.Controls.Add(Me.lblMena_1)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel13)
        Me.Controls.Add(Me.LblPo_Marze)
        Me.Controls.Add(Me.lblRozdil_Marze)
        Me.Controls.Add(Me.lblMena_2)
        Me.Controls.Add(Me.lblPred_Marze)
        Me.Controls.Add(Me.UltraLabel12)
        Me.Controls.Add(Me.lblNovaPolozka)
        Me.Controls.Add(Me.lblPuvodniPolozka)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.OptAktualizovatCenu)
        Me.Controls.Add(Me.lblPo_PoSleve)
        Me.Controls.Add(Me.lblPo_Sleva)
        Me.Controls.Add(Me.lblPo_MJ)
        Me.Controls.Add(Me.lblRozdil_PoSleve)
        Me.Controls.Add(Me.lblMena_3)
        Me.Controls.Add(Me.lblPred_PoSleve)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.lblPred_Sleva)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.lblPred_MJ)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.optPonechatCenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZamenaPolozky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:311#>"
        Me.Text = "Změna dodavatele"
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents optPonechatCenu As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents lblPo_PoSleve As Ixleza.Controls.ILabel
    Friend WithEvents lblPo_Sleva As Ixleza.Controls.ILabel
    Friend WithEvents lblPo_MJ As Ixleza.Controls.ILabel
    Friend WithEvents lblRozdil_PoSleve As Ixleza.Controls.ILabel
    Public WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Friend WithEvents lblPred_PoSleve As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblPred_Sleva As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblPred_MJ As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents OptAktualizovatCenu As Ixleza.Controls.IStandardOption
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Public WithEvents lblPuvodniPolozka As Ixleza.Controls.ILabel
    Public WithEvents lblNovaPolozka As Ixleza.Controls.ILabel
    Friend WithEvents LblPo_Marze As Ixleza.Controls.ILabel
    Friend WithEvents lblRozdil_Marze As Ixleza.Controls.ILabel
    Public WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Friend WithEvents lblPred_Marze As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_7 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_8 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_10 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_9 As Ixleza.Controls.ILabel
    Friend WithEvents lblPoNC As Ixleza.Controls.ILabel
    Friend WithEvents lblPredNC As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel18 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
