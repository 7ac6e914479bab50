Partial Class FrmLock
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPin As Ixleza.Controls.ITextEditor
    Friend WithEvents FrmLock_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents LblInfo As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLock))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPin = New Ixleza.Controls.ITextEditor()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.FrmLock_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.TxtPin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmLock_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(268, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowFocusRect = False
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.TabStop = False
        Me.BtnStorno.Tag = "<LS:36#>"
        Me.BtnStorno.Text = "Konec"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnOK.Location = New System.Drawing.Point(190, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowFocusRect = False
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.TabStop = False
        Me.BtnOK.Tag = "<LS:35#>"
        Me.BtnOK.Text = "Odemknout"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(230, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 20)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "PIN :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPin
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.TextHAlignAsString = "Center"
        Me.TxtPin.Appearance = Appearance1
        Me.TxtPin.AutoTranslate = True
        Me.TxtPin.BackColor = System.Drawing.Color.White
        Me.TxtPin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPin.Location = New System.Drawing.Point(274, 48)
        Me.TxtPin.MaxLength = 4
        Me.TxtPin.Name = "TxtPin"
        Me.TxtPin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPin.Size = New System.Drawing.Size(44, 19)
        Me.TxtPin.TabIndex = 0
        Me.TxtPin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblInfo
        '
        Me.LblInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblInfo.ForeColor = System.Drawing.Color.DimGray
        Me.LblInfo.Location = New System.Drawing.Point(66, 12)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(252, 56)
        Me.LblInfo.TabIndex = 22
        Me.LblInfo.Text = "Label2"
        '
        'FrmLock_Fill_Panel
        '
        Me.FrmLock_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.FrmLock_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmLock_Fill_Panel.Controls.Add(Me.PictureBox1)
        Me.FrmLock_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmLock_Fill_Panel.Controls.Add(Me.TxtPin)
        Me.FrmLock_Fill_Panel.Controls.Add(Me.LblInfo)
        Me.FrmLock_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmLock_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmLock_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmLock_Fill_Panel.Name = "FrmLock_Fill_Panel"
        Me.FrmLock_Fill_Panel.Size = New System.Drawing.Size(350, 161)
        Me.FrmLock_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 117)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 44)
        Me.Panel1.TabIndex = 358
        '
        'UltraLabel2
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(350, 1)
        Me.UltraLabel2.TabIndex = 10
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Secure
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 56)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'FrmLock
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(350, 161)
        Me.Controls.Add(Me.FrmLock_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmLock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IxleZa.NET - Uzamčení"
        Me.TopMost = True
        CType(Me.TxtPin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmLock_Fill_Panel.ResumeLayout(False)
        Me.FrmLock_Fill_Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
