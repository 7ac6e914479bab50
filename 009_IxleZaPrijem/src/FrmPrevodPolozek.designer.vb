<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrevodPolozek
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel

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
        Me.CboCil = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.CboZdroj = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        CType(Me.CboCil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZdroj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboCil
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.CboCil.Appearance = Appearance1
        Me.CboCil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboCil.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CboCil.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboCil.Location = New System.Drawing.Point(141, 126)
        Me.CboCil.Name = "CboCil"
        Me.CboCil.Size = New System.Drawing.Size(278, 19)
        Me.CboCil.TabIndex = 266
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(25, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 265
        Me.Label2.Tag = "<LS:1121#>"
        Me.Label2.Text = "Cílový sklad :"
        '
        'CboZdroj
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.CboZdroj.Appearance = Appearance3
        Me.CboZdroj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboZdroj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CboZdroj.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboZdroj.Location = New System.Drawing.Point(141, 104)
        Me.CboZdroj.Name = "CboZdroj"
        Me.CboZdroj.Size = New System.Drawing.Size(278, 19)
        Me.CboZdroj.TabIndex = 250
        '
        'Label5
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance4
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(25, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 18)
        Me.Label5.TabIndex = 248
        Me.Label5.Tag = "<LS:1120#>"
        Me.Label5.Text = "Zdrojový sklad :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(388, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 274
        Me.BtnStorno.Tag = "<LS:1123#>"
        Me.BtnStorno.Text = "Zavřít"
        Me.BtnStorno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.Location = New System.Drawing.Point(306, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 273
        Me.BtnOK.Tag = "<LS:1122#>"
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 180)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(470, 44)
        Me.Panel2.TabIndex = 367
        '
        'UltraLabel1
        '
        Appearance5.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance5.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(470, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmPrevodPolozek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(470, 224)
        Me.Controls.Add(Me.CboCil)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CboZdroj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPrevodPolozek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:587#>"
        Me.Text = "Převod položek dokladu"
        CType(Me.CboCil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZdroj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents CboZdroj As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboCil As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
End Class
