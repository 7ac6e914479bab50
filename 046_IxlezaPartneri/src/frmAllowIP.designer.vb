<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAllowIP
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IiPv4Editor1 = New Ixleza.Controls.IIPv4Editor()
        Me.SuspendLayout()
        '
        'IiPv4Editor1
        '
        UltraAppearance1.FontData.SizeInPoints = 14.0!
        UltraAppearance1.TextHAlignAsString = "Center"
        Me.IiPv4Editor1.Appearance = UltraAppearance1
        Me.IiPv4Editor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IiPv4Editor1.ClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiteralsWithPadding
        Me.IiPv4Editor1.DisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiteralsWithPadding
        Me.IiPv4Editor1.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
        Me.IiPv4Editor1.InputMask = "nnn\.nnn\.nnn\.nnn"
        Me.IiPv4Editor1.Location = New System.Drawing.Point(25, 21)
        Me.IiPv4Editor1.MaxValue = CType("255.255.255.255", Object)
        Me.IiPv4Editor1.Name = "IiPv4Editor1"
        Me.IiPv4Editor1.NullText = ""
        Me.IiPv4Editor1.Size = New System.Drawing.Size(195, 29)
        Me.IiPv4Editor1.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight
        Me.IiPv4Editor1.SpinButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.IiPv4Editor1.TabIndex = 0
        Me.IiPv4Editor1.Text = "..."
        Me.IiPv4Editor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmAllowIP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 112)
        Me.Controls.Add(Me.IiPv4Editor1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAllowIP"
        Me.Text = "frmAllowIP"
        Me.Controls.SetChildIndex(Me.IiPv4Editor1, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IiPv4Editor1 As Ixleza.Controls.IIPv4Editor
End Class
