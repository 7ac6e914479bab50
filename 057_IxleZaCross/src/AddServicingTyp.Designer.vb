<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddServicingTyp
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

    Friend WithEvents BtnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOem As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnVlastni As Ixleza.Controls.IStandardButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AddServicingTyp))
        Me.BtnOem = New Ixleza.Controls.IStandardButton()
        Me.BtnClose = New Ixleza.Controls.IStandardButton()
        Me.BtnVlastni = New Ixleza.Controls.IStandardButton()
        Me.SuspendLayout()
        '
        'BtnOem
        '
        Me.BtnOem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOem.Location = New System.Drawing.Point(6, 52)
        Me.BtnOem.Name = "BtnOem"
        Me.BtnOem.Size = New System.Drawing.Size(264, 30)
        Me.BtnOem.TabIndex = 268
        Me.BtnOem.Text = "Číslo výrobce (OEM číslo)"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(186, 102)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(84, 30)
        Me.BtnClose.TabIndex = 267
        Me.BtnClose.Text = "Zavřít"
        '
        'BtnVlastni
        '
        Me.BtnVlastni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnVlastni.Location = New System.Drawing.Point(6, 14)
        Me.BtnVlastni.Name = "BtnVlastni"
        Me.BtnVlastni.Size = New System.Drawing.Size(264, 30)
        Me.BtnVlastni.TabIndex = 269
        Me.BtnVlastni.Text = "Vlastní číslo (produktová karta)"
        '
        'AddServicingTyp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(276, 138)
        Me.Controls.Add(Me.BtnVlastni)
        Me.Controls.Add(Me.BtnOem)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddServicingTyp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Volba typu celku (servicingu)"
        Me.ResumeLayout(False)

    End Sub
End Class
