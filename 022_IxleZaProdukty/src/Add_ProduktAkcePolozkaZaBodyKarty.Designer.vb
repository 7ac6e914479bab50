<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_ProduktAkcePolozkaZaBodyKarty
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Add_ProduktAkcePolozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents lblClosedInfo As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' Poznámka: následující procedura je vyžadována Windows Form Designerem.
    ' Je možné ji upravit pomocí Windows Form Designeru.  
    ' Neupravovat pomocí editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.nm_Body = New Ixleza.Controls.INumericEditor
        Me.Add_ProduktAkcePolozka_Fill_Panel = New System.Windows.Forms.Panel
        Me.lblClosedInfo = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        CType(Me.nm_Body, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_ProduktAkcePolozka_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(465, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:43#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(387, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:42#>"
        Me.BtnOK.Text = "OK"
        '
        'nm_Body
        '
        Me.nm_Body.AcceptNegative = False
        Me.nm_Body.AutoRound = False
        Me.nm_Body.AutoSize = False
        Me.nm_Body.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Body.FormatString = "## ### ##0.00"
        Me.nm_Body.IsCurrencyEditor = False
        Me.nm_Body.Location = New System.Drawing.Point(109, 74)
        Me.nm_Body.MaskInput = "nnnnnnnn.nn"
        Me.nm_Body.Name = "nm_Body"
        Me.nm_Body.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Body.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Body.Size = New System.Drawing.Size(78, 20)
        Me.nm_Body.TabIndex = 2
        '
        'Add_ProduktAkcePolozka_Fill_Panel
        '
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.lblClosedInfo)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.nm_Body)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_ProduktAkcePolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_ProduktAkcePolozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Name = "Add_ProduktAkcePolozka_Fill_Panel"
        Me.Add_ProduktAkcePolozka_Fill_Panel.Size = New System.Drawing.Size(545, 187)
        Me.Add_ProduktAkcePolozka_Fill_Panel.TabIndex = 0
        '
        'lblClosedInfo
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblClosedInfo.Appearance = Appearance1
        Me.lblClosedInfo.AutoTranslate = True
        Me.lblClosedInfo.Location = New System.Drawing.Point(109, 112)
        Me.lblClosedInfo.Name = "lblClosedInfo"
        Me.lblClosedInfo.Size = New System.Drawing.Size(413, 20)
        Me.lblClosedInfo.TabIndex = 289
        Me.lblClosedInfo.Tag = ""
        Me.lblClosedInfo.Text = "Položky byla vyprodána"
        '
        'UltraLabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(7, 74)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel2.TabIndex = 288
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Počet bodů:"
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.GroupCode = "ABC123456"
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(109, 12)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(413, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'UltraLabel1
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(48, -26)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel1.TabIndex = 286
        Me.UltraLabel1.Tag = "<LS:40#>"
        Me.UltraLabel1.Text = "Akční cena :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 143)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(545, 44)
        Me.Panel6.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(545, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Add_ProduktAkcePolozkaZaBodyKarty
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(545, 187)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Add_ProduktAkcePolozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Add_ProduktAkcePolozkaZaBodyKarty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:37#>"
        Me.Text = "Akce na produkty za body"
        CType(Me.nm_Body, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_ProduktAkcePolozka_Fill_Panel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Body As Ixleza.Controls.INumericEditor
End Class
