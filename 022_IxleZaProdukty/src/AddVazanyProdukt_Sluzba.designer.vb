<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddVazanyProdukt_Sluzba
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.cboStat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMJ = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.nmMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.CtlServiceItem1 = New Core.ctlServiceItem()
        Me.Panel1.SuspendLayout()
        CType(Me.cboStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 188)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 44)
        Me.Panel1.TabIndex = 368
        '
        'UltraLabel2
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance4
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
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(491, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 22
        Me.BtnStorno.Tag = "<LS:356#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance5
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(413, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 21
        Me.BtnOK.Tag = "<LS:355#>"
        Me.BtnOK.Text = "Uložit"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Location = New System.Drawing.Point(21, 125)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(528, 2)
        Me.MenuSplitterH1.TabIndex = 378
        '
        'ILabel1
        '
        Appearance7.FontData.SizeInPoints = 10.0!
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance7
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(21, 144)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(271, 21)
        Me.ILabel1.TabIndex = 377
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Omezit na stát odběratele/příjemce:"
        '
        'cboStat
        '
        Me.cboStat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboStat.Location = New System.Drawing.Point(298, 144)
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(251, 21)
        Me.cboStat.TabIndex = 376
        '
        'lblMJ
        '
        Appearance36.FontData.SizeInPoints = 10.0!
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblMJ.Appearance = Appearance36
        Me.lblMJ.AutoTranslate = True
        Me.lblMJ.Location = New System.Drawing.Point(516, 76)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.Size = New System.Drawing.Size(48, 29)
        Me.lblMJ.TabIndex = 375
        Me.lblMJ.Tag = ""
        Me.lblMJ.Text = "MJ"
        '
        'ILabel2
        '
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance8
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(21, 76)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(329, 29)
        Me.ILabel2.TabIndex = 373
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Množství:"
        '
        'nmMnozstvi
        '
        Appearance9.FontData.SizeInPoints = 14.0!
        Me.nmMnozstvi.Appearance = Appearance9
        Me.nmMnozstvi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmMnozstvi.FormatString = "#0.00"
        Me.nmMnozstvi.Location = New System.Drawing.Point(356, 76)
        Me.nmMnozstvi.MaskInput = "nnnnn.nn"
        Me.nmMnozstvi.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nmMnozstvi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(158, 29)
        Me.nmMnozstvi.TabIndex = 374
        '
        'CtlServiceItem1
        '
        Me.CtlServiceItem1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlServiceItem1.IDPartner = -1
        Me.CtlServiceItem1.IDSluzba = -1
        Me.CtlServiceItem1.isReadOnly = False
        Me.CtlServiceItem1.Location = New System.Drawing.Point(0, 0)
        Me.CtlServiceItem1.Name = "CtlServiceItem1"
        Me.CtlServiceItem1.p_VypocetCeny = Core.ctlServiceItem.TypCeny.Zadefinovan
        Me.CtlServiceItem1.Padding = New System.Windows.Forms.Padding(10)
        Me.CtlServiceItem1.Size = New System.Drawing.Size(575, 70)
        Me.CtlServiceItem1.TabIndex = 379
        Me.CtlServiceItem1.ViewAddButton = True
        Me.CtlServiceItem1.ViewEditButton = True
        Me.CtlServiceItem1.ViewFindButton = True
        '
        'AddVazanyProdukt_Sluzba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(575, 232)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.cboStat)
        Me.Controls.Add(Me.lblMJ)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.nmMnozstvi)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CtlServiceItem1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddVazanyProdukt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Vázaná položka - služba"
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboStat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMJ As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents CtlServiceItem1 As Core.ctlServiceItem
End Class
