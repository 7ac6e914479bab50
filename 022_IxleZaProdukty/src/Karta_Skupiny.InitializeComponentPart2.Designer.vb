Partial Public Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraEditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraEditorButton11 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraEditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraEditorButton13 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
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
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtCelniSazebnik
        '
        Me.txtCelniSazebnik.Location = New System.Drawing.Point(200, 59)
        Me.txtCelniSazebnik.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtCelniSazebnik.MaxLength = 15
        Me.txtCelniSazebnik.Name = "txtCelniSazebnik"
        Me.txtCelniSazebnik.Size = New System.Drawing.Size(176, 20)
        Me.txtCelniSazebnik.TabIndex = 351
        Me.txtCelniSazebnik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12889
        '
        Appearance42.ForeColor = System.Drawing.Color.Black
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel12889.Appearance = Appearance42
        Me.UltraLabel12889.AutoTranslate = True
        Me.UltraLabel12889.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12889.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12889.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12889.Location = New System.Drawing.Point(53, 59)
        Me.UltraLabel12889.Name = "UltraLabel12889"
        Me.UltraLabel12889.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel12889.TabIndex = 352
        Me.UltraLabel12889.Tag = ""
        Me.UltraLabel12889.Text = "Celní sazebník:"
        '
        'nm_Vaha
        '
        Me.nm_Vaha.AccessibleName = "Editors"
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.nm_Vaha.Appearance = Appearance43
        Me.nm_Vaha.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Vaha.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nm_Vaha.FormatString = "#0.0000"
        Me.nm_Vaha.Location = New System.Drawing.Point(200, 38)
        Me.nm_Vaha.MaskInput = "nnnn.nnnn"
        Me.nm_Vaha.Name = "nm_Vaha"
        Me.nm_Vaha.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Vaha.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Vaha.Size = New System.Drawing.Size(123, 19)
        Me.nm_Vaha.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Vaha.TabIndex = 10048
        Me.nm_Vaha.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Ucet_Zaklad
        '
        Me.Ucet_Zaklad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Ucet_Zaklad.isReadOnly = False
        Me.Ucet_Zaklad.Location = New System.Drawing.Point(200, 144)
        Me.Ucet_Zaklad.Mode = Core.NETCore.Accounting.GUI.AX_Predkontace.ViewMode.CUSTOM_ONLY
        Me.Ucet_Zaklad.Name = "Ucet_Zaklad"
        Me.Ucet_Zaklad.Size = New System.Drawing.Size(177, 22)
        Me.Ucet_Zaklad.TabIndex = 337
        '
        'chkIndivPredkontace
        '
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkIndivPredkontace.Appearance = Appearance44
        Me.chkIndivPredkontace.AutoTranslate = True
        Me.chkIndivPredkontace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIndivPredkontace.Location = New System.Drawing.Point(68, 144)
        Me.chkIndivPredkontace.Name = "chkIndivPredkontace"
        Me.chkIndivPredkontace.Size = New System.Drawing.Size(126, 22)
        Me.chkIndivPredkontace.TabIndex = 338
        Me.chkIndivPredkontace.Tag = "<LS:487#>"
        Me.chkIndivPredkontace.Text = "Vlastní předkontace"
        '
        'Cbo_SazbaDPH
        '
        Me.Cbo_SazbaDPH.AccessibleDescription = "Editors_Admin"
        Me.Cbo_SazbaDPH.AccessibleName = "Editors_Admin"
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_SazbaDPH.Appearance = Appearance45
        Me.Cbo_SazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance46.Image = Global.IxleZa.Produkty.My.Resources.Resources.Options_16
        Appearance46.ImageHAlign = Infragistics.Win.HAlign.Center
        UltraEditorButton3.Appearance = Appearance46
        UltraEditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraEditorButton3.Key = "Get"
        UltraEditorButton3.Width = 20
        Me.Cbo_SazbaDPH.ButtonsRight.Add(UltraEditorButton3)
        Me.Cbo_SazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Cbo_SazbaDPH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.Cbo_SazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_SazbaDPH.Location = New System.Drawing.Point(200, 17)
        Me.Cbo_SazbaDPH.Name = "Cbo_SazbaDPH"
        Me.Cbo_SazbaDPH.Size = New System.Drawing.Size(176, 19)
        Me.Cbo_SazbaDPH.TabIndex = 258
        Me.Cbo_SazbaDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlSkupinaEAN1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.ILabel8)
        Me.Panel4.Controls.Add(Me.CtlBarCode1)
        Me.Panel4.Controls.Add(Me.UltraLabel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1103, 64)
        Me.Panel4.TabIndex = 0
        '
        'ILabel8
        '
        Me.ILabel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance47.FontData.BoldAsString = "False"
        Appearance47.FontData.ItalicAsString = "False"
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance47.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance47
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel8.Location = New System.Drawing.Point(8, 38)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(133, 20)
        Me.ILabel8.TabIndex = 334
        Me.ILabel8.Tag = ""
        Me.ILabel8.Text = "Dodatečné čárové kódy "
        '
        'CtlBarCode1
        '
        Me.CtlBarCode1.AccessibleDescription = "Editors"
        Me.CtlBarCode1.AccessibleName = "Editors"
        Me.CtlBarCode1.BarCode = ""
        Me.CtlBarCode1.Location = New System.Drawing.Point(122, 7)
        Me.CtlBarCode1.Name = "CtlBarCode1"
        Me.CtlBarCode1.Size = New System.Drawing.Size(177, 20)
        Me.CtlBarCode1.TabIndex = 333
        '
        'UltraLabel1
        '
        Appearance48.FontData.ItalicAsString = "False"
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance48
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 11)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(108, 14)
        Me.UltraLabel1.TabIndex = 332
        Me.UltraLabel1.Tag = "<LS:485#>"
        Me.UltraLabel1.Text = "Čárový kód (hlavní) :"
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.Panel12)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.Controls.Add(Me.Label23)
        Me.Panel12.Controls.Add(Me.nmQuantityMJ)
        Me.Panel12.Controls.Add(Me.Label22)
        Me.Panel12.Controls.Add(Me.ILabel4)
        Me.Panel12.Controls.Add(Me.Cbo_MJednotka_Nakupni)
        Me.Panel12.Controls.Add(Me.Label20)
        Me.Panel12.Controls.Add(Me.ChkIndicCenyExtra)
        Me.Panel12.Controls.Add(Me.chkUseSystemName)
        Me.Panel12.Controls.Add(Me.chkSkrytEshop)
        Me.Panel12.Controls.Add(Me.chkPocitatCenu)
        Me.Panel12.Controls.Add(Me.Cbo_MJednotka_Zakladni)
        Me.Panel12.Controls.Add(Me.ChkVyrobniCisla)
        Me.Panel12.Controls.Add(Me.UltraLabel6)
        Me.Panel12.Controls.Add(Me.chkProdatJakoSadu)
        Me.Panel12.Controls.Add(Me.Cbo_MJednotka_Prodejni)
        Me.Panel12.Controls.Add(Me.ILabel1)
        Me.Panel12.Controls.Add(Me.nmMinOrder)
        Me.Panel12.Controls.Add(Me.chbIsInXmlFeed)
        Me.Panel12.Controls.Add(Me.chkExportCenikProdukty)
        Me.Panel12.Controls.Add(Me.chkExportCenikSkupin)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1103, 339)
        Me.Panel12.TabIndex = 1
        '
        'Label23
        '
        Appearance49.FontData.ItalicAsString = "False"
        Appearance49.ForeColor = System.Drawing.Color.Black
        Appearance49.TextHAlignAsString = "Right"
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance49.TextVAlignAsString = "Middle"
        Me.Label23.Appearance = Appearance49
        Me.Label23.AutoTranslate = True
        Me.Label23.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(12, 81)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(181, 18)
        Me.Label23.TabIndex = 152
        Me.Label23.Tag = "<LS:484#>"
        Me.Label23.Text = "Prodejní MJ :"
        '
        'nmQuantityMJ
        '
        Me.nmQuantityMJ.AutoSize = False
        Me.nmQuantityMJ.FormatString = "#0.00"
        Me.nmQuantityMJ.Location = New System.Drawing.Point(199, 125)
        Me.nmQuantityMJ.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.nmQuantityMJ.MaskInput = "nnnn.nn"
        Me.nmQuantityMJ.MinValue = 0
        Me.nmQuantityMJ.Name = "nmQuantityMJ"
        Me.nmQuantityMJ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmQuantityMJ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmQuantityMJ.Size = New System.Drawing.Size(93, 21)
        Me.nmQuantityMJ.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmQuantityMJ.TabIndex = 10050
        Me.nmQuantityMJ.Value = 1.0R
        '
        'Label22
        '
        Appearance50.FontData.ItalicAsString = "False"
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance50.TextVAlignAsString = "Middle"
        Me.Label22.Appearance = Appearance50
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(12, 37)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(181, 18)
        Me.Label22.TabIndex = 146
        Me.Label22.Tag = "<LS:482#>"
        Me.Label22.Text = "Základní MJ :"
        '
        'ILabel4
        '
        Appearance51.FontData.ItalicAsString = "False"
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance51.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance51
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel4.ForeColor = System.Drawing.Color.Gray
        Me.ILabel4.Location = New System.Drawing.Point(12, 125)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(181, 21)
        Me.ILabel4.TabIndex = 10049
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Počet MJ v balení :"
        '
        'Cbo_MJednotka_Nakupni
        '
        Me.Cbo_MJednotka_Nakupni.AccessibleDescription = "Editors"
        Me.Cbo_MJednotka_Nakupni.AccessibleName = "Editors"
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_MJednotka_Nakupni.Appearance = Appearance52
        Me.Cbo_MJednotka_Nakupni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        UltraEditorButton11.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraEditorButton11.Key = "Get"
        UltraEditorButton11.Text = "..."
        UltraEditorButton11.Width = 20
        Me.Cbo_MJednotka_Nakupni.ButtonsRight.Add(UltraEditorButton11)
        Me.Cbo_MJednotka_Nakupni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Cbo_MJednotka_Nakupni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_MJednotka_Nakupni.Location = New System.Drawing.Point(199, 59)
        Me.Cbo_MJednotka_Nakupni.Name = "Cbo_MJednotka_Nakupni"
        Me.Cbo_MJednotka_Nakupni.Size = New System.Drawing.Size(177, 19)
        Me.Cbo_MJednotka_Nakupni.TabIndex = 235
        Me.Cbo_MJednotka_Nakupni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label20
        '
        Appearance53.FontData.ItalicAsString = "False"
        Appearance53.ForeColor = System.Drawing.Color.Black
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance53.TextVAlignAsString = "Middle"
        Me.Label20.Appearance = Appearance53
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(12, 61)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(181, 18)
        Me.Label20.TabIndex = 149
        Me.Label20.Tag = "<LS:483#>"
        Me.Label20.Text = "Nákupní MJ :"
        '
        'ChkIndicCenyExtra
        '
        Me.ChkIndicCenyExtra.AutoTranslate = True
        Me.ChkIndicCenyExtra.Location = New System.Drawing.Point(493, 135)
        Me.ChkIndicCenyExtra.Name = "ChkIndicCenyExtra"
        Me.ChkIndicCenyExtra.Size = New System.Drawing.Size(415, 18)
        Me.ChkIndicCenyExtra.TabIndex = 10046
        Me.ChkIndicCenyExtra.Tag = ""
        Me.ChkIndicCenyExtra.Text = "Uzamknout nákupní ceny produktů"
        '
        'chkUseSystemName
        '
        Me.chkUseSystemName.AutoTranslate = True
        Me.chkUseSystemName.Location = New System.Drawing.Point(493, 69)
        Me.chkUseSystemName.Name = "chkUseSystemName"
        Me.chkUseSystemName.Size = New System.Drawing.Size(401, 24)
        Me.chkUseSystemName.TabIndex = 10045
        Me.chkUseSystemName.Text = "Použít pouze systémový název (v eshopu)"
        '
        'chkSkrytEshop
        '
        Me.chkSkrytEshop.AccessibleName = "Editors"
        Appearance54.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkSkrytEshop.Appearance = Appearance54
        Me.chkSkrytEshop.AutoTranslate = True
        Me.chkSkrytEshop.BackColor = System.Drawing.Color.Transparent
        Me.chkSkrytEshop.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSkrytEshop.Location = New System.Drawing.Point(493, 93)
        Me.chkSkrytEshop.Name = "chkSkrytEshop"
        Me.chkSkrytEshop.Size = New System.Drawing.Size(146, 20)
        Me.chkSkrytEshop.TabIndex = 344
        Me.chkSkrytEshop.Tag = ""
        Me.chkSkrytEshop.Text = "Skrýt v eshopu"
        '
        'chkPocitatCenu
        '
        Appearance55.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkPocitatCenu.Appearance = Appearance55
        Me.chkPocitatCenu.AutoTranslate = True
        Me.chkPocitatCenu.Location = New System.Drawing.Point(493, 190)
        Me.chkPocitatCenu.Name = "chkPocitatCenu"
        Me.chkPocitatCenu.Size = New System.Drawing.Size(141, 22)
        Me.chkPocitatCenu.TabIndex = 361
        Me.chkPocitatCenu.Tag = ""
        Me.chkPocitatCenu.Text = "Počítat cenu"
        '
        'Cbo_MJednotka_Zakladni
        '
        Me.Cbo_MJednotka_Zakladni.AccessibleDescription = "Editors"
        Me.Cbo_MJednotka_Zakladni.AccessibleName = "Editors"
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_MJednotka_Zakladni.Appearance = Appearance56
        Me.Cbo_MJednotka_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        UltraEditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraEditorButton5.Key = "Get"
        UltraEditorButton5.Text = "..."
        UltraEditorButton5.Width = 20
        Me.Cbo_MJednotka_Zakladni.ButtonsRight.Add(UltraEditorButton5)
        Me.Cbo_MJednotka_Zakladni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Cbo_MJednotka_Zakladni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_MJednotka_Zakladni.Location = New System.Drawing.Point(199, 38)
        Me.Cbo_MJednotka_Zakladni.Name = "Cbo_MJednotka_Zakladni"
        Me.Cbo_MJednotka_Zakladni.Size = New System.Drawing.Size(177, 19)
        Me.Cbo_MJednotka_Zakladni.TabIndex = 232
        Me.Cbo_MJednotka_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkVyrobniCisla
        '
        Me.ChkVyrobniCisla.AccessibleName = "Editors"
        Appearance57.TextHAlignAsString = "Right"
        Appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ChkVyrobniCisla.Appearance = Appearance57
        Me.ChkVyrobniCisla.AutoTranslate = True
        Me.ChkVyrobniCisla.BackColor = System.Drawing.Color.Transparent
        Me.ChkVyrobniCisla.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkVyrobniCisla.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkVyrobniCisla.Location = New System.Drawing.Point(23, 153)
        Me.ChkVyrobniCisla.Name = "ChkVyrobniCisla"
        Me.ChkVyrobniCisla.Size = New System.Drawing.Size(167, 18)
        Me.ChkVyrobniCisla.TabIndex = 346
        Me.ChkVyrobniCisla.Tag = "<LS:76#>"
        Me.ChkVyrobniCisla.Text = "Evidovat sériová čísla :"
        '
        'UltraLabel6
        '
        Appearance58.FontData.ItalicAsString = "False"
        Appearance58.ForeColor = System.Drawing.Color.Black
        Appearance58.TextHAlignAsString = "Right"
        Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance58
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Location = New System.Drawing.Point(12, 101)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(181, 21)
        Me.UltraLabel6.TabIndex = 332
        Me.UltraLabel6.Tag = "<LS:965#>"
        Me.UltraLabel6.Text = "Minimální odběrové množství:"
        '
        'chkProdatJakoSadu
        '
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkProdatJakoSadu.Appearance = Appearance59
        Me.chkProdatJakoSadu.AutoTranslate = True
        Me.chkProdatJakoSadu.Location = New System.Drawing.Point(493, 172)
        Me.chkProdatJakoSadu.Name = "chkProdatJakoSadu"
        Me.chkProdatJakoSadu.Size = New System.Drawing.Size(141, 22)
        Me.chkProdatJakoSadu.TabIndex = 360
        Me.chkProdatJakoSadu.Tag = ""
        Me.chkProdatJakoSadu.Text = "Prodávat jako sadu"
        '
        'Cbo_MJednotka_Prodejni
        '
        Me.Cbo_MJednotka_Prodejni.AccessibleDescription = "Editors"
        Me.Cbo_MJednotka_Prodejni.AccessibleName = "Editors"
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_MJednotka_Prodejni.Appearance = Appearance60
        Me.Cbo_MJednotka_Prodejni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        UltraEditorButton13.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraEditorButton13.Key = "Get"
        UltraEditorButton13.Text = "..."
        UltraEditorButton13.Width = 20
        Me.Cbo_MJednotka_Prodejni.ButtonsRight.Add(UltraEditorButton13)
        Me.Cbo_MJednotka_Prodejni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Cbo_MJednotka_Prodejni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_MJednotka_Prodejni.Location = New System.Drawing.Point(199, 80)
        Me.Cbo_MJednotka_Prodejni.Name = "Cbo_MJednotka_Prodejni"
        Me.Cbo_MJednotka_Prodejni.Size = New System.Drawing.Size(177, 19)
        Me.Cbo_MJednotka_Prodejni.TabIndex = 238
        Me.Cbo_MJednotka_Prodejni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Me.ILabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.Image = Global.IxleZa.Produkty.My.Resources.Resources.Info_16
        Appearance61.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance61.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ILabel1.Appearance = Appearance61
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(199, 155)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(270, 43)
        Me.ILabel1.TabIndex = 347
        Me.ILabel1.Tag = "<LS:77#>"
        Me.ILabel1.Text = "Pro změnu nastavení musí být ve všech skladech nulový stav."
        '
        'nmMinOrder
        '
        Me.nmMinOrder.AutoSize = False
        Me.nmMinOrder.FormatString = "#0.00"
        Me.nmMinOrder.Location = New System.Drawing.Point(199, 101)
        Me.nmMinOrder.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.nmMinOrder.MaskInput = "nnnn.nn"
        Me.nmMinOrder.MinValue = 0
        Me.nmMinOrder.Name = "nmMinOrder"
        Me.nmMinOrder.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMinOrder.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMinOrder.Size = New System.Drawing.Size(93, 21)
        Me.nmMinOrder.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmMinOrder.TabIndex = 333
        Me.nmMinOrder.Value = 1.0R
        '
        'chbIsInXmlFeed
        '
        Me.chbIsInXmlFeed.AccessibleName = "Editors"
        Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chbIsInXmlFeed.Appearance = Appearance62
        Me.chbIsInXmlFeed.AutoTranslate = True
        Me.chbIsInXmlFeed.BackColor = System.Drawing.Color.Transparent
        Me.chbIsInXmlFeed.BackColorInternal = System.Drawing.Color.Transparent
        Me.chbIsInXmlFeed.Location = New System.Drawing.Point(493, 113)
        Me.chbIsInXmlFeed.Name = "chbIsInXmlFeed"
        Me.chbIsInXmlFeed.Size = New System.Drawing.Size(169, 20)
        Me.chbIsInXmlFeed.TabIndex = 345
        Me.chbIsInXmlFeed.Tag = ""
        Me.chbIsInXmlFeed.Text = "Nabízet skupinu v xml feedu"
        '
        'chkExportCenikProdukty
        '
        Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkExportCenikProdukty.Appearance = Appearance63
        Me.chkExportCenikProdukty.AutoTranslate = True
        Me.chkExportCenikProdukty.Location = New System.Drawing.Point(493, 34)
        Me.chkExportCenikProdukty.Name = "chkExportCenikProdukty"
        Me.chkExportCenikProdukty.Size = New System.Drawing.Size(268, 22)
        Me.chkExportCenikProdukty.TabIndex = 340
        Me.chkExportCenikProdukty.Tag = ""
        Me.chkExportCenikProdukty.Text = "Exportovat v ceníku (čísla produktů)"
        '
        'chkExportCenikSkupin
        '
        Appearance64.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkExportCenikSkupin.Appearance = Appearance64
        Me.chkExportCenikSkupin.AutoTranslate = True
        Me.chkExportCenikSkupin.Location = New System.Drawing.Point(493, 15)
        Me.chkExportCenikSkupin.Name = "chkExportCenikSkupin"
        Me.chkExportCenikSkupin.Size = New System.Drawing.Size(268, 22)
        Me.chkExportCenikSkupin.TabIndex = 339
        Me.chkExportCenikSkupin.Tag = ""
        Me.chkExportCenikSkupin.Text = "Exportovat v ceníku (čísla skupin)"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel21)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1103, 339)
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel21.Controls.Add(Me.nmBodovaHodnotaNakup)
        Me.Panel21.Controls.Add(Me.ILabel10)
        Me.Panel21.Controls.Add(Me.ILabel9)
        Me.Panel21.Controls.Add(Me.UltraLabel23)
        Me.Panel21.Controls.Add(Me.UltraLabel19)
        Me.Panel21.Controls.Add(Me.chkIndivBodovaHodnota)
        Me.Panel21.Controls.Add(Me.UltraLabel21)
        Me.Panel21.Controls.Add(Me.nmBodovaHodnotaDobropis)
        Me.Panel21.Controls.Add(Me.UltraLabel22)
        Me.Panel21.Controls.Add(Me.nmBodovaHodnotaFaktura)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(1103, 339)
        Me.Panel21.TabIndex = 0
        '
        'nmBodovaHodnotaNakup
        '
        Me.nmBodovaHodnotaNakup.AutoSize = False
        Me.nmBodovaHodnotaNakup.FormatString = "#0"
        Me.nmBodovaHodnotaNakup.Location = New System.Drawing.Point(156, 96)
        Me.nmBodovaHodnotaNakup.MaskInput = "nnnnnn"
        Me.nmBodovaHodnotaNakup.MinValue = 0
        Me.nmBodovaHodnotaNakup.Name = "nmBodovaHodnotaNakup"
        Me.nmBodovaHodnotaNakup.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBodovaHodnotaNakup.Size = New System.Drawing.Size(88, 20)
        Me.nmBodovaHodnotaNakup.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmBodovaHodnotaNakup.TabIndex = 364
        '
        'ILabel10
        '
        Me.ILabel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.ForeColor = System.Drawing.Color.Black
        Appearance65.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance65.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance65.TextHAlignAsString = "Left"
        Appearance65.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = Appearance65
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel10.ForeColor = System.Drawing.Color.Gray
        Me.ILabel10.Location = New System.Drawing.Point(250, 96)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Size = New System.Drawing.Size(123, 21)
        Me.ILabel10.TabIndex = 363
        Me.ILabel10.Tag = ""
        Me.ILabel10.Text = "Body"
        '
        'ILabel9
        '
        Appearance66.ForeColor = System.Drawing.Color.Black
        Appearance66.TextHAlignAsString = "Right"
        Appearance66.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance66.TextVAlignAsString = "Middle"
        Me.ILabel9.Appearance = Appearance66
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel9.ForeColor = System.Drawing.Color.Gray
        Me.ILabel9.Location = New System.Drawing.Point(8, 97)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(142, 17)
        Me.ILabel9.TabIndex = 362
        Me.ILabel9.Tag = ""
        Me.ILabel9.Text = "Hodnota při nákupu :"
        '
        'UltraLabel23
        '
        Me.UltraLabel23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance67.ForeColor = System.Drawing.Color.Black
        Appearance67.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance67.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance67.TextHAlignAsString = "Left"
        Appearance67.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance67
        Me.UltraLabel23.AutoTranslate = True
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel23.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel23.Location = New System.Drawing.Point(250, 64)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(123, 21)
        Me.UltraLabel23.TabIndex = 361
        Me.UltraLabel23.Tag = ""
        Me.UltraLabel23.Text = "Body"
        '
        'UltraLabel19
        '
        Appearance68.ForeColor = System.Drawing.Color.Black
        Appearance68.TextHAlignAsString = "Right"
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance68.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance68
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel19.Location = New System.Drawing.Point(8, 44)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(142, 17)
        Me.UltraLabel19.TabIndex = 358
        Me.UltraLabel19.Tag = "<LS:91#>"
        Me.UltraLabel19.Text = "Hodnota při prodeji :"
        '
        'chkIndivBodovaHodnota
        '
        Me.chkIndivBodovaHodnota.AccessibleName = "Editors"
        Appearance69.TextHAlignAsString = "Left"
        Appearance69.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.chkIndivBodovaHodnota.Appearance = Appearance69
        Me.chkIndivBodovaHodnota.AutoTranslate = True
        Me.chkIndivBodovaHodnota.BackColor = System.Drawing.Color.Transparent
        Me.chkIndivBodovaHodnota.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkIndivBodovaHodnota.Location = New System.Drawing.Point(156, 16)
        Me.chkIndivBodovaHodnota.Name = "chkIndivBodovaHodnota"
        Me.chkIndivBodovaHodnota.Size = New System.Drawing.Size(267, 18)
        Me.chkIndivBodovaHodnota.TabIndex = 355
        Me.chkIndivBodovaHodnota.Tag = "<LS:90#>"
        Me.chkIndivBodovaHodnota.Text = "Individuální bodová hodnota "
        '
        'UltraLabel21
        '
        Appearance70.ForeColor = System.Drawing.Color.Black
        Appearance70.TextHAlignAsString = "Right"
        Appearance70.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance70.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance70
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel21.Location = New System.Drawing.Point(8, 64)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(142, 17)
        Me.UltraLabel21.TabIndex = 359
        Me.UltraLabel21.Tag = "<LS:92#>"
        Me.UltraLabel21.Text = "Hodnota při vrácení :"
        '
        'nmBodovaHodnotaDobropis
        '
        Me.nmBodovaHodnotaDobropis.AutoSize = False
        Me.nmBodovaHodnotaDobropis.FormatString = "#0"
        Me.nmBodovaHodnotaDobropis.Location = New System.Drawing.Point(156, 64)
        Me.nmBodovaHodnotaDobropis.MaskInput = "nnnn"
        Me.nmBodovaHodnotaDobropis.MinValue = 0
        Me.nmBodovaHodnotaDobropis.Name = "nmBodovaHodnotaDobropis"
        Me.nmBodovaHodnotaDobropis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBodovaHodnotaDobropis.Size = New System.Drawing.Size(88, 20)
        Me.nmBodovaHodnotaDobropis.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmBodovaHodnotaDobropis.TabIndex = 357
        '
        'UltraLabel22
        '
        Me.UltraLabel22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance71.ForeColor = System.Drawing.Color.Black
        Appearance71.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance71.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance71.TextHAlignAsString = "Left"
        Appearance71.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance71
        Me.UltraLabel22.AutoTranslate = True
    End Sub
End Class
