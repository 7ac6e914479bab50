<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddSkladKarta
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
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkOpenSK As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AddSkladKarta_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddSkladKarta))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.ChkOpenSK = New Ixleza.Controls.IStandardCheckBox
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.AddSkladKarta_Fill_Panel = New System.Windows.Forms.Panel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        CType(Me.ChkOpenSK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddSkladKarta_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(456, 11)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:164#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(534, 11)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:165#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'ChkOpenSK
        '
        Me.ChkOpenSK.Checked = True
        Me.ChkOpenSK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOpenSK.Location = New System.Drawing.Point(12, 148)
        Me.ChkOpenSK.Name = "ChkOpenSK"
        Me.ChkOpenSK.Size = New System.Drawing.Size(226, 24)
        Me.ChkOpenSK.TabIndex = 2
        Me.ChkOpenSK.Tag = "<LS:163#>"
        Me.ChkOpenSK.Text = "Otevřít skladovou kartu"
        '
        'Label1
        '
        Appearance1.Image = My.Resources.Resources.Info_16
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.Label1.Appearance = Appearance1
        Me.Label1.Location = New System.Drawing.Point(12, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(591, 58)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "<LS:162#>"
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'AddSkladKarta_Fill_Panel
        '
        Me.AddSkladKarta_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.AddSkladKarta_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddSkladKarta_Fill_Panel.Controls.Add(Me.ChkOpenSK)
        Me.AddSkladKarta_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddSkladKarta_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddSkladKarta_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddSkladKarta_Fill_Panel.Name = "AddSkladKarta_Fill_Panel"
        Me.AddSkladKarta_Fill_Panel.Size = New System.Drawing.Size(615, 231)
        Me.AddSkladKarta_Fill_Panel.TabIndex = 0
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = True
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(12, 12)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(591, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 231)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(615, 44)
        Me.Panel6.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(615, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AddSkladKarta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(615, 275)
        Me.Controls.Add(Me.AddSkladKarta_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddSkladKarta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:161#>"
        Me.Text = "Nová skladová karta"
        CType(Me.ChkOpenSK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddSkladKarta_Fill_Panel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
