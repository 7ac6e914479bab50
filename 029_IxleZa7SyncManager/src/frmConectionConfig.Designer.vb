<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConectionConfig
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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.TxtLogin = New Ixleza.Controls.ITextEditor
        Me.txtPwd = New Ixleza.Controls.ITextEditor
        Me.Label11 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.txtDBServer = New Ixleza.Controls.ITextEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.txtDBLogin = New Ixleza.Controls.ITextEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.txtDBPwd = New Ixleza.Controls.ITextEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.txtDBName = New Ixleza.Controls.ITextEditor
        Me.Panel1.SuspendLayout()
        CType(Me.TxtLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPwd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBPwd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 172)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 44)
        Me.Panel1.TabIndex = 1
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(375, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(293, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:593#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(215, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:592#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel3
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance8
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(22, 33)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(148, 19)
        Me.UltraLabel3.TabIndex = 375
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Heslo:"
        '
        'TxtLogin
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.TxtLogin.Appearance = Appearance9
        Me.TxtLogin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtLogin.Location = New System.Drawing.Point(176, 12)
        Me.TxtLogin.Name = "TxtLogin"
        Me.TxtLogin.Size = New System.Drawing.Size(182, 19)
        Me.TxtLogin.TabIndex = 372
        '
        'txtPwd
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.txtPwd.Appearance = Appearance7
        Me.txtPwd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPwd.Location = New System.Drawing.Point(176, 33)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.Size = New System.Drawing.Size(182, 19)
        Me.txtPwd.TabIndex = 373
        '
        'Label11
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance6
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(22, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(148, 19)
        Me.Label11.TabIndex = 374
        Me.Label11.Tag = ""
        Me.Label11.Text = "Přihlašovací jméno:"
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(22, 71)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(148, 19)
        Me.UltraLabel1.TabIndex = 377
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Server:"
        '
        'txtDBServer
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.txtDBServer.Appearance = Appearance10
        Me.txtDBServer.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDBServer.Location = New System.Drawing.Point(176, 71)
        Me.txtDBServer.Name = "txtDBServer"
        Me.txtDBServer.Size = New System.Drawing.Size(182, 19)
        Me.txtDBServer.TabIndex = 376
        '
        'UltraLabel4
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance15
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(22, 92)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(148, 19)
        Me.UltraLabel4.TabIndex = 379
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Login:"
        '
        'txtDBLogin
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.txtDBLogin.Appearance = Appearance14
        Me.txtDBLogin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDBLogin.Location = New System.Drawing.Point(176, 92)
        Me.txtDBLogin.Name = "txtDBLogin"
        Me.txtDBLogin.Size = New System.Drawing.Size(182, 19)
        Me.txtDBLogin.TabIndex = 378
        '
        'UltraLabel5
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance13
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(22, 113)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(148, 19)
        Me.UltraLabel5.TabIndex = 381
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Heslo:"
        '
        'txtDBPwd
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.txtDBPwd.Appearance = Appearance12
        Me.txtDBPwd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDBPwd.Location = New System.Drawing.Point(176, 113)
        Me.txtDBPwd.Name = "txtDBPwd"
        Me.txtDBPwd.Size = New System.Drawing.Size(182, 19)
        Me.txtDBPwd.TabIndex = 380
        '
        'UltraLabel6
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance11
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(22, 134)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(148, 19)
        Me.UltraLabel6.TabIndex = 383
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Databáze:"
        '
        'txtDBName
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.txtDBName.Appearance = Appearance3
        Me.txtDBName.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDBName.Location = New System.Drawing.Point(176, 134)
        Me.txtDBName.Name = "txtDBName"
        Me.txtDBName.Size = New System.Drawing.Size(182, 19)
        Me.txtDBName.TabIndex = 382
        '
        'frmConectionConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 216)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.txtDBName)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.txtDBPwd)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.txtDBLogin)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtDBServer)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.TxtLogin)
        Me.Controls.Add(Me.txtPwd)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmConectionConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Konfigurace připojení"
        Me.Panel1.ResumeLayout(False)
        CType(Me.TxtLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPwd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBPwd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents TxtLogin As Ixleza.Controls.ITextEditor
    Public WithEvents txtPwd As Ixleza.Controls.ITextEditor
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents txtDBServer As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents txtDBLogin As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents txtDBPwd As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Public WithEvents txtDBName As Ixleza.Controls.ITextEditor
End Class
