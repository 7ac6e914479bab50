Partial Class Tisk_Soupis
    Inherits Ixleza.Controls.IForm

    'Přehled koměnářů v dizajnéru  (2015-10-13 11:06:37)
    'Tisk_Soupis_Fill_Panel done
    'Panel6 done
    'UltraLabel7 done
    'UltraTabPageControl19 done
    '--> Tisk_Soupis_Fill_Panel
    '----------> Panel6
    '-------------> UltraLabel7
    '----------> IxlezaCaption1
    '----------> BtnNahled
    '----------> Label1
    '----------> UltraLabel9
    '----------> UltraPictureBox1
    '----------> CboDokument
    '----------> Label2
    '----------> Label3
    '----------> UltraLabel4
    '----------> txtEmailAdress
    '----------> chkSendByEmail
    '----------> CboTiskarna
    '----------> nm_Kopie
    '----------> BtnStorno
    '----------> BtnTisk
    '----------> ChkNetiskDoklad
    'Done
    'chldrn 13
    Friend WithEvents Tisk_Soupis_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
    Friend WithEvents chkSendByEmail As Ixleza.Controls.IStandardCheckBox
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkNetiskDoklad As Ixleza.Controls.IStandardCheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Soupis))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkNetiskDoklad = New Ixleza.Controls.IStandardCheckBox
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.BtnNahled = New Ixleza.Controls.IStandardButton
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.Tisk_Soupis_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor
        Me.chkSendByEmail = New Ixleza.Controls.IStandardCheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_Soupis_Fill_Panel.SuspendLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboDokument
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.CboDokument.Appearance = Appearance1
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.Image = My.Resources.Resources.Options_16
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        EditorButton5.Appearance = Appearance5
        EditorButton5.Key = "Set"
        Me.CboDokument.ButtonsRight.Add(EditorButton5)
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDokument.Location = New System.Drawing.Point(97, 14)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(431, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkNetiskDoklad
        '
        Me.ChkNetiskDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkNetiskDoklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.ChkNetiskDoklad.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkNetiskDoklad.Location = New System.Drawing.Point(97, 61)
        Me.ChkNetiskDoklad.Name = "ChkNetiskDoklad"
        Me.ChkNetiskDoklad.Size = New System.Drawing.Size(324, 16)
        Me.ChkNetiskDoklad.TabIndex = 335
        Me.ChkNetiskDoklad.Tag = ""
        Me.ChkNetiskDoklad.Text = "Netisknout výdejku / dodací list"
        '
        'Label1
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance16
        Me.Label1.Location = New System.Drawing.Point(17, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:71#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label2
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance17
        Me.Label2.Location = New System.Drawing.Point(17, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:70#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'BtnNahled
        '
        Appearance18.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance18
        Me.BtnNahled.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnNahled.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahled.Location = New System.Drawing.Point(534, 13)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 42)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:74#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'nm_Kopie
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kopie.Appearance = Appearance3
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kopie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(468, 36)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(60, 19)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CboTiskarna
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.CboTiskarna.Appearance = Appearance7
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboTiskarna.Location = New System.Drawing.Point(97, 36)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(324, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance9
        Me.Label3.Location = New System.Drawing.Point(405, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:73#>"
        Me.Label3.Text = "Kopie :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(562, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:86#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance13
        Me.BtnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(484, 9)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:85#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'Tisk_Soupis_Fill_Panel
        '
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.UltraPictureBox1)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.UltraLabel9)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.txtEmailAdress)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.chkSendByEmail)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_Soupis_Fill_Panel.Controls.Add(Me.ChkNetiskDoklad)
        Me.Tisk_Soupis_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_Soupis_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_Soupis_Fill_Panel.Location = New System.Drawing.Point(0, 48)
        Me.Tisk_Soupis_Fill_Panel.Name = "Tisk_Soupis_Fill_Panel"
        Me.Tisk_Soupis_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.Tisk_Soupis_Fill_Panel.Size = New System.Drawing.Size(644, 185)
        Me.Tisk_Soupis_Fill_Panel.TabIndex = 0
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(21, 103)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(68, 48)
        Me.UltraPictureBox1.TabIndex = 363
        '
        'UltraLabel9
        '
        Appearance21.BackColor = System.Drawing.Color.Gray
        Appearance21.BackColor2 = System.Drawing.Color.Silver
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel9.Appearance = Appearance21
        Me.UltraLabel9.Location = New System.Drawing.Point(20, 166)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(601, 1)
        Me.UltraLabel9.TabIndex = 362
        '
        'UltraLabel4
        '
        Appearance22.BackColor = System.Drawing.Color.Gray
        Appearance22.BackColor2 = System.Drawing.Color.Silver
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraLabel4.Appearance = Appearance22
        Me.UltraLabel4.Location = New System.Drawing.Point(21, 93)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(601, 1)
        Me.UltraLabel4.TabIndex = 361
        '
        'txtEmailAdress
        '
        Me.txtEmailAdress.Location = New System.Drawing.Point(139, 130)
        Me.txtEmailAdress.Name = "txtEmailAdress"
        Me.txtEmailAdress.NullText = "Emailová adresa"
        Appearance19.FontData.ItalicAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailAdress.NullTextAppearance = Appearance19
        Me.txtEmailAdress.Size = New System.Drawing.Size(483, 21)
        Me.txtEmailAdress.TabIndex = 355
        '
        'chkSendByEmail
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.chkSendByEmail.Appearance = Appearance11
        Me.chkSendByEmail.Location = New System.Drawing.Point(139, 103)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(225, 21)
        Me.chkSendByEmail.TabIndex = 359
        Me.chkSendByEmail.Tag = ""
        Me.chkSendByEmail.Text = "Odeslat tento dokument emailem "
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnTisk)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 233)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(644, 44)
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance14.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance14.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance14
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(644, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.TextBox2)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(449, 410)
        '
        'TextBox2
        '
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
        Me.TextBox2.Size = New System.Drawing.Size(449, 410)
        Me.TextBox2.TabIndex = 198
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Tisk zpětného listu dodavatele"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 11, 4, 15, 55, 54, 120)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 11, 4, 15, 55, 54, 120)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Contains
        Me.IxlezaCaption1.Description = "Tisk zpětného listu dodavatele"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.printer_32
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(644, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Tyden
        Me.IxlezaCaption1.TabIndex = 432
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Top_5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'Tisk_Soupis
        '
        Me.AcceptButton = Me.BtnTisk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(644, 277)
        Me.Controls.Add(Me.Tisk_Soupis_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Tisk_Soupis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:67#>"
        Me.Text = "Tisk"
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNetiskDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_Soupis_Fill_Panel.ResumeLayout(False)
        Me.Tisk_Soupis_Fill_Panel.PerformLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.UltraTabPageControl19.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
