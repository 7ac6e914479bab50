<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPodpisPrevodu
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

    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents LblPodpis As Ixleza.Controls.ILabel
    Friend WithEvents FrmPodpisPrevodu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents ImgLocked As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.LblPodpis = New Ixleza.Controls.ILabel()
        Me.FrmPodpisPrevodu_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ImgLocked = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.FrmPodpisPrevodu_Fill_Panel.SuspendLayout()
        CType(Me.ImgLocked, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(281, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 310
        Me.BtnOK.Tag = "<LS:35#>"
        Me.BtnOK.Text = "Podepsat"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(359, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 311
        Me.BtnStorno.Tag = "<LS:36#>"
        Me.BtnStorno.Text = "Storno"
        '
        'LblPodpis
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.LblPodpis.Appearance = Appearance2
        Me.LblPodpis.AutoTranslate = True
        Me.LblPodpis.BackColorInternal = System.Drawing.Color.White
        Me.LblPodpis.Location = New System.Drawing.Point(21, 20)
        Me.LblPodpis.Name = "LblPodpis"
        Me.LblPodpis.Size = New System.Drawing.Size(400, 75)
        Me.LblPodpis.TabIndex = 312
        Me.LblPodpis.Text = "Label1"
        '
        'FrmPodpisPrevodu_Fill_Panel
        '
        Me.FrmPodpisPrevodu_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FrmPodpisPrevodu_Fill_Panel.Controls.Add(Me.ImgLocked)
        Me.FrmPodpisPrevodu_Fill_Panel.Controls.Add(Me.LblPodpis)
        Me.FrmPodpisPrevodu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPodpisPrevodu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPodpisPrevodu_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmPodpisPrevodu_Fill_Panel.Name = "FrmPodpisPrevodu_Fill_Panel"
        Me.FrmPodpisPrevodu_Fill_Panel.Size = New System.Drawing.Size(441, 117)
        Me.FrmPodpisPrevodu_Fill_Panel.TabIndex = 0
        '
        'ImgLocked
        '
        Me.ImgLocked.BackColor = System.Drawing.Color.White
        Me.ImgLocked.Image = My.Resources.Resources.Business_Man_Black_Secure
        Me.ImgLocked.Location = New System.Drawing.Point(371, 41)
        Me.ImgLocked.Name = "ImgLocked"
        Me.ImgLocked.Size = New System.Drawing.Size(48, 52)
        Me.ImgLocked.TabIndex = 313
        Me.ImgLocked.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Controls.Add(Me.BtnOK)
        Me.Panel3.Controls.Add(Me.BtnStorno)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 117)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(441, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 428
        '
        'UltraLabel3
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(441, 1)
        Me.UltraLabel3.TabIndex = 8
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmPodpisPrevodu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(441, 161)
        Me.Controls.Add(Me.FrmPodpisPrevodu_Fill_Panel)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmPodpisPrevodu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:34#>"
        Me.Text = "Podpis převodu hotovosti"
        Me.FrmPodpisPrevodu_Fill_Panel.ResumeLayout(False)
        CType(Me.ImgLocked, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
