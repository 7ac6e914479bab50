<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tools_ZmenaKurzuDPH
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.nmKurzNovy = New Ixleza.Controls.INumericEditor()
        Me.lblSlevaProc = New Ixleza.Controls.ILabel()
        Me.nmKurzPuvodni = New Ixleza.Controls.INumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Tools_ZmenaKurzu_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.AxCaption1 = New Core.AXCaption()
        CType(Me.nmKurzNovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurzPuvodni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tools_ZmenaKurzu_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(381, 268)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 292
        Me.BtnStorno.Tag = "<LS:18#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(295, 268)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 291
        Me.BtnOK.Tag = "<LS:17#>"
        Me.BtnOK.Text = "Změnit"
        '
        'nmKurzNovy
        '
        Me.nmKurzNovy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmKurzNovy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.nmKurzNovy.FormatString = "##0.000000"
        Me.nmKurzNovy.Location = New System.Drawing.Point(316, 106)
        Me.nmKurzNovy.MaskInput = "nnnn.nnnnnn"
        Me.nmKurzNovy.Name = "nmKurzNovy"
        Me.nmKurzNovy.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKurzNovy.Size = New System.Drawing.Size(86, 19)
        Me.nmKurzNovy.TabIndex = 298
        Me.nmKurzNovy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.lblSlevaProc.Appearance = Appearance4
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(227, 106)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(87, 18)
        Me.lblSlevaProc.TabIndex = 299
        Me.lblSlevaProc.Tag = "<LS:15#>"
        Me.lblSlevaProc.Text = "Nový kurz :"
        '
        'nmKurzPuvodni
        '
        Me.nmKurzPuvodni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmKurzPuvodni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.nmKurzPuvodni.FormatString = "##0.000000"
        Me.nmKurzPuvodni.Location = New System.Drawing.Point(132, 106)
        Me.nmKurzPuvodni.MaskInput = "nnnn.nnnnnn"
        Me.nmKurzPuvodni.Name = "nmKurzPuvodni"
        Me.nmKurzPuvodni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKurzPuvodni.ReadOnly = True
        Me.nmKurzPuvodni.Size = New System.Drawing.Size(86, 19)
        Me.nmKurzPuvodni.TabIndex = 300
        Me.nmKurzPuvodni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance5
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(7, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(106, 18)
        Me.Label1.TabIndex = 301
        Me.Label1.Text = "Původní kurz :"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(132, 161)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(270, 51)
        Me.UltraLabel10.TabIndex = 356
        Me.UltraLabel10.Tag = "<LS:16#>"
        Me.UltraLabel10.Text = "INFORMACE : Změna přepočítacího kurzu pro DPH způsobí zpětné přeúčtování DPH doklad" & _
    "u."
        '
        'CboMena
        '
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena.Location = New System.Drawing.Point(132, 127)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.ReadOnly = True
        Me.CboMena.Size = New System.Drawing.Size(270, 19)
        Me.CboMena.TabIndex = 358
        Me.CboMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Tools_ZmenaKurzu_Fill_Panel
        '
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.AxCaption1)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.CboMena)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.UltraLabel10)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmKurzPuvodni)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.nmKurzNovy)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.lblSlevaProc)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tools_ZmenaKurzu_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Tools_ZmenaKurzu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tools_ZmenaKurzu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tools_ZmenaKurzu_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Tools_ZmenaKurzu_Fill_Panel.Name = "Tools_ZmenaKurzu_Fill_Panel"
        Me.Tools_ZmenaKurzu_Fill_Panel.Size = New System.Drawing.Size(475, 308)
        Me.Tools_ZmenaKurzu_Fill_Panel.TabIndex = 0
        '
        'Label2
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance6
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(20, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(106, 18)
        Me.Label2.TabIndex = 361
        Me.Label2.Tag = "<LS:14#>"
        Me.Label2.Text = "Měna :"
        '
        'UltraLabel1
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(20, 107)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(106, 18)
        Me.UltraLabel1.TabIndex = 360
        Me.UltraLabel1.Tag = "<LS:943#>"
        Me.UltraLabel1.Text = "Původní kurz :"
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Změna kurzu pro DPH"
        Me.AxCaption1.Description = "Tento nástroj slouží ke změně přepočítacího kurzu pro DPH dokladu."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Tool_48
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(475, 60)
        Me.AxCaption1.TabIndex = 359
        '
        'Tools_ZmenaKurzuDPH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(475, 308)
        Me.Controls.Add(Me.Tools_ZmenaKurzu_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tools_ZmenaKurzuDPH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:13#>"
        Me.Text = "Změna kurzu pro DPH"
        CType(Me.nmKurzNovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurzPuvodni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tools_ZmenaKurzu_Fill_Panel.ResumeLayout(False)
        Me.Tools_ZmenaKurzu_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nmKurzNovy As Ixleza.Controls.INumericEditor
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Friend WithEvents nmKurzPuvodni As Ixleza.Controls.INumericEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Tools_ZmenaKurzu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
End Class
