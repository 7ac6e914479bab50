Imports LocalizationUtils
Imports Ixleza.Utility.LanguageValues
Imports IxleZa.Core.Multimedia.Data
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports IxleZa.Core.Login.Data
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Core.Login
Imports Ixleza.Utility
Imports IxleZa.Core.Ciselniky.Data
Imports Infragistics.Win


Partial Public Class Doklad
    Inherits Ixleza.Controls.IForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton25 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton26 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton27 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton28 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton29 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doklad))
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraLabel24.Size = New System.Drawing.Size(49, 17)
        UltraLabel24.TabIndex = 217
        UltraLabel24.Text = "IČ :"
        Me.RadioButton2.AutoTranslate = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton2.Location = New System.Drawing.Point(107, 118)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 22)
        Me.RadioButton2.TabIndex = 247
        Me.RadioButton2.Text = "Plátce DPH"
        Me.RadioButton2.UseVisualStyleBackColor = False
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(448, 190)
        Me.UltraTabPageControl20.Controls.Add(Me.TextBox1)
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(448, 190)
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.MaxLength = 500
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(448, 190)
        Me.TextBox1.TabIndex = 197
        Me.UltraTabPageControl21.Controls.Add(Me.TextBox2)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(448, 190)
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.MaxLength = 500
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(448, 190)
        Me.TextBox2.TabIndex = 198
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor9)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor10)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor11)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor12)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel26)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel27)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel28)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel29)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel30)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel31)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel32)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor13)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor14)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor15)
        Me.UltraTabPageControl26.Controls.Add(Me.RadioButton3)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraTextEditor16)
        Me.UltraTabPageControl26.Controls.Add(Me.UltraLabel33)
        Me.UltraTabPageControl26.Controls.Add(Me.RadioButton4)
        Me.UltraTabPageControl26.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl26.Name = "UltraTabPageControl26"
        Me.UltraTabPageControl26.Size = New System.Drawing.Size(417, 190)
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor9.Appearance = Appearance24
        Me.UltraTextEditor9.AutoTranslate = True
        Me.UltraTextEditor9.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.TextHAlignAsString = "Center"
        EditorButton25.Appearance = Appearance25
        EditorButton25.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        EditorButton25.Key = "Get"
        EditorButton25.Text = "..."
        EditorButton25.Width = 20
        Me.UltraTextEditor9.ButtonsRight.Add(EditorButton25)
        Me.UltraTextEditor9.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor9.Location = New System.Drawing.Point(107, 74)
        Me.UltraTextEditor9.MaxLength = 30
        Me.UltraTextEditor9.Name = "UltraTextEditor9"
        Me.UltraTextEditor9.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor9.TabIndex = 349
        Me.UltraTextEditor9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance26.BackColorDisabled = System.Drawing.Color.White
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor10.Appearance = Appearance26
        Me.UltraTextEditor10.AutoTranslate = True
        Me.UltraTextEditor10.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor10.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.TextHAlignAsString = "Center"
        EditorButton26.Appearance = Appearance27
        EditorButton26.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        EditorButton26.Key = "Get"
        EditorButton26.Text = "..."
        EditorButton26.Width = 20
        Me.UltraTextEditor10.ButtonsRight.Add(EditorButton26)
        Me.UltraTextEditor10.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor10.Location = New System.Drawing.Point(107, 96)
        Me.UltraTextEditor10.MaxLength = 255
        Me.UltraTextEditor10.Name = "UltraTextEditor10"
        Me.UltraTextEditor10.ReadOnly = True
        Me.UltraTextEditor10.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor10.TabIndex = 348
        Me.UltraTextEditor10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor11.Appearance = Appearance28
        Me.UltraTextEditor11.AutoTranslate = True
        Me.UltraTextEditor11.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.TextHAlignAsString = "Center"
        EditorButton27.Appearance = Appearance29
        EditorButton27.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        EditorButton27.Key = "Get"
        EditorButton27.Text = "..."
        EditorButton27.Width = 20
        Me.UltraTextEditor11.ButtonsRight.Add(EditorButton27)
        Me.UltraTextEditor11.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor11.Location = New System.Drawing.Point(107, 30)
        Me.UltraTextEditor11.MaxLength = 15
        Me.UltraTextEditor11.Name = "UltraTextEditor11"
        Me.UltraTextEditor11.Size = New System.Drawing.Size(80, 19)
        Me.UltraTextEditor11.TabIndex = 347
        Me.UltraTextEditor11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor12.Appearance = Appearance30
        Me.UltraTextEditor12.AutoTranslate = True
        Me.UltraTextEditor12.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor12.Location = New System.Drawing.Point(106, 167)
        Me.UltraTextEditor12.MaxLength = 50
        Me.UltraTextEditor12.Name = "UltraTextEditor12"
        Me.UltraTextEditor12.Size = New System.Drawing.Size(449, 19)
        Me.UltraTextEditor12.TabIndex = 346
        Appearance1.TextHAlignAsString = "Right"
        Me.UltraLabel26.Appearance = Appearance1
        Me.UltraLabel26.AutoTranslate = True
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel26.Location = New System.Drawing.Point(8, 167)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel26.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel26.TabIndex = 345
        Me.UltraLabel26.Text = "Spisová značka :"
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel27.Appearance = Appearance2
        Me.UltraLabel27.AutoTranslate = True
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel27.Location = New System.Drawing.Point(9, 11)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel27.Size = New System.Drawing.Size(96, 17)
        Me.UltraLabel27.TabIndex = 140
        Me.UltraLabel27.Text = "Ulice :"
        Appearance3.TextHAlignAsString = "Right"
        Me.UltraLabel28.Appearance = Appearance3
        Me.UltraLabel28.AutoTranslate = True
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel28.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel28.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel28.TabIndex = 139
        Me.UltraLabel28.Text = "Město :"
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel29.Appearance = Appearance4
        Me.UltraLabel29.AutoTranslate = True
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel29.Location = New System.Drawing.Point(9, 30)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel29.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel29.TabIndex = 138
        Me.UltraLabel29.Text = "PSČ :"
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel30.Appearance = Appearance5
        Me.UltraLabel30.AutoTranslate = True
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel30.Location = New System.Drawing.Point(9, 73)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel30.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel30.TabIndex = 136
        Me.UltraLabel30.Text = "Kraj :"
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel31.Appearance = Appearance6
        Me.UltraLabel31.AutoTranslate = True
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel31.Location = New System.Drawing.Point(6, 146)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel31.Size = New System.Drawing.Size(94, 16)
        Me.UltraLabel31.TabIndex = 218
        Me.UltraLabel31.Text = "DIČ :"
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel32.Appearance = Appearance7
        Me.UltraLabel32.AutoTranslate = True
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel32.Location = New System.Drawing.Point(9, 96)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel32.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel32.TabIndex = 137
        Me.UltraLabel32.Text = "Stát :"
        Me.UltraTextEditor13.AcceptsReturn = True
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor13.Appearance = Appearance31
        Me.UltraTextEditor13.AutoTranslate = True
        Me.UltraTextEditor13.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor13.Location = New System.Drawing.Point(107, 9)
        Me.UltraTextEditor13.MaxLength = 100
        Me.UltraTextEditor13.Name = "UltraTextEditor13"
        Me.UltraTextEditor13.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor13.TabIndex = 222
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor14.Appearance = Appearance32
        Me.UltraTextEditor14.AutoTranslate = True
        Me.UltraTextEditor14.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.TextHAlignAsString = "Center"
        EditorButton28.Appearance = Appearance33
        EditorButton28.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        EditorButton28.Key = "Get"
        EditorButton28.Text = "..."
        EditorButton28.Width = 20
        Me.UltraTextEditor14.ButtonsRight.Add(EditorButton28)
        Me.UltraTextEditor14.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor14.Location = New System.Drawing.Point(107, 52)
        Me.UltraTextEditor14.MaxLength = 80
        Me.UltraTextEditor14.Name = "UltraTextEditor14"
        Me.UltraTextEditor14.Size = New System.Drawing.Size(448, 19)
        Me.UltraTextEditor14.TabIndex = 212
        Me.UltraTextEditor14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor15.Appearance = Appearance34
        Me.UltraTextEditor15.AutoTranslate = True
        Me.UltraTextEditor15.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor15.Location = New System.Drawing.Point(106, 144)
        Me.UltraTextEditor15.MaxLength = 20
        Me.UltraTextEditor15.Name = "UltraTextEditor15"
        Me.UltraTextEditor15.Size = New System.Drawing.Size(177, 19)
        Me.UltraTextEditor15.TabIndex = 220
        Me.RadioButton3.AutoTranslate = True
        Me.RadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton3.Location = New System.Drawing.Point(196, 118)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(97, 22)
        Me.RadioButton3.TabIndex = 248
        Me.RadioButton3.Text = "Neplátce DPH"
        Me.RadioButton3.UseVisualStyleBackColor = False
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor16.Appearance = Appearance35
        Me.UltraTextEditor16.AutoTranslate = True
        Me.UltraTextEditor16.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance36.TextHAlignAsString = "Center"
        Appearance36.TextVAlignAsString = "Middle"
        EditorButton29.Appearance = Appearance36
        EditorButton29.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        EditorButton29.Key = "Get"
        EditorButton29.Text = "z internetu"
        Me.UltraTextEditor16.ButtonsRight.Add(EditorButton29)
        Me.UltraTextEditor16.Location = New System.Drawing.Point(344, 143)
        Me.UltraTextEditor16.MaxLength = 20
        Me.UltraTextEditor16.Name = "UltraTextEditor16"
        Me.UltraTextEditor16.Size = New System.Drawing.Size(211, 19)
        Me.UltraTextEditor16.TabIndex = 219
        Me.UltraTextEditor16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.TextHAlignAsString = "Right"
        Me.UltraLabel33.Appearance = Appearance37
        Me.UltraLabel33.AutoTranslate = True
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel33.Location = New System.Drawing.Point(289, 146)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel33.Size = New System.Drawing.Size(49, 17)
        Me.UltraLabel33.TabIndex = 217
        Me.UltraLabel33.Text = "IČ :"
        Me.RadioButton4.AutoTranslate = True
        Me.RadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RadioButton4.Location = New System.Drawing.Point(107, 118)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 22)
        Me.RadioButton4.TabIndex = 247
        Me.RadioButton4.Text = "Plátce DPH"
        Me.RadioButton4.UseVisualStyleBackColor = False
        Me.UltraTabPageControl28.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl28.Name = "UltraTabPageControl28"
        Me.UltraTabPageControl28.Size = New System.Drawing.Size(417, 190)
        Me.UltraTabPageControl29.Controls.Add(Me.TextBox3)
        Me.UltraTabPageControl29.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl29.Name = "UltraTabPageControl29"
        Me.UltraTabPageControl29.Size = New System.Drawing.Size(417, 190)
        Me.TextBox3.AcceptsReturn = True
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(0, 0)
        Me.TextBox3.MaxLength = 500
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(417, 190)
        Me.TextBox3.TabIndex = 197
        Me.UltraTabPageControl31.Controls.Add(Me.TextBox4)
        Me.UltraTabPageControl31.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl31.Name = "UltraTabPageControl31"
        Me.UltraTabPageControl31.Size = New System.Drawing.Size(417, 190)
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(0, 0)
        Me.TextBox4.MaxLength = 500
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(417, 190)
        Me.TextBox4.TabIndex = 198
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(419, 113)
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnPozice)
        Me.Panel6.Controls.Add(Me.btnTiskPrijemky)
        Me.Panel6.Controls.Add(Me.BtnDenikDokladu)
        Me.Panel6.Controls.Add(Me.btnProvereni)
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnUhrady)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 615)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1050, 44)
        Me.Panel6.TabIndex = 429
        Appearance8.Image = Global.IxleZa.Prijem.My.Resources.Resources.location_16
        Me.btnPozice.Appearance = Appearance8
        Me.btnPozice.AutoTranslate = True
        Me.btnPozice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        Me.btnPozice.Location = New System.Drawing.Point(106, 10)
        Me.btnPozice.Name = "btnPozice"
        Me.btnPozice.ShowOutline = False
        Me.btnPozice.Size = New System.Drawing.Size(138, 25)
        Me.btnPozice.TabIndex = 355
        Me.btnPozice.Tag = ""
        Me.btnPozice.Text = "Přiřazení pozic"
        Me.btnTiskPrijemky.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = Global.IxleZa.Prijem.My.Resources.Resources.Printer_16
        Me.btnTiskPrijemky.Appearance = Appearance9
        Me.btnTiskPrijemky.AutoTranslate = True
        Me.btnTiskPrijemky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        Me.btnTiskPrijemky.Location = New System.Drawing.Point(613, 10)
        Me.btnTiskPrijemky.Name = "btnTiskPrijemky"
        Me.btnTiskPrijemky.ShowOutline = False
        Me.btnTiskPrijemky.Size = New System.Drawing.Size(114, 25)
        Me.btnTiskPrijemky.TabIndex = 354
        Me.btnTiskPrijemky.Tag = "<LS:1014#>"
        Me.btnTiskPrijemky.Text = "Tisk příjemky"
        Appearance10.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance10.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel14.Appearance = Appearance10
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(1050, 1)
        Me.UltraLabel14.TabIndex = 8
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod3)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel47)
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod2)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_1)
        Me.UltraTabPageControl4.Controls.Add(Me.btnCisDokDod1)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_1)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_3)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel48)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_3)
        Me.UltraTabPageControl4.Controls.Add(Me.CboDokladDodavatele_2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label25)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtDokladDodavatele_2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(492, 217)
        Appearance38.Image = CType(resources.GetObject("Appearance117.Image"), Object)
        Me.btnCisDokDod3.Appearance = Appearance38
        Me.btnCisDokDod3.AutoTranslate = True
        Me.btnCisDokDod3.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod3.Location = New System.Drawing.Point(431, 56)
        Me.btnCisDokDod3.Name = "btnCisDokDod3"
        Me.btnCisDokDod3.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod3.TabIndex = 287
        Me.btnCisDokDod3.TabStop = False
        Appearance39.TextHAlignAsString = "Right"
        Me.UltraLabel47.Appearance = Appearance39
        Me.UltraLabel47.AutoTranslate = True
        Me.UltraLabel47.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel47.Location = New System.Drawing.Point(3, 12)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(64, 20)
        Me.UltraLabel47.TabIndex = 252
        Me.UltraLabel47.Text = "Doklad 1 :"
        Appearance40.Image = CType(resources.GetObject("Appearance119.Image"), Object)
        Me.btnCisDokDod2.Appearance = Appearance40
        Me.btnCisDokDod2.AutoTranslate = True
        Me.btnCisDokDod2.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod2.Location = New System.Drawing.Point(431, 34)
        Me.btnCisDokDod2.Name = "btnCisDokDod2"
        Me.btnCisDokDod2.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod2.TabIndex = 286
        Me.btnCisDokDod2.TabStop = False
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance41
        Me.CboDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(69, 12)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.Image = CType(resources.GetObject("Appearance121.Image"), Object)
        Me.btnCisDokDod1.Appearance = Appearance42
        Me.btnCisDokDod1.AutoTranslate = True
        Me.btnCisDokDod1.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod1.Location = New System.Drawing.Point(431, 12)
        Me.btnCisDokDod1.Name = "btnCisDokDod1"
        Me.btnCisDokDod1.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod1.TabIndex = 285
        Me.btnCisDokDod1.TabStop = False
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance43
        Me.TxtDokladDodavatele_1.AutoTranslate = True
        Me.TxtDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_1.Location = New System.Drawing.Point(221, 12)
        Me.TxtDokladDodavatele_1.Name = "TxtDokladDodavatele_1"
        Me.TxtDokladDodavatele_1.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_1.TabIndex = 278
        Me.TxtDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance44
        Me.TxtDokladDodavatele_3.AutoTranslate = True
        Me.TxtDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_3.Location = New System.Drawing.Point(221, 56)
        Me.TxtDokladDodavatele_3.Name = "TxtDokladDodavatele_3"
        Me.TxtDokladDodavatele_3.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_3.TabIndex = 284
        Me.TxtDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.TextHAlignAsString = "Right"
        Me.UltraLabel48.Appearance = Appearance45
        Me.UltraLabel48.AutoTranslate = True
        Me.UltraLabel48.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel48.Location = New System.Drawing.Point(3, 34)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(64, 20)
        Me.UltraLabel48.TabIndex = 280
        Me.UltraLabel48.Text = "Doklad 2 :"
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance46
        Me.CboDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(69, 56)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance47
        Me.CboDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(69, 34)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance48
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(3, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 20)
        Me.Label25.TabIndex = 283
        Me.Label25.Text = "Doklad 3 :"
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance49
        Me.TxtDokladDodavatele_2.AutoTranslate = True
        Me.TxtDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_2.Location = New System.Drawing.Point(221, 34)
        Me.TxtDokladDodavatele_2.Name = "TxtDokladDodavatele_2"
        Me.TxtDokladDodavatele_2.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_2.TabIndex = 281
        Me.TxtDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.btnsCRM)
        Me.Panel3.Controls.Add(Me.btnsPrilohy)
        Me.Panel3.Controls.Add(Me.tbMain)
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
    End Sub
End Class
