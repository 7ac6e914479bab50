<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Get_Provozovna
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AX_Provozovny1 As Ixleza.Partneri.ctlProvozovny
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Get_Provozovna_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Get_Provozovna))
        Me.AX_Provozovny1 = New Ixleza.Partneri.ctlProvozovny
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Get_Provozovna_Fill_Panel = New System.Windows.Forms.Panel
        Me.Get_Provozovna_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'AX_Provozovny1
        '
        Me.AX_Provozovny1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_Provozovny1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Provozovny1.Name = "AX_Provozovny1"
        Me.AX_Provozovny1.Size = New System.Drawing.Size(617, 317)
        Me.AX_Provozovny1.TabIndex = 0
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(533, 345)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 4
        Me.BtnStorno.Tag = "<LS:648#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(455, 345)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 3
        Me.BtnOK.Tag = "<LS:647#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Get_Provozovna_Fill_Panel
        '
        Me.Get_Provozovna_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Get_Provozovna_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Get_Provozovna_Fill_Panel.Controls.Add(Me.AX_Provozovny1)
        Me.Get_Provozovna_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Get_Provozovna_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Get_Provozovna_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Get_Provozovna_Fill_Panel.Name = "Get_Provozovna_Fill_Panel"
        Me.Get_Provozovna_Fill_Panel.Size = New System.Drawing.Size(617, 382)
        Me.Get_Provozovna_Fill_Panel.TabIndex = 0
        '
        'Get_Provozovna
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(617, 382)
        Me.Controls.Add(Me.Get_Provozovna_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Get_Provozovna"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zvolit provozovnu"
        Me.Get_Provozovna_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
