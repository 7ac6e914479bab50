<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecConfiguration
    Inherits Ixleza.Controls.NForm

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
        Dim UltraLabel8_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ILabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ILabel5_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim nmCisloRezimu_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ILabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.nmSazbaZakladni = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.nmSazbaSnizena = New Ixleza.Controls.INumericEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.chkZapnuto = New Ixleza.Controls.IStandardCheckBox()
        Me.chkVzdysDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkSpecRady = New Ixleza.Controls.IStandardCheckBox()
        Me.nmCisloRezimu = New Ixleza.Controls.INumericEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        CType(Me.nmSazbaZakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmSazbaSnizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZapnuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVzdysDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkSpecRady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCisloRezimu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Speciální nastavení"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.system_settings
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(513, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'nmSazbaZakladni
        '
        Me.nmSazbaZakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmSazbaZakladni.FormatString = "# ### ##0.00"
        Me.nmSazbaZakladni.Location = New System.Drawing.Point(189, 19)
        Me.nmSazbaZakladni.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmSazbaZakladni.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmSazbaZakladni.MaskInput = "-nnnnnnnn.nn"
        Me.nmSazbaZakladni.Name = "nmSazbaZakladni"
        Me.nmSazbaZakladni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmSazbaZakladni.Size = New System.Drawing.Size(88, 19)
        Me.nmSazbaZakladni.TabIndex = 10005
        Me.nmSazbaZakladni.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmSazbaZakladni.TabStop = False
        '
        'UltraLabel8
        '
        UltraLabel8_Appearance.TextHAlignAsString = "Right"
        UltraLabel8_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = UltraLabel8_Appearance
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(19, 19)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(166, 19)
        Me.UltraLabel8.TabIndex = 10004
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Základní sazba DPH"
        '
        'nmSazbaSnizena
        '
        Me.nmSazbaSnizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmSazbaSnizena.FormatString = "# ### ##0.00"
        Me.nmSazbaSnizena.Location = New System.Drawing.Point(189, 41)
        Me.nmSazbaSnizena.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmSazbaSnizena.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmSazbaSnizena.MaskInput = "-nnnnnnnn.nn"
        Me.nmSazbaSnizena.Name = "nmSazbaSnizena"
        Me.nmSazbaSnizena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmSazbaSnizena.Size = New System.Drawing.Size(88, 19)
        Me.nmSazbaSnizena.TabIndex = 10007
        Me.nmSazbaSnizena.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmSazbaSnizena.TabStop = False
        '
        'ILabel1
        '
        ILabel1_Appearance.TextHAlignAsString = "Right"
        ILabel1_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = ILabel1_Appearance
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(19, 41)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(166, 19)
        Me.ILabel1.TabIndex = 10006
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Snížená sazba DPH"
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance.TextHAlignAsString = "Left"
        UltraLabel3_Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(283, 19)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(27, 19)
        Me.UltraLabel3.TabIndex = 10016
        Me.UltraLabel3.Text = "%"
        '
        'ILabel5
        '
        ILabel5_Appearance.TextHAlignAsString = "Left"
        ILabel5_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = ILabel5_Appearance
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel5.Location = New System.Drawing.Point(283, 41)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel5.Size = New System.Drawing.Size(27, 19)
        Me.ILabel5.TabIndex = 10017
        Me.ILabel5.Text = "%"
        '
        'chkZapnuto
        '
        Appearance5.FontData.BoldAsString = "True"
        Me.chkZapnuto.Appearance = Appearance5
        Me.chkZapnuto.AutoTranslate = True
        Me.chkZapnuto.Location = New System.Drawing.Point(189, 48)
        Me.chkZapnuto.Name = "chkZapnuto"
        Me.chkZapnuto.Size = New System.Drawing.Size(286, 32)
        Me.chkZapnuto.TabIndex = 10018
        Me.chkZapnuto.Text = "Zapnout speciální nastavení"
        '
        'chkVzdysDPH
        '
        Me.chkVzdysDPH.AutoTranslate = True
        Me.chkVzdysDPH.Location = New System.Drawing.Point(189, 66)
        Me.chkVzdysDPH.Name = "chkVzdysDPH"
        Me.chkVzdysDPH.Size = New System.Drawing.Size(286, 19)
        Me.chkVzdysDPH.TabIndex = 10019
        Me.chkVzdysDPH.Text = "Vždy účtovat s DPH"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.nmCisloRezimu)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.chkSpecRady)
        Me.Panel1.Controls.Add(Me.chkVzdysDPH)
        Me.Panel1.Controls.Add(Me.ILabel5)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.nmSazbaSnizena)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.nmSazbaZakladni)
        Me.Panel1.Controls.Add(Me.UltraLabel8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 86)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(513, 187)
        Me.Panel1.TabIndex = 10020
        '
        'chkSpecRady
        '
        Me.chkSpecRady.AutoTranslate = True
        Me.chkSpecRady.Location = New System.Drawing.Point(189, 111)
        Me.chkSpecRady.Name = "chkSpecRady"
        Me.chkSpecRady.Size = New System.Drawing.Size(286, 19)
        Me.chkSpecRady.TabIndex = 10020
        Me.chkSpecRady.Text = "Používat speciální číselné řady"
        '
        'nmCisloRezimu
        '
        nmCisloRezimu_Appearance.TextVAlignAsString = "Middle"
        Me.nmCisloRezimu.Appearance = nmCisloRezimu_Appearance
        Me.nmCisloRezimu.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCisloRezimu.FormatString = "#0"
        Me.nmCisloRezimu.Location = New System.Drawing.Point(189, 136)
        Me.nmCisloRezimu.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmCisloRezimu.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmCisloRezimu.MaskInput = "nn"
        Me.nmCisloRezimu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nmCisloRezimu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmCisloRezimu.Name = "nmCisloRezimu"
        Me.nmCisloRezimu.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCisloRezimu.Size = New System.Drawing.Size(61, 19)
        Me.nmCisloRezimu.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmCisloRezimu.TabIndex = 10022
        Me.nmCisloRezimu.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmCisloRezimu.TabStop = False
        '
        'ILabel2
        '
        ILabel2_Appearance.TextHAlignAsString = "Right"
        ILabel2_Appearance.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = ILabel2_Appearance
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(19, 136)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(166, 19)
        Me.ILabel2.TabIndex = 10021
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Číslo speciálního nastavení:"
        '
        'frmSpecConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(513, 317)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkZapnuto)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpecConfiguration"
        Me.Text = "Speciální nastavení"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.chkZapnuto, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        CType(Me.nmSazbaZakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmSazbaSnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZapnuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVzdysDPH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkSpecRady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCisloRezimu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Public WithEvents nmSazbaZakladni As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents nmSazbaSnizena As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents chkZapnuto As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkVzdysDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkSpecRady As Ixleza.Controls.IStandardCheckBox
    Public WithEvents nmCisloRezimu As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel

End Class
