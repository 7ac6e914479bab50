<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDohody
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmDohody_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Synaptic_Pohledavky_Reseni_Seznam1 As Synaptic_Pohledavky_Dohody_Seznam

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDohody))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Synaptic_Pohledavky_Reseni_Seznam1 = New IxleZa.Pohledavky.Synaptic_Pohledavky_Dohody_Seznam()
        Me.FrmDohody_Fill_Panel = New System.Windows.Forms.Panel()
        Me.FrmDohody_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(394, 314)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 331
        Me.BtnStorno.Tag = "<LS:139#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(302, 314)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 330
        Me.BtnOK.Tag = "<LS:138#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Synaptic_Pohledavky_Reseni_Seznam1
        '
        Me.Synaptic_Pohledavky_Reseni_Seznam1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Synaptic_Pohledavky_Reseni_Seznam1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Pohledavky_Reseni_Seznam1.Name = "Synaptic_Pohledavky_Reseni_Seznam1"
        Me.Synaptic_Pohledavky_Reseni_Seznam1.Size = New System.Drawing.Size(488, 278)
        Me.Synaptic_Pohledavky_Reseni_Seznam1.TabIndex = 332
        '
        'FrmDohody_Fill_Panel
        '
        Me.FrmDohody_Fill_Panel.Controls.Add(Me.Synaptic_Pohledavky_Reseni_Seznam1)
        Me.FrmDohody_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmDohody_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmDohody_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmDohody_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmDohody_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmDohody_Fill_Panel.Name = "FrmDohody_Fill_Panel"
        Me.FrmDohody_Fill_Panel.Size = New System.Drawing.Size(488, 348)
        Me.FrmDohody_Fill_Panel.TabIndex = 0
        '
        'FrmDohody
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(488, 348)
        Me.Controls.Add(Me.FrmDohody_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmDohody"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:137#>"
        Me.Text = "Dohody se zákazníkem"
        Me.FrmDohody_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
