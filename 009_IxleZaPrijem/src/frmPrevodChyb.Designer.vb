<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrevodChyb
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrevodChyb))
        Me.CboNeobjednane = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboPoskozene = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboNedodane = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.FrmPrevodChyb_Fill_Panel = New System.Windows.Forms.Panel()
        Me.lblNeobjednane = New Ixleza.Controls.ILabel()
        Me.lblPoskozene = New Ixleza.Controls.ILabel()
        Me.lblNedodane = New Ixleza.Controls.ILabel()
        Me.chkNeobjednane = New Ixleza.Controls.IStandardCheckBox()
        Me.chkPoskozene = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNedodane = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.AxCaption1 = New Core.AXCaption()
        CType(Me.CboNeobjednane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPoskozene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboNedodane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPrevodChyb_Fill_Panel.SuspendLayout()
        CType(Me.chkNeobjednane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPoskozene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNedodane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboNeobjednane
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.CboNeobjednane.Appearance = Appearance1
        Me.CboNeobjednane.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboNeobjednane.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CboNeobjednane.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboNeobjednane.Location = New System.Drawing.Point(254, 186)
        Me.CboNeobjednane.Name = "CboNeobjednane"
        Me.CboNeobjednane.Size = New System.Drawing.Size(227, 19)
        Me.CboNeobjednane.TabIndex = 263
        '
        'CboPoskozene
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.CboPoskozene.Appearance = Appearance2
        Me.CboPoskozene.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPoskozene.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CboPoskozene.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboPoskozene.Location = New System.Drawing.Point(254, 164)
        Me.CboPoskozene.Name = "CboPoskozene"
        Me.CboPoskozene.Size = New System.Drawing.Size(227, 19)
        Me.CboPoskozene.TabIndex = 261
        '
        'CboNedodane
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.CboNedodane.Appearance = Appearance3
        Me.CboNedodane.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboNedodane.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CboNedodane.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboNedodane.Location = New System.Drawing.Point(254, 142)
        Me.CboNedodane.Name = "CboNedodane"
        Me.CboNedodane.Size = New System.Drawing.Size(227, 19)
        Me.CboNedodane.TabIndex = 250
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(573, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 274
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.Location = New System.Drawing.Point(495, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 273
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Provést"
        '
        'FrmPrevodChyb_Fill_Panel
        '
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.lblNeobjednane)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.lblPoskozene)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.lblNedodane)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.chkNeobjednane)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.chkPoskozene)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.chkNedodane)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.Panel3)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.AxCaption1)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.CboNeobjednane)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.CboPoskozene)
        Me.FrmPrevodChyb_Fill_Panel.Controls.Add(Me.CboNedodane)
        Me.FrmPrevodChyb_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPrevodChyb_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPrevodChyb_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmPrevodChyb_Fill_Panel.Name = "FrmPrevodChyb_Fill_Panel"
        Me.FrmPrevodChyb_Fill_Panel.Size = New System.Drawing.Size(656, 314)
        Me.FrmPrevodChyb_Fill_Panel.TabIndex = 0
        '
        'lblNeobjednane
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblNeobjednane.Appearance = Appearance4
        Me.lblNeobjednane.Location = New System.Drawing.Point(487, 186)
        Me.lblNeobjednane.Name = "lblNeobjednane"
        Me.lblNeobjednane.Size = New System.Drawing.Size(157, 19)
        Me.lblNeobjednane.TabIndex = 433
        Me.lblNeobjednane.Text = "UltraLabel4"
        '
        'lblPoskozene
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblPoskozene.Appearance = Appearance5
        Me.lblPoskozene.Location = New System.Drawing.Point(487, 164)
        Me.lblPoskozene.Name = "lblPoskozene"
        Me.lblPoskozene.Size = New System.Drawing.Size(157, 19)
        Me.lblPoskozene.TabIndex = 432
        Me.lblPoskozene.Text = "UltraLabel3"
        '
        'lblNedodane
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblNedodane.Appearance = Appearance6
        Me.lblNedodane.Location = New System.Drawing.Point(487, 142)
        Me.lblNedodane.Name = "lblNedodane"
        Me.lblNedodane.Size = New System.Drawing.Size(157, 19)
        Me.lblNedodane.TabIndex = 431
        Me.lblNedodane.Text = "UltraLabel1"
        '
        'chkNeobjednane
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkNeobjednane.Appearance = Appearance7
        Me.chkNeobjednane.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNeobjednane.Location = New System.Drawing.Point(12, 186)
        Me.chkNeobjednane.Name = "chkNeobjednane"
        Me.chkNeobjednane.Size = New System.Drawing.Size(236, 19)
        Me.chkNeobjednane.TabIndex = 430
        Me.chkNeobjednane.Tag = ""
        Me.chkNeobjednane.Text = "Převést neobjednané zboží na sklad"
        '
        'chkPoskozene
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.chkPoskozene.Appearance = Appearance8
        Me.chkPoskozene.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPoskozene.Location = New System.Drawing.Point(12, 164)
        Me.chkPoskozene.Name = "chkPoskozene"
        Me.chkPoskozene.Size = New System.Drawing.Size(236, 19)
        Me.chkPoskozene.TabIndex = 429
        Me.chkPoskozene.Tag = ""
        Me.chkPoskozene.Text = "Převést poškozené zboží na sklad"
        '
        'chkNedodane
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.chkNedodane.Appearance = Appearance9
        Me.chkNedodane.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNedodane.Location = New System.Drawing.Point(12, 142)
        Me.chkNedodane.Name = "chkNedodane"
        Me.chkNedodane.Size = New System.Drawing.Size(236, 19)
        Me.chkNedodane.TabIndex = 428
        Me.chkNedodane.Tag = ""
        Me.chkNedodane.Text = "Převést nedodané zboží na sklad"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Controls.Add(Me.BtnStorno)
        Me.Panel3.Controls.Add(Me.BtnOK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 270)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(656, 44)
        Me.Panel3.TabIndex = 427
        '
        'UltraLabel2
        '
        Appearance10.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance10.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(656, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Převod chyb v dodávce"
        Me.AxCaption1.Description = "Zvolený doklad obsahuje chyby které můžete při příjmu zároveň převést  na jiné sklady podle druhu chyby."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Document_Folder_Configuration
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(656, 60)
        Me.AxCaption1.TabIndex = 426
        '
        'FrmPrevodChyb
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(656, 314)
        Me.Controls.Add(Me.FrmPrevodChyb_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrevodChyb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:590#>"
        Me.Text = "Převod chyb v dodávkách"
        CType(Me.CboNeobjednane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPoskozene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboNedodane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPrevodChyb_Fill_Panel.ResumeLayout(False)
        Me.FrmPrevodChyb_Fill_Panel.PerformLayout()
        CType(Me.chkNeobjednane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPoskozene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNedodane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CboNedodane As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboPoskozene As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboNeobjednane As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmPrevodChyb_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkNeobjednane As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPoskozene As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNedodane As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblNeobjednane As Ixleza.Controls.ILabel
    Friend WithEvents lblPoskozene As Ixleza.Controls.ILabel
    Friend WithEvents lblNedodane As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
