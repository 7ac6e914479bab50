<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTecDocImages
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
        Dim IStandardButtonBase1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim IStandardButtonBase2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlTecDocImages))
        Me.pnPager = New System.Windows.Forms.Panel
        Me.btnPagePrev = New Ixleza.Controls.IStandardButton
        Me.pnPageButtons = New System.Windows.Forms.Panel
        Me.btnPaneNext = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pcImage = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.pnPager.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnPager
        '
        Me.pnPager.Controls.Add(Me.btnPagePrev)
        Me.pnPager.Controls.Add(Me.pnPageButtons)
        Me.pnPager.Controls.Add(Me.btnPaneNext)
        Me.pnPager.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnPager.Location = New System.Drawing.Point(0, 385)
        Me.pnPager.Name = "pnPager"
        Me.pnPager.Padding = New System.Windows.Forms.Padding(2)
        Me.pnPager.Size = New System.Drawing.Size(687, 30)
        Me.pnPager.TabIndex = 2
        '
        'btnPagePrev
        '
        IStandardButtonBase1.Image = My.Resources.Resources.GoLeft_16
        IStandardButtonBase1.ImageHAlign = Infragistics.Win.HAlign.Center
        IStandardButtonBase1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPagePrev.Appearance = IStandardButtonBase1
        Me.btnPagePrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPagePrev.Location = New System.Drawing.Point(629, 2)
        Me.btnPagePrev.Name = "btnPagePrev"
        Me.btnPagePrev.Size = New System.Drawing.Size(28, 26)
        Me.btnPagePrev.TabIndex = 1
        '
        'pnPageButtons
        '
        Me.pnPageButtons.AutoSize = True
        Me.pnPageButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPageButtons.Location = New System.Drawing.Point(657, 2)
        Me.pnPageButtons.Name = "pnPageButtons"
        Me.pnPageButtons.Size = New System.Drawing.Size(0, 26)
        Me.pnPageButtons.TabIndex = 4
        '
        'btnPaneNext
        '
        IStandardButtonBase2.Image = My.Resources.Resources.GoRight_16
        IStandardButtonBase2.ImageHAlign = Infragistics.Win.HAlign.Center
        IStandardButtonBase2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPaneNext.Appearance = IStandardButtonBase2
        Me.btnPaneNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPaneNext.Location = New System.Drawing.Point(657, 2)
        Me.btnPaneNext.Name = "btnPaneNext"
        Me.btnPaneNext.Size = New System.Drawing.Size(28, 26)
        Me.btnPaneNext.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.pcImage)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(687, 385)
        Me.Panel1.TabIndex = 3
        '
        'pcImage
        '
        Me.pcImage.BorderShadowColor = System.Drawing.Color.Empty
        Me.pcImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcImage.Image = resources.GetObject("pcImage.Image")
        Me.pcImage.Location = New System.Drawing.Point(0, 0)
        Me.pcImage.Name = "pcImage"
        Me.pcImage.Size = New System.Drawing.Size(687, 385)
        Me.pcImage.TabIndex = 1
        '
        'ctlTecDocImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnPager)
        Me.Name = "ctlTecDocImages"
        Me.Size = New System.Drawing.Size(687, 415)
        Me.pnPager.ResumeLayout(False)
        Me.pnPager.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnPager As System.Windows.Forms.Panel
    Friend WithEvents btnPagePrev As Ixleza.Controls.IStandardButton
    Friend WithEvents pnPageButtons As System.Windows.Forms.Panel
    Friend WithEvents btnPaneNext As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pcImage As Infragistics.Win.UltraWinEditors.UltraPictureBox

End Class
