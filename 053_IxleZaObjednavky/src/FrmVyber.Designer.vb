<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVyber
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

    Friend WithEvents RadioButton1 As Ixleza.Controls.IStandardOption
    Friend WithEvents RadioButton2 As Ixleza.Controls.IStandardOption
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmVyber_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVyber))
        Me.RadioButton1 = New Ixleza.Controls.IStandardOption
        Me.RadioButton2 = New Ixleza.Controls.IStandardOption
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.FrmVyber_Fill_Panel = New System.Windows.Forms.Panel
        Me.FrmVyber_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(14, 12)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(248, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "<LS:286#>"
        Me.RadioButton1.Text = "Chybějící množství znovu objednat"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(14, 36)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(248, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Tag = "<LS:287#>"
        Me.RadioButton2.Text = "Chybějící množství už neobjednávat"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(180, 90)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 11
        Me.BtnStorno.Tag = "<LS:289#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(88, 90)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Tag = "<LS:288#>"
        Me.BtnOK.Text = "Uložit"
        '
        'FrmVyber_Fill_Panel
        '
        Me.FrmVyber_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmVyber_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmVyber_Fill_Panel.Controls.Add(Me.RadioButton2)
        Me.FrmVyber_Fill_Panel.Controls.Add(Me.RadioButton1)
        Me.FrmVyber_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmVyber_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmVyber_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmVyber_Fill_Panel.Name = "FrmVyber_Fill_Panel"
        Me.FrmVyber_Fill_Panel.Size = New System.Drawing.Size(272, 122)
        Me.FrmVyber_Fill_Panel.TabIndex = 0
        '
        'FrmVyber
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(272, 122)
        Me.Controls.Add(Me.FrmVyber_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVyber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:285#>"
        Me.Text = "Výdej z objednávek"
        Me.FrmVyber_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
