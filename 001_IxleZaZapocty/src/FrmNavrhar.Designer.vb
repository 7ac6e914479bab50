<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNavrhar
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNavrhar))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.OptProZavazky = New Ixleza.Controls.IStandardOption
        Me.OptAll = New Ixleza.Controls.IStandardOption
        Me.OptProPohledavky = New Ixleza.Controls.IStandardOption
        Me.FrmNavrhar_Fill_Panel = New System.Windows.Forms.Panel
        Me.FrmNavrhar_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(780, 470)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 323
        Me.BtnStorno.Tag = "<LS:67#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(688, 470)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 322
        Me.BtnOK.Tag = "<LS:66#>"
        Me.BtnOK.Text = "Vytvořit"
        '
        'OptProZavazky
        '
        Me.OptProZavazky.AutoTranslate = True
        Me.OptProZavazky.Location = New System.Drawing.Point(18, 38)
        Me.OptProZavazky.Name = "OptProZavazky"
        Me.OptProZavazky.Size = New System.Drawing.Size(326, 18)
        Me.OptProZavazky.TabIndex = 324
        Me.OptProZavazky.Tag = "<LS:64#>"
        Me.OptProZavazky.Text = "Optimalizovat pro nejmenší rozdíl (upřednostnit závazky)"
        '
        'OptAll
        '
        Me.OptAll.AutoTranslate = True
        Me.OptAll.Checked = True
        Me.OptAll.Location = New System.Drawing.Point(18, 14)
        Me.OptAll.Name = "OptAll"
        Me.OptAll.Size = New System.Drawing.Size(326, 18)
        Me.OptAll.TabIndex = 325
        Me.OptAll.TabStop = True
        Me.OptAll.Tag = "<LS:63#>"
        Me.OptAll.Text = "Zahrnou všechny dostupné doklady (bez ohledu na částku)"
        '
        'OptProPohledavky
        '
        Me.OptProPohledavky.AutoTranslate = True
        Me.OptProPohledavky.Location = New System.Drawing.Point(18, 64)
        Me.OptProPohledavky.Name = "OptProPohledavky"
        Me.OptProPohledavky.Size = New System.Drawing.Size(326, 18)
        Me.OptProPohledavky.TabIndex = 326
        Me.OptProPohledavky.Tag = "<LS:65#>"
        Me.OptProPohledavky.Text = "Optimalizovat pro nejmenší rozdíl (upřednostnit pohledávky)"
        '
        'FrmNavrhar_Fill_Panel
        '
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.OptProPohledavky)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.OptAll)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.OptProZavazky)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmNavrhar_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmNavrhar_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmNavrhar_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmNavrhar_Fill_Panel.Name = "FrmNavrhar_Fill_Panel"
        Me.FrmNavrhar_Fill_Panel.Size = New System.Drawing.Size(872, 502)
        Me.FrmNavrhar_Fill_Panel.TabIndex = 0
        '
        'FrmNavrhar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(872, 502)
        Me.Controls.Add(Me.FrmNavrhar_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmNavrhar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:62#>"
        Me.Text = "Návrhář zápočtu"
        Me.FrmNavrhar_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents OptProZavazky As Ixleza.Controls.IStandardOption
    Friend WithEvents OptAll As Ixleza.Controls.IStandardOption
    Friend WithEvents FrmNavrhar_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents OptProPohledavky As Ixleza.Controls.IStandardOption
End Class
