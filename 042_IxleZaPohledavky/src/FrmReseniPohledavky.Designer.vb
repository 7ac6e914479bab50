Partial Public Class FrmReseniPohledavky
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmReseniPohledavky_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Synaptic_Pohledavky_Reseni_Seznam1 As IxleZa.Pohledavky.Synaptic_Pohledavky_Reseni_Seznam
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReseniPohledavky))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Synaptic_Pohledavky_Reseni_Seznam1 = New IxleZa.Pohledavky.Synaptic_Pohledavky_Reseni_Seznam
        Me.FrmReseniPohledavky_Fill_Panel = New System.Windows.Forms.Panel
        Me.FrmReseniPohledavky_Fill_Panel.SuspendLayout()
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
        Me.BtnStorno.Tag = "<LS:152#>"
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
        Me.BtnOK.Tag = "<LS:151#>"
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
        'FrmReseniPohledavky_Fill_Panel
        '
        Me.FrmReseniPohledavky_Fill_Panel.Controls.Add(Me.Synaptic_Pohledavky_Reseni_Seznam1)
        Me.FrmReseniPohledavky_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmReseniPohledavky_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmReseniPohledavky_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmReseniPohledavky_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmReseniPohledavky_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmReseniPohledavky_Fill_Panel.Name = "FrmReseniPohledavky_Fill_Panel"
        Me.FrmReseniPohledavky_Fill_Panel.Size = New System.Drawing.Size(488, 348)
        Me.FrmReseniPohledavky_Fill_Panel.TabIndex = 0
        '
        'FrmReseniPohledavky
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(488, 348)
        Me.Controls.Add(Me.FrmReseniPohledavky_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmReseniPohledavky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:150#>"
        Me.Text = "Možnosti řešení balíku pohledávek"
        Me.FrmReseniPohledavky_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
