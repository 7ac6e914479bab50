<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NPrintForm
    Inherits IForm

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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOK = New Ixleza.Controls.NButton(Me.components)
        Me.btnPreview = New Ixleza.Controls.NButton(Me.components)
        Me.btnCancel = New Ixleza.Controls.NButton(Me.components)
        Me.Panel1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraPanel1)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 432)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(475, 40)
        Me.Panel1.TabIndex = 10002
        '
        'UltraPanel1
        '
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraPanel1.Appearance = Appearance5
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnOK)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnPreview)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnCancel)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 2)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(475, 38)
        Me.UltraPanel1.TabIndex = 1000
        '
        'UltraLabel4
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(267, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(4, 38)
        Me.UltraLabel4.TabIndex = 26
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(381, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(4, 38)
        Me.UltraLabel1.TabIndex = 28
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(475, 1)
        Me.Panel3.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(475, 1)
        Me.Panel2.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.Image = My.Resources.Resources.printer_24
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnOK.Appearance = Appearance3
        Me.btnOK.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.btnOK.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Right
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnOK.HotTrackAppearance = Appearance4
        Me.btnOK.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnOK.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnOK.Location = New System.Drawing.Point(157, 0)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(110, 38)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Tisknout"
        Me.btnOK.UseAppStyling = False
        Me.btnOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPreview
        '
        Me.btnPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance6.BackColor = System.Drawing.Color.LightGray
        Appearance6.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.btnPreview.Appearance = Appearance6
        Me.btnPreview.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.btnPreview.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnPreview.Dock = System.Windows.Forms.DockStyle.Right
        Appearance7.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.btnPreview.HotTrackAppearance = Appearance7
        Me.btnPreview.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPreview.Location = New System.Drawing.Point(271, 0)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(110, 38)
        Me.btnPreview.TabIndex = 27
        Me.btnPreview.Text = "Náhled (Shift+N)"
        Me.btnPreview.UseAppStyling = False
        Me.btnPreview.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPreview.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCancel
        '
        Appearance8.BackColor = System.Drawing.Color.LightGray
        Appearance8.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.btnCancel.Appearance = Appearance8
        Me.btnCancel.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.btnCancel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Appearance9.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance9.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.btnCancel.HotTrackAppearance = Appearance9
        Me.btnCancel.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnCancel.Location = New System.Drawing.Point(385, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 38)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Storno (Esc)"
        Me.btnCancel.UseAppStyling = False
        Me.btnCancel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NPrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 472)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "NPrintForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NPrintForm"
        Me.Panel1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents btnOK As Ixleza.Controls.NButton
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents btnCancel As Ixleza.Controls.NButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnPreview As Ixleza.Controls.NButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
End Class
