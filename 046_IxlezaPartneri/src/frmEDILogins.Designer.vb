<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEDILogins
    Inherits Controls.IForm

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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.txtWEB2Login = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.txtWEB2Pass = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.chkUseDiffLogin = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.SetLoginStrediska1 = New Ixleza.Partneri.SetLoginStrediska()
        Me.Panel6.SuspendLayout()
        CType(Me.txtWEB2Login, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWEB2Pass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseDiffLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnOK)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.btnClose)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 391)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(498, 44)
        Me.Panel6.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = True
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(338, 9)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(72, 25)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Tag = "<LS:858#>"
        Me.btnOK.Text = "Uložit"
        '
        'UltraLabel7
        '
        Appearance17.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance17
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(498, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoTranslate = True
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(416, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(72, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Tag = "<LS:859#>"
        Me.btnClose.Text = "Zavřít"
        '
        'txtWEB2Login
        '
        Me.txtWEB2Login.AutoSize = False
        Me.txtWEB2Login.AutoTranslate = True
        Me.txtWEB2Login.Location = New System.Drawing.Point(143, 25)
        Me.txtWEB2Login.Name = "txtWEB2Login"
        Me.txtWEB2Login.Size = New System.Drawing.Size(202, 21)
        Me.txtWEB2Login.TabIndex = 0
        '
        'UltraLabel5
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance10
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(25, 25)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(112, 21)
        Me.UltraLabel5.TabIndex = 436
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Přihlašovací jméno :"
        '
        'txtWEB2Pass
        '
        Me.txtWEB2Pass.AutoSize = False
        Me.txtWEB2Pass.AutoTranslate = True
        Me.txtWEB2Pass.Location = New System.Drawing.Point(143, 48)
        Me.txtWEB2Pass.Name = "txtWEB2Pass"
        Me.txtWEB2Pass.Size = New System.Drawing.Size(202, 21)
        Me.txtWEB2Pass.TabIndex = 1
        '
        'UltraLabel14
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance15
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.Location = New System.Drawing.Point(25, 48)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(112, 21)
        Me.UltraLabel14.TabIndex = 437
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Přihlašovací heslo :"
        '
        'chkUseDiffLogin
        '
        Me.chkUseDiffLogin.AutoTranslate = True
        Me.chkUseDiffLogin.Location = New System.Drawing.Point(143, 75)
        Me.chkUseDiffLogin.Name = "chkUseDiffLogin"
        Me.chkUseDiffLogin.Size = New System.Drawing.Size(281, 20)
        Me.chkUseDiffLogin.TabIndex = 2
        Me.chkUseDiffLogin.Text = "Samostatné přihlášení pro každou pobočku"
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 121)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(498, 20)
        Me.UltraLabel1.TabIndex = 439
        Me.UltraLabel1.Text = "Přihlášení podle poboček"
        '
        'SetLoginStrediska1
        '
        Me.SetLoginStrediska1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SetLoginStrediska1.Location = New System.Drawing.Point(0, 141)
        Me.SetLoginStrediska1.Name = "SetLoginStrediska1"
        Me.SetLoginStrediska1.Size = New System.Drawing.Size(498, 250)
        Me.SetLoginStrediska1.TabIndex = 3
        '
        'frmEDILogins
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(498, 435)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.SetLoginStrediska1)
        Me.Controls.Add(Me.txtWEB2Login)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.txtWEB2Pass)
        Me.Controls.Add(Me.UltraLabel14)
        Me.Controls.Add(Me.chkUseDiffLogin)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEDILogins"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Přihlašovací údaje - EDI"
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtWEB2Login, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWEB2Pass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseDiffLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents SetLoginStrediska1 As Ixleza.Partneri.SetLoginStrediska
    Friend WithEvents txtWEB2Login As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtWEB2Pass As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents chkUseDiffLogin As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
End Class
