<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFormMenuPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnSplitterBorder = New System.Windows.Forms.Panel()
        Me.pnSplitter = New System.Windows.Forms.Panel()
        Me.UltraButton3 = New Ixleza.Controls.IStandardButton()
        Me.pnSplitter.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnSplitterBorder
        '
        Me.pnSplitterBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.pnSplitterBorder.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnSplitterBorder.Location = New System.Drawing.Point(74, 0)
        Me.pnSplitterBorder.Name = "pnSplitterBorder"
        Me.pnSplitterBorder.Size = New System.Drawing.Size(1, 427)
        Me.pnSplitterBorder.TabIndex = 422
        '
        'pnSplitter
        '
        Me.pnSplitter.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.pnSplitter.Controls.Add(Me.UltraButton3)
        Me.pnSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSplitter.Location = New System.Drawing.Point(0, 0)
        Me.pnSplitter.Name = "pnSplitter"
        Me.pnSplitter.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.pnSplitter.Size = New System.Drawing.Size(74, 427)
        Me.pnSplitter.TabIndex = 421
        '
        'UltraButton3
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = My.Resources.Resources.rnd_br_next
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraButton3.Appearance = Appearance1
        Me.UltraButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraButton3.Location = New System.Drawing.Point(0, 4)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.ShowFocusRect = False
        Me.UltraButton3.ShowOutline = False
        Me.UltraButton3.Size = New System.Drawing.Size(74, 24)
        Me.UltraButton3.TabIndex = 421
        Me.UltraButton3.UseAppStyling = False
        Me.UltraButton3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MainFormMenuPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnSplitter)
        Me.Controls.Add(Me.pnSplitterBorder)
        Me.Name = "MainFormMenuPanel"
        Me.Size = New System.Drawing.Size(75, 427)
        Me.pnSplitter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnSplitterBorder As System.Windows.Forms.Panel
    Friend WithEvents pnSplitter As System.Windows.Forms.Panel
    Friend WithEvents UltraButton3 As Ixleza.Controls.IStandardButton
End Class
