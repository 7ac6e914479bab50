Imports Ixleza.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Get_Vlastnost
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

    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Synaptic_Cross_Editors_Vlastnosti1 As Synaptic_Cross_Editors_Vlastnosti
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Get_Vlastnost))
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Synaptic_Cross_Editors_Vlastnosti1 = New Synaptic_Cross_Editors_Vlastnosti
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Appearance.Image = CType(resources.GetObject("BtnOK.Image"), System.Drawing.Image)
        Me.BtnOK.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Location = New System.Drawing.Point(284, 8)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 31
        Me.BtnOK.Text = "Vybrat"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(380, 8)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 32
        Me.BtnStorno.Text = "Storno"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 276)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(476, 42)
        Me.Panel1.TabIndex = 33
        '
        'Synaptic_Cross_Editors_Vlastnosti1
        '
        Me.Synaptic_Cross_Editors_Vlastnosti1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Cross_Editors_Vlastnosti1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Cross_Editors_Vlastnosti1.Name = "Synaptic_Cross_Editors_Vlastnosti1"
        Me.Synaptic_Cross_Editors_Vlastnosti1.Size = New System.Drawing.Size(476, 276)
        Me.Synaptic_Cross_Editors_Vlastnosti1.TabIndex = 34
        '
        'Get_Vlastnost
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(476, 318)
        Me.Controls.Add(Me.Synaptic_Cross_Editors_Vlastnosti1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Get_Vlastnost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seznam technických vlastností"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

End Sub
End Class
