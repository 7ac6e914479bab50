<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Obrazek
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AX_Obrazky1 As Core.ImageViewProducts

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents AX_Cross_Vlastnosti1 As IxleZa.Cross.AX_Cross_Vlastnosti
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AX_Obrazky1 = New Core.ImageViewProducts()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.AX_Cross_Vlastnosti1 = New IxleZa.Cross.AX_Cross_Vlastnosti()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AX_Obrazky1
        '
        Me.AX_Obrazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Obrazky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Obrazky1.Name = "AX_Obrazky1"
        Me.AX_Obrazky1.Size = New System.Drawing.Size(597, 342)
        Me.AX_Obrazky1.TabIndex = 0
        Me.AX_Obrazky1.Tag = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 525)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(597, 36)
        Me.Panel1.TabIndex = 1
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(509, 3)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 14
        Me.BtnStorno.Tag = "<LS:296#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'AX_Cross_Vlastnosti1
        '
        Me.AX_Cross_Vlastnosti1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AX_Cross_Vlastnosti1.Location = New System.Drawing.Point(0, 344)
        Me.AX_Cross_Vlastnosti1.Name = "AX_Cross_Vlastnosti1"
        Me.AX_Cross_Vlastnosti1.p_KrataProduktuID = 0
        Me.AX_Cross_Vlastnosti1.p_TypKarty = IxleZa.Cross.AX_Cross_Vlastnosti.crs_TypKarty.Produkt
        Me.AX_Cross_Vlastnosti1.Size = New System.Drawing.Size(597, 181)
        Me.AX_Cross_Vlastnosti1.TabIndex = 2
        Me.AX_Cross_Vlastnosti1.Tag = 0
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 342)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(597, 2)
        Me.MenuSplitterH1.TabIndex = 3
        '
        'Obrazek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(597, 561)
        Me.Controls.Add(Me.AX_Obrazky1)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.AX_Cross_Vlastnosti1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Obrazek"
        Me.Tag = "<LS:295#>"
        Me.Text = "Obrazek & vlastnosti"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
