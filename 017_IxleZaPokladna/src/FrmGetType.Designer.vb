<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGetType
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

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents OptPrijem As Ixleza.Controls.IStandardOption
    Friend WithEvents OptVydaj As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPrevodz As Ixleza.Controls.IStandardOption
    Friend WithEvents FrmGetType_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents optKontrola As Ixleza.Controls.IStandardOption
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.OptPrijem = New Ixleza.Controls.IStandardOption
        Me.OptVydaj = New Ixleza.Controls.IStandardOption
        Me.OptPrevodz = New Ixleza.Controls.IStandardOption
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.optKontrola = New Ixleza.Controls.IStandardOption
        Me.FrmGetType_Fill_Panel = New System.Windows.Forms.Panel
        Me.FrmGetType_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptPrijem
        '
        Me.OptPrijem.Checked = True
        Me.OptPrijem.Location = New System.Drawing.Point(14, 10)
        Me.OptPrijem.Name = "OptPrijem"
        Me.OptPrijem.Size = New System.Drawing.Size(252, 20)
        Me.OptPrijem.TabIndex = 0
        Me.OptPrijem.TabStop = True
        Me.OptPrijem.Tag = "<LS:99#>"
        Me.OptPrijem.Text = "Příjem do pokladny (příjmový doklad)"
        '
        'OptVydaj
        '
        Me.OptVydaj.Location = New System.Drawing.Point(14, 34)
        Me.OptVydaj.Name = "OptVydaj"
        Me.OptVydaj.Size = New System.Drawing.Size(252, 20)
        Me.OptVydaj.TabIndex = 1
        Me.OptVydaj.Tag = "<LS:100#>"
        Me.OptVydaj.Text = "Výdej z pokladny (výdajový doklad)"
        '
        'OptPrevodz
        '
        Me.OptPrevodz.Location = New System.Drawing.Point(14, 58)
        Me.OptPrevodz.Name = "OptPrevodz"
        Me.OptPrevodz.Size = New System.Drawing.Size(252, 20)
        Me.OptPrevodz.TabIndex = 3
        Me.OptPrevodz.Tag = "<LS:101#>"
        Me.OptPrevodz.Text = "Převod do jiné pokladny"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(198, 142)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 297
        Me.BtnStorno.Tag = "<LS:104#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(120, 142)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 296
        Me.BtnOK.Tag = "<LS:103#>"
        Me.BtnOK.Text = "OK"
        '
        'optKontrola
        '
        Me.optKontrola.Location = New System.Drawing.Point(14, 82)
        Me.optKontrola.Name = "optKontrola"
        Me.optKontrola.Size = New System.Drawing.Size(252, 20)
        Me.optKontrola.TabIndex = 298
        Me.optKontrola.Tag = "<LS:102#>"
        Me.optKontrola.Text = "Kontrola stavu pokladny"
        Me.optKontrola.Visible = False
        '
        'FrmGetType_Fill_Panel
        '
        Me.FrmGetType_Fill_Panel.Controls.Add(Me.optKontrola)
        Me.FrmGetType_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmGetType_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmGetType_Fill_Panel.Controls.Add(Me.OptPrevodz)
        Me.FrmGetType_Fill_Panel.Controls.Add(Me.OptVydaj)
        Me.FrmGetType_Fill_Panel.Controls.Add(Me.OptPrijem)
        Me.FrmGetType_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmGetType_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmGetType_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmGetType_Fill_Panel.Name = "FrmGetType_Fill_Panel"
        Me.FrmGetType_Fill_Panel.Size = New System.Drawing.Size(282, 176)
        Me.FrmGetType_Fill_Panel.TabIndex = 0
        '
        'FrmGetType
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(282, 176)
        Me.Controls.Add(Me.FrmGetType_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmGetType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:98#>"
        Me.Text = "Nový pohyb v pokladně"
        Me.FrmGetType_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
