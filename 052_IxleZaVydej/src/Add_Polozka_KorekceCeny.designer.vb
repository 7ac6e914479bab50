<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Polozka_KorekceCeny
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnContent = New System.Windows.Forms.Panel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.nmKorekceProcenta = New Ixleza.Controls.INumericEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.nmKorekcePo = New Ixleza.Controls.INumericEditor
        Me.nmKorekcePred = New Ixleza.Controls.INumericEditor
        Me.nmValue = New Ixleza.Controls.INumericEditor
        Me.CtlCeny1 = New IxleZa.Vydej.ctlCeny
        Me.AX_Doklad1 = New Core.AX_Doklad
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
        Me.InfoLabel1 = New Core.InfoLabel
        Me.pnContent.SuspendLayout()
        CType(Me.nmKorekceProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKorekcePo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKorekcePred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnContent
        '
        Me.pnContent.BackColor = System.Drawing.SystemColors.Control
        Me.pnContent.Controls.Add(Me.ILabel5)
        Me.pnContent.Controls.Add(Me.nmKorekceProcenta)
        Me.pnContent.Controls.Add(Me.ILabel4)
        Me.pnContent.Controls.Add(Me.ILabel3)
        Me.pnContent.Controls.Add(Me.ILabel2)
        Me.pnContent.Controls.Add(Me.lblMena)
        Me.pnContent.Controls.Add(Me.ILabel1)
        Me.pnContent.Controls.Add(Me.nmKorekcePo)
        Me.pnContent.Controls.Add(Me.nmKorekcePred)
        Me.pnContent.Controls.Add(Me.nmValue)
        Me.pnContent.Controls.Add(Me.CtlCeny1)
        Me.pnContent.Controls.Add(Me.AX_Doklad1)
        Me.pnContent.Controls.Add(Me.CtlProductGroup1)
        Me.pnContent.Controls.Add(Me.UltraLabel2)
        Me.pnContent.Controls.Add(Me.TxtPoznamka)
        Me.pnContent.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent.Location = New System.Drawing.Point(0, 22)
        Me.pnContent.Name = "pnContent"
        Me.pnContent.Padding = New System.Windows.Forms.Padding(15)
        Me.pnContent.Size = New System.Drawing.Size(708, 278)
        Me.pnContent.TabIndex = 369
        '
        'ILabel5
        '
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance11
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel5.Location = New System.Drawing.Point(452, 104)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel5.Size = New System.Drawing.Size(62, 23)
        Me.ILabel5.TabIndex = 545
        Me.ILabel5.Tag = ""
        Me.ILabel5.Text = "%"
        '
        'nmKorekceProcenta
        '
        Me.nmKorekceProcenta.AcceptNegative = False
        Appearance12.FontData.SizeInPoints = 12.0!
        Me.nmKorekceProcenta.Appearance = Appearance12
        Me.nmKorekceProcenta.AutoRound = True
        Me.nmKorekceProcenta.FormatString = "# ### ##0.00"
        Me.nmKorekceProcenta.IsCurrencyEditor = False
        Me.nmKorekceProcenta.Location = New System.Drawing.Point(452, 130)
        Me.nmKorekceProcenta.MaskInput = "-nnnnnn.nnn"
        Me.nmKorekceProcenta.Name = "nmKorekceProcenta"
        Me.nmKorekceProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmKorekceProcenta.Size = New System.Drawing.Size(62, 28)
        Me.nmKorekceProcenta.TabIndex = 544
        '
        'ILabel4
        '
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance20
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel4.Location = New System.Drawing.Point(516, 104)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel4.Size = New System.Drawing.Size(134, 23)
        Me.ILabel4.TabIndex = 543
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Celkem po korekci"
        '
        'ILabel3
        '
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance21
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(320, 104)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(134, 23)
        Me.ILabel3.TabIndex = 542
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Korekce (+/-)"
        '
        'ILabel2
        '
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance19
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(180, 104)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(134, 23)
        Me.ILabel2.TabIndex = 541
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Celkem před korekcí"
        '
        'lblMena
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance14
        Me.lblMena.AutoTranslate = True
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena.Location = New System.Drawing.Point(657, 130)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena.Size = New System.Drawing.Size(40, 28)
        Me.lblMena.TabIndex = 540
        Me.lblMena.Tag = ""
        Me.lblMena.Text = "---"
        '
        'ILabel1
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance15
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(22, 130)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(152, 28)
        Me.ILabel1.TabIndex = 539
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Korekce ceny:"
        '
        'nmKorekcePo
        '
        Me.nmKorekcePo.AcceptNegative = False
        Appearance17.FontData.SizeInPoints = 12.0!
        Me.nmKorekcePo.Appearance = Appearance17
        Me.nmKorekcePo.AutoRound = True
        Me.nmKorekcePo.FormatString = "# ### ##0.00"
        Me.nmKorekcePo.IsCurrencyEditor = False
        Me.nmKorekcePo.Location = New System.Drawing.Point(516, 130)
        Me.nmKorekcePo.MaskInput = "-nnnnnn.nnn"
        Me.nmKorekcePo.Name = "nmKorekcePo"
        Me.nmKorekcePo.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmKorekcePo.ReadOnly = True
        Me.nmKorekcePo.Size = New System.Drawing.Size(134, 28)
        Me.nmKorekcePo.TabIndex = 538
        '
        'nmKorekcePred
        '
        Me.nmKorekcePred.AcceptNegative = False
        Appearance18.FontData.SizeInPoints = 12.0!
        Me.nmKorekcePred.Appearance = Appearance18
        Me.nmKorekcePred.AutoRound = True
        Me.nmKorekcePred.FormatString = "# ### ##0.00"
        Me.nmKorekcePred.IsCurrencyEditor = False
        Me.nmKorekcePred.Location = New System.Drawing.Point(180, 130)
        Me.nmKorekcePred.MaskInput = "-nnnnnn.nnn"
        Me.nmKorekcePred.Name = "nmKorekcePred"
        Me.nmKorekcePred.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmKorekcePred.ReadOnly = True
        Me.nmKorekcePred.Size = New System.Drawing.Size(134, 28)
        Me.nmKorekcePred.TabIndex = 537
        '
        'nmValue
        '
        Me.nmValue.AcceptNegative = False
        Appearance16.FontData.SizeInPoints = 12.0!
        Me.nmValue.Appearance = Appearance16
        Me.nmValue.AutoRound = True
        Me.nmValue.FormatString = "# ### ##0.00"
        Me.nmValue.IsCurrencyEditor = False
        Me.nmValue.Location = New System.Drawing.Point(316, 130)
        Me.nmValue.MaskInput = "-nnnnnn.nnn"
        Me.nmValue.Name = "nmValue"
        Me.nmValue.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmValue.Size = New System.Drawing.Size(134, 28)
        Me.nmValue.TabIndex = 536
        '
        'CtlCeny1
        '
        Me.CtlCeny1.AllowNegative = False
        Me.CtlCeny1.CenaMO = 0.0R
        Me.CtlCeny1.DiscountPercent = 0.0R
        Me.CtlCeny1.EndPriceTotal = 0.0R
        Me.CtlCeny1.EndPriceUnit = 0.0R
        Me.CtlCeny1.IDMena = -1
        Me.CtlCeny1.IDMenaCizi = -1
        Me.CtlCeny1.IDProdukt = -1
        Me.CtlCeny1.Location = New System.Drawing.Point(42, 338)
        Me.CtlCeny1.LogItemType = Core.NETCore.ChangeLog.Enums.RecordTypes.VydejkaPolozka
        Me.CtlCeny1.Mnozstvi = 1.0R
        Me.CtlCeny1.Name = "CtlCeny1"
        Me.CtlCeny1.Size = New System.Drawing.Size(625, 166)
        Me.CtlCeny1.TabIndex = 535
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Standard
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(15, 72)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(681, 26)
        Me.AX_Doklad1.TabIndex = 532
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = False
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = False
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlProductGroup1.GetPodprodukt = True
        Me.CtlProductGroup1.GroupCode = "ABC123456"
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(15, 15)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.CtlProductGroup1.Size = New System.Drawing.Size(678, 60)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'UltraLabel2
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(22, 173)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel2.TabIndex = 376
        Me.UltraLabel2.Tag = "<LS:341#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'TxtPoznamka
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance3
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(180, 173)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(470, 63)
        Me.TxtPoznamka.TabIndex = 4
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnCleneniDPH)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnPredkontace)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 300)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(708, 44)
        Me.Panel6.TabIndex = 370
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
        Me.UltraLabel7.Size = New System.Drawing.Size(708, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(624, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 3
        Me.BtnStorno.Tag = "<LS:348#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnCleneniDPH
        '
        Me.BtnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCleneniDPH.AutoTranslate = True
        Me.BtnCleneniDPH.Location = New System.Drawing.Point(102, 10)
        Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
        Me.BtnCleneniDPH.ShowOutline = False
        Me.BtnCleneniDPH.Size = New System.Drawing.Size(84, 25)
        Me.BtnCleneniDPH.TabIndex = 21
        Me.BtnCleneniDPH.TabStop = False
        Me.BtnCleneniDPH.Tag = "<LS:345#>"
        Me.BtnCleneniDPH.Text = "Členění DPH"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(548, 11)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = "<LS:346#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPredkontace
        '
        Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnPredkontace.AutoTranslate = True
        Me.BtnPredkontace.Location = New System.Drawing.Point(12, 10)
        Me.BtnPredkontace.Name = "BtnPredkontace"
        Me.BtnPredkontace.ShowOutline = False
        Me.BtnPredkontace.Size = New System.Drawing.Size(84, 25)
        Me.BtnPredkontace.TabIndex = 20
        Me.BtnPredkontace.TabStop = False
        Me.BtnPredkontace.Tag = "<LS:344#>"
        Me.BtnPredkontace.Text = "Předkontace"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(708, 22)
        Me.InfoLabel1.TabIndex = 371
        Me.InfoLabel1.TabStop = False
        Me.InfoLabel1.UnlockButton = False
        '
        'Add_Polozka_KorekceCeny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 344)
        Me.Controls.Add(Me.pnContent)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Name = "Add_Polozka_KorekceCeny"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add_Polozka_KorekceCeny"
        Me.pnContent.ResumeLayout(False)
        Me.pnContent.PerformLayout()
        CType(Me.nmKorekceProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKorekcePo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKorekcePred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnContent As System.Windows.Forms.Panel
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents CtlCeny1 As ctlCeny
    Friend WithEvents nmKorekcePo As Ixleza.Controls.INumericEditor
    Friend WithEvents nmKorekcePred As Ixleza.Controls.INumericEditor
    Friend WithEvents nmValue As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena As Ixleza.Controls.ILabel
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents ILabel4 As Ixleza.Controls.ILabel
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Public WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents nmKorekceProcenta As Ixleza.Controls.INumericEditor
End Class
