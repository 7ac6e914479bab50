Namespace Hledani
Partial Class AX_HledaniJmeno
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pn_Hledani As System.Windows.Forms.Panel
    Friend WithEvents TxtFind As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents BtnFind As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AX_HledaniJmeno))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pn_Hledani = New System.Windows.Forms.Panel()
        Me.TxtFind = New Ixleza.Controls.ITextEditor()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.BtnFind = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pn_Hledani.SuspendLayout()
        CType(Me.TxtFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pn_Hledani
        '
        Me.pn_Hledani.Controls.Add(Me.TxtFind)
        Me.pn_Hledani.Controls.Add(Me.Panel22)
        Me.pn_Hledani.Controls.Add(Me.BtnFind)
        Me.pn_Hledani.Controls.Add(Me.Panel6)
        Me.pn_Hledani.Controls.Add(Me.Label5)
        Me.pn_Hledani.Controls.Add(Me.Panel8)
        Me.pn_Hledani.Controls.Add(Me.Panel7)
        Me.pn_Hledani.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Hledani.Location = New System.Drawing.Point(0, 0)
        Me.pn_Hledani.Name = "pn_Hledani"
        Me.pn_Hledani.Size = New System.Drawing.Size(384, 29)
        Me.pn_Hledani.TabIndex = 259
        '
        'TxtFind
        '
        Me.TxtFind.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFind.Location = New System.Drawing.Point(48, 4)
        Me.TxtFind.Name = "TxtFind"
        Me.TxtFind.Size = New System.Drawing.Size(252, 19)
        Me.TxtFind.TabIndex = 0
        '
        'Panel22
        '
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel22.Location = New System.Drawing.Point(300, 4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(6, 21)
        Me.Panel22.TabIndex = 237
        '
        'BtnFind
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.TextHAlignAsString = "Right"
        Me.BtnFind.Appearance = Appearance1
        Me.BtnFind.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnFind.Location = New System.Drawing.Point(306, 4)
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.ShowOutline = False
        Me.BtnFind.Size = New System.Drawing.Size(72, 21)
        Me.BtnFind.TabIndex = 2
        Me.BtnFind.Tag = "<LS:39#>"
        Me.BtnFind.Text = "Hledat"
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(378, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(6, 21)
        Me.Panel6.TabIndex = 234
        '
        'Label5
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance2
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 21)
        Me.Label5.TabIndex = 3
        Me.Label5.Tag = "<LS:38#>"
        Me.Label5.Text = "Jméno : "
        '
        'Panel8
        '
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 25)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(384, 4)
        Me.Panel8.TabIndex = 236
        '
        'Panel7
        '
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(384, 4)
        Me.Panel7.TabIndex = 235
        '
        'AX_HledaniJmeno
        '
        Me.Controls.Add(Me.pn_Hledani)
        Me.Name = "AX_HledaniJmeno"
        Me.Size = New System.Drawing.Size(384, 29)
        Me.pn_Hledani.ResumeLayout(False)
        Me.pn_Hledani.PerformLayout()
        CType(Me.TxtFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
