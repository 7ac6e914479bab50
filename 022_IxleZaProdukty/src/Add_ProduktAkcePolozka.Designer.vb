<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_ProduktAkcePolozka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_PevnaCena As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Add_ProduktAkcePolozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents lblClosedInfo As Ixleza.Controls.ILabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.TxtPopis = New Ixleza.Controls.ITextEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nm_PevnaCena = New Ixleza.Controls.INumericEditor
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.Add_ProduktAkcePolozka_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.lblClosedInfo = New Ixleza.Controls.ILabel
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_PevnaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_ProduktAkcePolozka_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.BtnOK.Location = New System.Drawing.Point(387, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:42#>"
        Me.BtnOK.Text = "OK"
        '
        'TxtPopis
        '
        Me.TxtPopis.Location = New System.Drawing.Point(109, 72)
        Me.TxtPopis.Multiline = True
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(413, 38)
        Me.TxtPopis.TabIndex = 1
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance1
        Me.Label2.Location = New System.Drawing.Point(13, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 20)
        Me.Label2.TabIndex = 275
        Me.Label2.Tag = "<LS:39#>"
        Me.Label2.Text = "Poznámka :"
        '
        'nm_PevnaCena
        '
        Me.nm_PevnaCena.AutoSize = False
        Me.nm_PevnaCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_PevnaCena.FormatString = "## ### ##0.00"
        Me.nm_PevnaCena.Location = New System.Drawing.Point(109, 112)
        Me.nm_PevnaCena.MaskInput = "nnnnnnnn.nn"
        Me.nm_PevnaCena.Name = "nm_PevnaCena"
        Me.nm_PevnaCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_PevnaCena.Size = New System.Drawing.Size(78, 20)
        Me.nm_PevnaCena.TabIndex = 2
        '
        'lblMena1
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance2
        Me.lblMena1.Location = New System.Drawing.Point(189, 112)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(30, 18)
        Me.lblMena1.TabIndex = 6
        Me.lblMena1.Tag = "<LS:41#>"
        Me.lblMena1.Text = "CZK"
        '
        'Add_ProduktAkcePolozka_Fill_Panel
        '
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.lblClosedInfo)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.lblMena1)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.TxtPopis)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.Label2)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.nm_PevnaCena)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_ProduktAkcePolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_ProduktAkcePolozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Name = "Add_ProduktAkcePolozka_Fill_Panel"
        Me.Add_ProduktAkcePolozka_Fill_Panel.Size = New System.Drawing.Size(545, 241)
        Me.Add_ProduktAkcePolozka_Fill_Panel.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance58.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance58
        Me.UltraLabel2.Location = New System.Drawing.Point(7, 112)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel2.TabIndex = 288
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Akční cena:"
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = False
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
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance59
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
        Me.Panel6.Location = New System.Drawing.Point(0, 197)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(545, 44)
        Me.Panel6.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance60.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance60.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance60
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(545, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblClosedInfo
        '
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblClosedInfo.Appearance = Appearance10
        Me.lblClosedInfo.Location = New System.Drawing.Point(109, 158)
        Me.lblClosedInfo.Name = "lblClosedInfo"
        Me.lblClosedInfo.Size = New System.Drawing.Size(413, 20)
        Me.lblClosedInfo.TabIndex = 289
        Me.lblClosedInfo.Tag = ""
        Me.lblClosedInfo.Text = "Položky byla vyprodána"
        '
        'Add_ProduktAkcePolozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(545, 241)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Add_ProduktAkcePolozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Add_ProduktAkcePolozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:37#>"
        Me.Text = "Cenová akce na produkty"
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_PevnaCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_ProduktAkcePolozka_Fill_Panel.ResumeLayout(False)
        Me.Add_ProduktAkcePolozka_Fill_Panel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
