<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nextiscustomlistviewgroup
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
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.pnGroupItems = New System.Windows.Forms.Panel
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.lblGroupName = New Ixleza.Controls.ILabel
    Me.lblPocet = New Ixleza.Controls.ILabel
    Me.btnExpand = New Ixleza.Controls.IStandardButton
    Me.pnSpacer = New System.Windows.Forms.Panel
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'pnGroupItems
    '
    Me.pnGroupItems.AutoSize = True
    Me.pnGroupItems.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnGroupItems.Location = New System.Drawing.Point(0, 20)
    Me.pnGroupItems.Name = "pnGroupItems"
    Me.pnGroupItems.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
    Me.pnGroupItems.Size = New System.Drawing.Size(333, 109)
    Me.pnGroupItems.TabIndex = 2
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.lblGroupName)
    Me.Panel1.Controls.Add(Me.lblPocet)
    Me.Panel1.Controls.Add(Me.btnExpand)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel1.Location = New System.Drawing.Point(0, 0)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(333, 20)
    Me.Panel1.TabIndex = 3
    '
    'lblGroupName
    '
    Appearance7.BackColor = System.Drawing.Color.LightSkyBlue
    Appearance7.BackColor2 = System.Drawing.Color.SteelBlue
    Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance7.BorderColor = System.Drawing.Color.SlateGray
    Appearance7.FontData.BoldAsString = "True"
    Appearance7.FontData.Name = "Tahoma"
    Appearance7.FontData.SizeInPoints = 10.0!
    Appearance7.ForeColor = System.Drawing.Color.White
    Appearance7.TextHAlignAsString = "Left"
    Appearance7.TextVAlignAsString = "Middle"
    Me.lblGroupName.Appearance = Appearance7
    Me.lblGroupName.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
    Me.lblGroupName.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
    Me.lblGroupName.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblGroupName.Location = New System.Drawing.Point(20, 0)
    Me.lblGroupName.Name = "lblGroupName"
    Me.lblGroupName.Size = New System.Drawing.Size(251, 20)
    Me.lblGroupName.TabIndex = 2
    Me.lblGroupName.Text = "00011100001"
    '
    'lblPocet
    '
    Appearance2.BackColor = System.Drawing.Color.LightSkyBlue
    Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
    Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance2.BorderColor = System.Drawing.Color.SlateGray
    Appearance2.FontData.BoldAsString = "False"
    Appearance2.FontData.Name = "Tahoma"
    Appearance2.FontData.SizeInPoints = 8.0!
    Appearance2.ForeColor = System.Drawing.Color.White
    Appearance2.TextHAlignAsString = "Right"
    Appearance2.TextVAlignAsString = "Middle"
    Me.lblPocet.Appearance = Appearance2
    Me.lblPocet.AutoSize = True
    Me.lblPocet.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
    Me.lblPocet.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
    Me.lblPocet.Dock = System.Windows.Forms.DockStyle.Right
    Me.lblPocet.Location = New System.Drawing.Point(271, 0)
    Me.lblPocet.Name = "lblPocet"
    Me.lblPocet.Size = New System.Drawing.Size(62, 20)
    Me.lblPocet.TabIndex = 4
    Me.lblPocet.Text = "položky: 55"
    '
    'btnExpand
    '
    Appearance4.BorderColor = System.Drawing.Color.SlateGray
    Me.btnExpand.Appearance = Appearance4
    Me.btnExpand.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
    Me.btnExpand.Dock = System.Windows.Forms.DockStyle.Left
    Me.btnExpand.Location = New System.Drawing.Point(0, 0)
    Me.btnExpand.Name = "btnExpand"
    Me.btnExpand.Size = New System.Drawing.Size(20, 20)
    Me.btnExpand.TabIndex = 3
    Me.btnExpand.Text = "+"
    Me.btnExpand.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'pnSpacer
    '
    Me.pnSpacer.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnSpacer.Location = New System.Drawing.Point(0, 129)
    Me.pnSpacer.Name = "pnSpacer"
    Me.pnSpacer.Padding = New System.Windows.Forms.Padding(2)
    Me.pnSpacer.Size = New System.Drawing.Size(333, 5)
    Me.pnSpacer.TabIndex = 4
    '
    'nextiscustomlistviewgroup
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.Controls.Add(Me.pnGroupItems)
    Me.Controls.Add(Me.pnSpacer)
    Me.Controls.Add(Me.Panel1)
    Me.Name = "nextiscustomlistviewgroup"
    Me.Size = New System.Drawing.Size(333, 134)
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents pnGroupItems As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblGroupName As Ixleza.Controls.ILabel
    Friend WithEvents btnExpand As Ixleza.Controls.IStandardButton
    Friend WithEvents lblPocet As Ixleza.Controls.ILabel
    Friend WithEvents pnSpacer As System.Windows.Forms.Panel

End Class
