<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddVazanyProdukt_Zbozi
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.nm_Cena = New Ixleza.Controls.INumericEditor
        Me.lblCena1 = New Ixleza.Controls.ILabel
        Me.lblMJ = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.nmMnozstvi = New Ixleza.Controls.INumericEditor
        Me.cboStat = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH
        Me.Panel1.SuspendLayout()
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 223)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 44)
        Me.Panel1.TabIndex = 3
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(575, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(491, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:356#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(413, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:355#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label1
        '
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance5
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(20, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(329, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = ""
        Me.Label1.Text = "Cena položky (za MJ bez DPH):"
        '
        'nm_Cena
        '
        Appearance4.FontData.SizeInPoints = 14.0!
        Me.nm_Cena.Appearance = Appearance4
        Me.nm_Cena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena.FormatString = "## ### ##0.00"
        Me.nm_Cena.Location = New System.Drawing.Point(355, 81)
        Me.nm_Cena.MaskInput = "nnnnnnnn.nn"
        Me.nm_Cena.Name = "nm_Cena"
        Me.nm_Cena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena.Size = New System.Drawing.Size(158, 29)
        Me.nm_Cena.TabIndex = 2
        '
        'lblCena1
        '
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblCena1.Appearance = Appearance3
        Me.lblCena1.AutoTranslate = True
        Me.lblCena1.Location = New System.Drawing.Point(515, 81)
        Me.lblCena1.Name = "lblCena1"
        Me.lblCena1.Size = New System.Drawing.Size(48, 29)
        Me.lblCena1.TabIndex = 4
        Me.lblCena1.Tag = ""
        Me.lblCena1.Text = "---"
        '
        'lblMJ
        '
        Appearance6.FontData.SizeInPoints = 10.0!
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMJ.Appearance = Appearance6
        Me.lblMJ.AutoTranslate = True
        Me.lblMJ.Location = New System.Drawing.Point(515, 114)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.Size = New System.Drawing.Size(48, 29)
        Me.lblMJ.TabIndex = 7
        Me.lblMJ.Tag = ""
        Me.lblMJ.Text = "MJ"
        '
        'ILabel2
        '
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance14
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(20, 114)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(329, 29)
        Me.ILabel2.TabIndex = 5
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Množství:"
        '
        'nmMnozstvi
        '
        Appearance10.FontData.SizeInPoints = 14.0!
        Me.nmMnozstvi.Appearance = Appearance10
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmMnozstvi.FormatString = "#0.00"
        Me.nmMnozstvi.Location = New System.Drawing.Point(355, 114)
        Me.nmMnozstvi.MaskInput = "nnnnn.nn"
        Me.nmMnozstvi.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nmMnozstvi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(158, 29)
        Me.nmMnozstvi.TabIndex = 6
        '
        'cboStat
        '
        Me.cboStat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboStat.Location = New System.Drawing.Point(297, 182)
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(251, 21)
        Me.cboStat.TabIndex = 8
        '
        'ILabel1
        '
        Appearance11.FontData.SizeInPoints = 10.0!
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance11
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(20, 182)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(271, 21)
        Me.ILabel1.TabIndex = 9
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Omezit na stát odběratele/příjemce:"
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(0, 0)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Padding = New System.Windows.Forms.Padding(10)
        Me.CtlProductGroup1.Size = New System.Drawing.Size(575, 70)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Location = New System.Drawing.Point(20, 163)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(528, 2)
        Me.MenuSplitterH1.TabIndex = 10
        '
        'AddVazanyProdukt_Zbozi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(575, 267)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.cboStat)
        Me.Controls.Add(Me.lblMJ)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.nmMnozstvi)
        Me.Controls.Add(Me.lblCena1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nm_Cena)
        Me.Controls.Add(Me.CtlProductGroup1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddVazanyProdukt_Zbozi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vázaná položka - zboží"
        Me.Panel1.ResumeLayout(False)
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena As Ixleza.Controls.INumericEditor
    Friend WithEvents lblCena1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents cboStat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
End Class
