Partial Public Class Doklad
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'LblMena_Cizi_7
        '
        Appearance118.TextHAlignAsString = "Left"
        Appearance118.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_7.Appearance = Appearance118
        Me.LblMena_Cizi_7.AutoTranslate = False
        Me.LblMena_Cizi_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_7.Location = New System.Drawing.Point(859, 84)
        Me.LblMena_Cizi_7.Name = "LblMena_Cizi_7"
        Me.LblMena_Cizi_7.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_7.TabIndex = 381
        Me.LblMena_Cizi_7.Text = "---"
        '
        'LblMena_Cizi_1
        '
        Me.LblMena_Cizi_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance119.TextHAlignAsString = "Left"
        Appearance119.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_1.Appearance = Appearance119
        Me.LblMena_Cizi_1.AutoTranslate = False
        Me.LblMena_Cizi_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_1.Location = New System.Drawing.Point(859, 3)
        Me.LblMena_Cizi_1.Name = "LblMena_Cizi_1"
        Me.LblMena_Cizi_1.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_1.TabIndex = 367
        Me.LblMena_Cizi_1.Text = "---"
        '
        'nm_Zalohy
        '
        Me.nm_Zalohy.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.nm_Zalohy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance120.BackColor = System.Drawing.Color.Transparent
        Appearance120.BackColor2 = System.Drawing.Color.Transparent
        Appearance120.TextHAlignAsString = "Right"
        Appearance120.TextVAlignAsString = "Middle"
        Me.nm_Zalohy.Appearance = Appearance120
        Me.nm_Zalohy.AutoTranslate = False
        Me.nm_Zalohy.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zalohy.Location = New System.Drawing.Point(586, 58)
        Me.nm_Zalohy.Name = "nm_Zalohy"
        Me.nm_Zalohy.Size = New System.Drawing.Size(121, 17)
        Me.nm_Zalohy.TabIndex = 359
        Me.nm_Zalohy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Celkem_Cizi
        '
        Me.nm_Celkem_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.nm_Celkem_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BackColor2 = System.Drawing.Color.Transparent
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.nm_Celkem_Cizi.Appearance = Appearance4
        Me.nm_Celkem_Cizi.AutoTranslate = False
        Me.nm_Celkem_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Celkem_Cizi.Location = New System.Drawing.Point(745, 83)
        Me.nm_Celkem_Cizi.Name = "nm_Celkem_Cizi"
        Me.nm_Celkem_Cizi.Size = New System.Drawing.Size(110, 18)
        Me.nm_Celkem_Cizi.TabIndex = 380
        Me.nm_Celkem_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Cizi_6
        '
        Me.LblMena_Cizi_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance121.TextHAlignAsString = "Left"
        Appearance121.TextVAlignAsString = "Middle"
        Me.LblMena_Cizi_6.Appearance = Appearance121
        Me.LblMena_Cizi_6.AutoTranslate = False
        Me.LblMena_Cizi_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Cizi_6.Location = New System.Drawing.Point(859, 59)
        Me.LblMena_Cizi_6.Name = "LblMena_Cizi_6"
        Me.LblMena_Cizi_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Cizi_6.TabIndex = 377
        Me.LblMena_Cizi_6.Text = "---"
        '
        'LblMena_Nase_2
        '
        Me.LblMena_Nase_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance122.TextHAlignAsString = "Left"
        Appearance122.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_2.Appearance = Appearance122
        Me.LblMena_Nase_2.AutoTranslate = False
        Me.LblMena_Nase_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_2.Location = New System.Drawing.Point(711, 84)
        Me.LblMena_Nase_2.Name = "LblMena_Nase_2"
        Me.LblMena_Nase_2.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_2.TabIndex = 375
        Me.LblMena_Nase_2.Text = "---"
        '
        'nm_Zalohy_Cizi
        '
        Me.nm_Zalohy_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.nm_Zalohy_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance123.BackColor = System.Drawing.Color.Transparent
        Appearance123.BackColor2 = System.Drawing.Color.Transparent
        Appearance123.TextHAlignAsString = "Right"
        Appearance123.TextVAlignAsString = "Middle"
        Me.nm_Zalohy_Cizi.Appearance = Appearance123
        Me.nm_Zalohy_Cizi.AutoTranslate = False
        Me.nm_Zalohy_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_Zalohy_Cizi.Location = New System.Drawing.Point(745, 58)
        Me.nm_Zalohy_Cizi.Name = "nm_Zalohy_Cizi"
        Me.nm_Zalohy_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_Zalohy_Cizi.TabIndex = 382
        Me.nm_Zalohy_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_3
        '
        Me.LblMena_Nase_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance124.TextHAlignAsString = "Left"
        Appearance124.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_3.Appearance = Appearance124
        Me.LblMena_Nase_3.AutoTranslate = False
        Me.LblMena_Nase_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_3.Location = New System.Drawing.Point(711, 59)
        Me.LblMena_Nase_3.Name = "LblMena_Nase_3"
        Me.LblMena_Nase_3.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_3.TabIndex = 373
        Me.LblMena_Nase_3.Text = "---"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance71.FontData.ItalicAsString = "False"
        Appearance71.ForeColor = System.Drawing.Color.Black
        Appearance71.TextHAlignAsString = "Right"
        Appearance71.TextVAlignAsString = "Middle"
        Me.Label22.Appearance = Appearance71
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(469, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(116, 20)
        Me.Label22.TabIndex = 362
        Me.Label22.Tag = "<LS:1005#>"
        Me.Label22.Text = "Bez DPH :"
        '
        'nm_sDPH
        '
        Me.nm_sDPH.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.nm_sDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance76.BackColor = System.Drawing.Color.Transparent
        Appearance76.BackColor2 = System.Drawing.Color.Transparent
        Appearance76.TextHAlignAsString = "Right"
        Appearance76.TextVAlignAsString = "Middle"
        Me.nm_sDPH.Appearance = Appearance76
        Me.nm_sDPH.AutoTranslate = False
        Me.nm_sDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_sDPH.Location = New System.Drawing.Point(586, 40)
        Me.nm_sDPH.Name = "nm_sDPH"
        Me.nm_sDPH.Size = New System.Drawing.Size(121, 17)
        Me.nm_sDPH.TabIndex = 363
        Me.nm_sDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_sDPH_Cizi
        '
        Me.nm_sDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.nm_sDPH_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance77.BackColor = System.Drawing.Color.Transparent
        Appearance77.BackColor2 = System.Drawing.Color.Transparent
        Appearance77.TextHAlignAsString = "Right"
        Appearance77.TextVAlignAsString = "Middle"
        Me.nm_sDPH_Cizi.Appearance = Appearance77
        Me.nm_sDPH_Cizi.AutoTranslate = False
        Me.nm_sDPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_sDPH_Cizi.Location = New System.Drawing.Point(745, 40)
        Me.nm_sDPH_Cizi.Name = "nm_sDPH_Cizi"
        Me.nm_sDPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_sDPH_Cizi.TabIndex = 384
        Me.nm_sDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_5
        '
        Me.LblMena_Nase_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance78.TextHAlignAsString = "Left"
        Appearance78.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_5.Appearance = Appearance78
        Me.LblMena_Nase_5.AutoTranslate = False
        Me.LblMena_Nase_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_5.Location = New System.Drawing.Point(711, 41)
        Me.LblMena_Nase_5.Name = "LblMena_Nase_5"
        Me.LblMena_Nase_5.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_5.TabIndex = 370
        Me.LblMena_Nase_5.Text = "---"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance125.FontData.ItalicAsString = "False"
        Appearance125.ForeColor = System.Drawing.Color.Black
        Appearance125.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance125.TextHAlignAsString = "Right"
        Appearance125.TextVAlignAsString = "Middle"
        Me.Label24.Appearance = Appearance125
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(469, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(116, 20)
        Me.Label24.TabIndex = 364
        Me.Label24.Tag = "<LS:1007#>"
        Me.Label24.Text = "Celkem s DPH :"
        '
        'nm_DPH_Cizi
        '
        Me.nm_DPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.nm_DPH_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance126.BackColor = System.Drawing.Color.Transparent
        Appearance126.BackColor2 = System.Drawing.Color.Transparent
        Appearance126.TextHAlignAsString = "Right"
        Appearance126.TextVAlignAsString = "Middle"
        Me.nm_DPH_Cizi.Appearance = Appearance126
        Me.nm_DPH_Cizi.AutoTranslate = False
        Me.nm_DPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_DPH_Cizi.Location = New System.Drawing.Point(745, 21)
        Me.nm_DPH_Cizi.Name = "nm_DPH_Cizi"
        Me.nm_DPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_DPH_Cizi.TabIndex = 385
        Me.nm_DPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMena_Nase_6
        '
        Me.LblMena_Nase_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance127.TextHAlignAsString = "Left"
        Appearance127.TextVAlignAsString = "Middle"
        Me.LblMena_Nase_6.Appearance = Appearance127
        Me.LblMena_Nase_6.AutoTranslate = False
        Me.LblMena_Nase_6.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena_Nase_6.Location = New System.Drawing.Point(711, 3)
        Me.LblMena_Nase_6.Name = "LblMena_Nase_6"
        Me.LblMena_Nase_6.Size = New System.Drawing.Size(32, 20)
        Me.LblMena_Nase_6.TabIndex = 369
        Me.LblMena_Nase_6.Text = "---"
        '
        'nm_BezDPH_Cizi
        '
        Me.nm_BezDPH_Cizi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.nm_BezDPH_Cizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance128.BackColor = System.Drawing.Color.Transparent
        Appearance128.BackColor2 = System.Drawing.Color.Transparent
        Appearance128.TextHAlignAsString = "Right"
        Appearance128.TextVAlignAsString = "Middle"
        Me.nm_BezDPH_Cizi.Appearance = Appearance128
        Me.nm_BezDPH_Cizi.AutoTranslate = True
        Me.nm_BezDPH_Cizi.BackColorInternal = System.Drawing.Color.Transparent
        Me.nm_BezDPH_Cizi.Location = New System.Drawing.Point(745, 2)
        Me.nm_BezDPH_Cizi.Name = "nm_BezDPH_Cizi"
        Me.nm_BezDPH_Cizi.Size = New System.Drawing.Size(110, 17)
        Me.nm_BezDPH_Cizi.TabIndex = 386
        Me.nm_BezDPH_Cizi.Text = "0"
        Me.nm_BezDPH_Cizi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance129.BackColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Appearance = Appearance129
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Location = New System.Drawing.Point(490, 81)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(400, 1)
        Me.UltraLabel5.TabIndex = 387
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(440, 222)
        '
        'BtnDenikDokladu
        '
        Me.BtnDenikDokladu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance146.Image = Global.IxleZa.Prijem.My.Resources.Resources.Book_Dictionary
        Me.BtnDenikDokladu.Appearance = Appearance146
        Me.BtnDenikDokladu.AutoTranslate = True
        Me.BtnDenikDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Me.BtnDenikDokladu.Location = New System.Drawing.Point(733, 10)
        Me.BtnDenikDokladu.Name = "BtnDenikDokladu"
        Me.BtnDenikDokladu.ShowOutline = False
        Me.BtnDenikDokladu.Size = New System.Drawing.Size(72, 25)
        Me.BtnDenikDokladu.TabIndex = 351
        Me.BtnDenikDokladu.Tag = "<LS:1016#>"
        Me.BtnDenikDokladu.Text = "Účtování"
        '
        'BtnUhrady
        '
        Me.BtnUhrady.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance130.Image = Global.IxleZa.Prijem.My.Resources.Resources.Certificate_Information
        Appearance130.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Me.BtnUhrady.Appearance = Appearance130
        Me.BtnUhrady.AutoTranslate = True
        Me.BtnUhrady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Me.BtnUhrady.Location = New System.Drawing.Point(811, 10)
        Me.BtnUhrady.Name = "BtnUhrady"
        Me.BtnUhrady.ShowOutline = False
        Me.BtnUhrady.Size = New System.Drawing.Size(72, 25)
        Me.BtnUhrady.TabIndex = 350
        Me.BtnUhrady.Tag = "<LS:1017#>"
        Me.BtnUhrady.Text = "Úhrady aaaaaaaaaaaaaaaa"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(967, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 5
        Me.BtnStorno.Tag = "<LS:1019#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance83.Image = Global.IxleZa.Prijem.My.Resources.Resources.Save1
        Appearance83.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance83
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(889, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:1018#>"
        Me.BtnOK.Text = "Uložit"
        '
        'btnProvereni
        '
        Appearance85.Image = Global.IxleZa.Prijem.My.Resources.Resources.Document_Security_Check
        Me.btnProvereni.Appearance = Appearance85
        Me.btnProvereni.AutoTranslate = True
        Me.btnProvereni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Me.btnProvereni.Location = New System.Drawing.Point(11, 10)
        Me.btnProvereni.Name = "btnProvereni"
        Me.btnProvereni.ShowOutline = False
        Me.btnProvereni.Size = New System.Drawing.Size(89, 25)
        Me.btnProvereni.TabIndex = 352
        Me.btnProvereni.Tag = "<LS:1013#>"
        Me.btnProvereni.Text = "Prověření"
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor1)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor2)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor3)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor4)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel23)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor5)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor6)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor7)
        Me.UltraTabPageControl18.Controls.Add(Me.RadioButton1)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraTextEditor8)
        Me.UltraTabPageControl18.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl18.Controls.Add(Me.RadioButton2)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(448, 190)
        '
        'UltraTextEditor1
        '
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor1.Appearance = Appearance84
        Me.UltraTextEditor1.AutoTranslate = True
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance131.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance131
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 20
        Me.UltraTextEditor1.ButtonsRight.Add(EditorButton1)
        Me.UltraTextEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderOnlyOnHot
        Me.UltraTextEditor1.Location = New System.Drawing.Point(107, 74)
        Me.UltraTextEditor1.MaxLength = 30
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor1.TabIndex = 349
        Me.UltraTextEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor2
        '
        Appearance86.BackColor = System.Drawing.Color.White
        Appearance86.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance86.BackColorDisabled = System.Drawing.Color.White
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor2.Appearance = Appearance86
        Me.UltraTextEditor2.AutoTranslate = True
        Me.UltraTextEditor2.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance132.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance132
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        EditorButton2.Width = 20
        Me.UltraTextEditor2.ButtonsRight.Add(EditorButton2)
        Me.UltraTextEditor2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderOnlyOnHot
        Me.UltraTextEditor2.Location = New System.Drawing.Point(107, 96)
        Me.UltraTextEditor2.MaxLength = 255
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.ReadOnly = True
        Me.UltraTextEditor2.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor2.TabIndex = 348
        Me.UltraTextEditor2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor3
        '
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor3.Appearance = Appearance88
        Me.UltraTextEditor3.AutoTranslate = True
        Me.UltraTextEditor3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance133.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance133
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        EditorButton3.Key = "Get"
        EditorButton3.Text = "..."
        EditorButton3.Width = 20
        Me.UltraTextEditor3.ButtonsRight.Add(EditorButton3)
        Me.UltraTextEditor3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderOnlyOnHot
        Me.UltraTextEditor3.Location = New System.Drawing.Point(107, 30)
        Me.UltraTextEditor3.MaxLength = 15
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.Size = New System.Drawing.Size(80, 19)
        Me.UltraTextEditor3.TabIndex = 347
        Me.UltraTextEditor3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor4
        '
        Appearance90.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor4.Appearance = Appearance90
        Me.UltraTextEditor4.AutoTranslate = True
        Me.UltraTextEditor4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor4.Location = New System.Drawing.Point(106, 167)
        Me.UltraTextEditor4.MaxLength = 50
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(449, 19)
        Me.UltraTextEditor4.TabIndex = 346
        '
        'UltraLabel17
        '
        Appearance91.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance91
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(8, 167)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel17.TabIndex = 345
        Me.UltraLabel17.Text = "Spisová značka :"
        '
        'UltraLabel18
        '
        Appearance92.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance92
        Me.UltraLabel18.AutoTranslate = True
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel18.Location = New System.Drawing.Point(9, 11)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel18.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel18.TabIndex = 140
        Me.UltraLabel18.Text = "Ulice :"
        '
        'UltraLabel19
        '
        Appearance93.TextHAlignAsString = "Right"
        Me.UltraLabel19.Appearance = Appearance93
        Me.UltraLabel19.AutoTranslate = True
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel19.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel19.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel19.TabIndex = 139
        Me.UltraLabel19.Text = "Město :"
        '
        'UltraLabel20
        '
        Appearance94.TextHAlignAsString = "Right"
        Me.UltraLabel20.Appearance = Appearance94
        Me.UltraLabel20.AutoTranslate = True
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel20.Location = New System.Drawing.Point(9, 30)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel20.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel20.TabIndex = 138
        Me.UltraLabel20.Text = "PSČ :"
        '
        'UltraLabel21
        '
        Appearance95.TextHAlignAsString = "Right"
        Me.UltraLabel21.Appearance = Appearance95
        Me.UltraLabel21.AutoTranslate = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel21.Location = New System.Drawing.Point(9, 73)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel21.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel21.TabIndex = 136
        Me.UltraLabel21.Text = "Kraj :"
        '
        'UltraLabel22
        '
        Appearance96.TextHAlignAsString = "Right"
        Me.UltraLabel22.Appearance = Appearance96
        Me.UltraLabel22.AutoTranslate = True
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel22.Location = New System.Drawing.Point(6, 146)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel22.Size = New System.Drawing.Size(94, 16)
        Me.UltraLabel22.TabIndex = 218
        Me.UltraLabel22.Text = "DIČ :"
        '
        'UltraLabel23
        '
        Appearance97.TextHAlignAsString = "Right"
        Me.UltraLabel23.Appearance = Appearance97
        Me.UltraLabel23.AutoTranslate = True
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel23.Location = New System.Drawing.Point(9, 96)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel23.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel23.TabIndex = 137
        Me.UltraLabel23.Text = "Stát :"
        '
        'UltraTextEditor5
        '
        Me.UltraTextEditor5.AcceptsReturn = True
        Appearance98.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor5.Appearance = Appearance98
        Me.UltraTextEditor5.AutoTranslate = True
        Me.UltraTextEditor5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor5.Location = New System.Drawing.Point(107, 9)
        Me.UltraTextEditor5.MaxLength = 100
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor5.TabIndex = 222
        '
        'UltraTextEditor6
        '
        Appearance100.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor6.Appearance = Appearance100
        Me.UltraTextEditor6.AutoTranslate = True
        Me.UltraTextEditor6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance134.TextHAlignAsString = "Center"
        EditorButton4.Appearance = Appearance134
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        EditorButton4.Key = "Get"
        EditorButton4.Text = "..."
        EditorButton4.Width = 20
        Me.UltraTextEditor6.ButtonsRight.Add(EditorButton4)
        Me.UltraTextEditor6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderOnlyOnHot
        Me.UltraTextEditor6.Location = New System.Drawing.Point(107, 52)
        Me.UltraTextEditor6.MaxLength = 80
        Me.UltraTextEditor6.Name = "UltraTextEditor6"
        Me.UltraTextEditor6.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor6.TabIndex = 212
        Me.UltraTextEditor6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor7
        '
        Appearance99.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor7.Appearance = Appearance99
        Me.UltraTextEditor7.AutoTranslate = True
        Me.UltraTextEditor7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor7.Location = New System.Drawing.Point(106, 144)
        Me.UltraTextEditor7.MaxLength = 20
        Me.UltraTextEditor7.Name = "UltraTextEditor7"
        Me.UltraTextEditor7.Size = New System.Drawing.Size(177, 19)
        Me.UltraTextEditor7.TabIndex = 220
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoTranslate = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton1.Location = New System.Drawing.Point(196, 118)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(97, 22)
        Me.RadioButton1.TabIndex = 248
        Me.RadioButton1.Text = "Neplátce DPH"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'UltraTextEditor8
        '
        Appearance101.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor8.Appearance = Appearance101
        Me.UltraTextEditor8.AutoTranslate = True
        Me.UltraTextEditor8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance135.TextHAlignAsString = "Center"
        Appearance135.TextVAlignAsString = "Middle"
        EditorButton5.Appearance = Appearance135
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        EditorButton5.Key = "Get"
        EditorButton5.Text = "z internetu"
        Me.UltraTextEditor8.ButtonsRight.Add(EditorButton5)
        Me.UltraTextEditor8.Location = New System.Drawing.Point(344, 143)
        Me.UltraTextEditor8.MaxLength = 20
        Me.UltraTextEditor8.Name = "UltraTextEditor8"
        Me.UltraTextEditor8.Size = New System.Drawing.Size(211, 19)
        Me.UltraTextEditor8.TabIndex = 219
        Me.UltraTextEditor8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel24
        '
        Appearance102.TextHAlignAsString = "Right"
        Me.UltraLabel24.Appearance = Appearance102
        Me.UltraLabel24.AutoTranslate = True
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel24.Location = New System.Drawing.Point(289, 146)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub
End Class
