<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPodpisKontroly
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
    Friend WithEvents ImgLocked As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPodpisKontroly))
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.LblPodpis = New Ixleza.Controls.ILabel
        Me.ImgLocked = New System.Windows.Forms.PictureBox
        Me.FrmPodpisPrevodu_Fill_Panel = New System.Windows.Forms.Panel
        CType(Me.ImgLocked, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPodpisPrevodu_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance3
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(257, 158)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(90, 28)
        Me.BtnOK.TabIndex = 310
        Me.BtnOK.Tag = "<LS:15#>"
        Me.BtnOK.Text = "Podepsat"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(353, 158)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 311
        Me.BtnStorno.Tag = "<LS:16#>"
        Me.BtnStorno.Text = "Storno"
        '
        'LblPodpis
        '
        Me.LblPodpis.AutoTranslate = True
        Me.LblPodpis.BackColorInternal = System.Drawing.Color.White
        Me.LblPodpis.Location = New System.Drawing.Point(10, 6)
        Me.LblPodpis.Name = "LblPodpis"
        Me.LblPodpis.Size = New System.Drawing.Size(422, 114)
        Me.LblPodpis.TabIndex = 312
        Me.LblPodpis.Text = "Label1"
        '
        'ImgLocked
        '
        Me.ImgLocked.BackColor = System.Drawing.Color.White
        Me.ImgLocked.Image = CType(resources.GetObject("ImgLocked.Image"), System.Drawing.Image)
        Me.ImgLocked.Location = New System.Drawing.Point(382, 66)
        Me.ImgLocked.Name = "ImgLocked"
        Me.ImgLocked.Size = New System.Drawing.Size(48, 52)
        Me.ImgLocked.TabIndex = 313
        Me.ImgLocked.TabStop = False
        '
        'FrmPodpisPrevodu_Fill_Panel
        '
        Me.FrmPodpisPrevodu_Fill_Panel.Controls.Add(Me.ImgLocked)
        Me.FrmPodpisPrevodu_Fill_Panel.Controls.Add(Me.LblPodpis)
        Me.FrmPodpisPrevodu_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmPodpisPrevodu_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmPodpisPrevodu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPodpisPrevodu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPodpisPrevodu_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmPodpisPrevodu_Fill_Panel.Name = "FrmPodpisPrevodu_Fill_Panel"
        Me.FrmPodpisPrevodu_Fill_Panel.Size = New System.Drawing.Size(447, 191)
        Me.FrmPodpisPrevodu_Fill_Panel.TabIndex = 0
        '
        'FrmPodpisKontroly
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(447, 191)
        Me.Controls.Add(Me.FrmPodpisPrevodu_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmPodpisKontroly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:14#>"
        Me.Text = "Podpis kontroly pokladny"
        CType(Me.ImgLocked, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPodpisPrevodu_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
