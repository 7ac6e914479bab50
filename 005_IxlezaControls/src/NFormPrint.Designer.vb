<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NFormPrint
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NFormPrint))
        Me.NFORMButtonPanel = New System.Windows.Forms.Panel
        Me.NFORMButtonPanelContainer = New System.Windows.Forms.Panel
        Me.btnPrint = New Ixleza.Controls.NButton(Me.components)
        Me.btnPrintSeparator = New Ixleza.Controls.ILabel
        Me.btnPreview = New Ixleza.Controls.NButton(Me.components)
        Me.btnPreviewSeparator = New Ixleza.Controls.ILabel
        Me.btnCancel = New Ixleza.Controls.NButton(Me.components)
        Me.SplitterH1 = New System.Windows.Forms.Panel
        Me.SplitterH2 = New System.Windows.Forms.Panel
        Me.NFORMButtonPanel.SuspendLayout()
        Me.NFORMButtonPanelContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'NFORMButtonPanel
        '
        Me.NFORMButtonPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NFORMButtonPanel.Controls.Add(Me.NFORMButtonPanelContainer)
        Me.NFORMButtonPanel.Controls.Add(Me.SplitterH1)
        Me.NFORMButtonPanel.Controls.Add(Me.SplitterH2)
        Me.NFORMButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.NFORMButtonPanel.Location = New System.Drawing.Point(0, 356)
        Me.NFORMButtonPanel.Name = "NFORMButtonPanel"
        Me.NFORMButtonPanel.Size = New System.Drawing.Size(684, 44)
        Me.NFORMButtonPanel.TabIndex = 10003
        '
        'NFORMButtonPanelContainer
        '
        Me.NFORMButtonPanelContainer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnPrint)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnPrintSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnPreview)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnPreviewSeparator)
        Me.NFORMButtonPanelContainer.Controls.Add(Me.btnCancel)
        Me.NFORMButtonPanelContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NFORMButtonPanelContainer.Location = New System.Drawing.Point(0, 2)
        Me.NFORMButtonPanelContainer.Name = "NFORMButtonPanelContainer"
        Me.NFORMButtonPanelContainer.Padding = New System.Windows.Forms.Padding(5)
        Me.NFORMButtonPanelContainer.Size = New System.Drawing.Size(684, 42)
        Me.NFORMButtonPanelContainer.TabIndex = 100000
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance11.BackColor = System.Drawing.Color.LightGray
        Appearance11.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.Image = My.Resources.Resources.printer_24
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.btnPrint.Appearance = Appearance11
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnPrint.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnPrint.Checked = False
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Appearance12.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance12.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance12.ForeColor = System.Drawing.Color.White
        Me.btnPrint.HotTrackAppearance = Appearance12
        Me.btnPrint.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnPrint.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPrint.Location = New System.Drawing.Point(401, 5)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 32)
        Me.btnPrint.TabIndex = 27
        Me.btnPrint.Text = "Tisk"
        Me.btnPrint.UseAppStyling = False
        Me.btnPrint.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnPrint.Visible = False
        '
        'btnPrintSeparator
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintSeparator.Appearance = Appearance1
        Me.btnPrintSeparator.AutoTranslate = True
        Me.btnPrintSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrintSeparator.Location = New System.Drawing.Point(491, 5)
        Me.btnPrintSeparator.Name = "btnPrintSeparator"
        Me.btnPrintSeparator.Size = New System.Drawing.Size(4, 32)
        Me.btnPrintSeparator.TabIndex = 28
        Me.btnPrintSeparator.Visible = False
        '
        'btnPreview
        '
        Me.btnPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Appearance2.BackColor = System.Drawing.Color.LightGray
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.Image = My.Resources.Resources.printe_preview_32
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.btnPreview.Appearance = Appearance2
        Me.btnPreview.AutoTranslate = True
        Me.btnPreview.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnPreview.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnPreview.Checked = False
        Me.btnPreview.Dock = System.Windows.Forms.DockStyle.Right
        Appearance5.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.btnPreview.HotTrackAppearance = Appearance5
        Me.btnPreview.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnPreview.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnPreview.Location = New System.Drawing.Point(495, 5)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(90, 32)
        Me.btnPreview.TabIndex = 35
        Me.btnPreview.Text = "Náhled"
        Me.btnPreview.UseAppStyling = False
        Me.btnPreview.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnPreview.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnPreview.Visible = False
        '
        'btnPreviewSeparator
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.btnPreviewSeparator.Appearance = Appearance3
        Me.btnPreviewSeparator.AutoTranslate = True
        Me.btnPreviewSeparator.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPreviewSeparator.Location = New System.Drawing.Point(585, 5)
        Me.btnPreviewSeparator.Name = "btnPreviewSeparator"
        Me.btnPreviewSeparator.Size = New System.Drawing.Size(4, 32)
        Me.btnPreviewSeparator.TabIndex = 36
        Me.btnPreviewSeparator.Visible = False
        '
        'btnCancel
        '
        Appearance10.BackColor = System.Drawing.Color.LightGray
        Appearance10.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.btnCancel.Appearance = Appearance10
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnCancel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnCancel.Checked = False
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btnCancel.HotTrackAppearance = Appearance6
        Me.btnCancel.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnCancel.Location = New System.Drawing.Point(589, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Storno"
        Me.btnCancel.UseAppStyling = False
        Me.btnCancel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SplitterH1
        '
        Me.SplitterH1.BackColor = System.Drawing.Color.White
        Me.SplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterH1.Location = New System.Drawing.Point(0, 1)
        Me.SplitterH1.Name = "SplitterH1"
        Me.SplitterH1.Size = New System.Drawing.Size(684, 1)
        Me.SplitterH1.TabIndex = 5
        '
        'SplitterH2
        '
        Me.SplitterH2.BackColor = System.Drawing.Color.Silver
        Me.SplitterH2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterH2.Location = New System.Drawing.Point(0, 0)
        Me.SplitterH2.Name = "SplitterH2"
        Me.SplitterH2.Size = New System.Drawing.Size(684, 1)
        Me.SplitterH2.TabIndex = 6
        '
        'NFormPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 400)
        Me.Controls.Add(Me.NFORMButtonPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NFormPrint"
        Me.Text = "NFormPrint"
        Me.NFORMButtonPanel.ResumeLayout(False)
        Me.NFORMButtonPanelContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NFORMButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents NFORMButtonPanelContainer As System.Windows.Forms.Panel
    Friend WithEvents btnPreview As Ixleza.Controls.NButton
    Friend WithEvents btnPreviewSeparator As Ixleza.Controls.ILabel
    Friend WithEvents btnPrint As Ixleza.Controls.NButton
    Friend WithEvents btnPrintSeparator As Ixleza.Controls.ILabel
    Friend WithEvents btnCancel As Ixleza.Controls.NButton
    Friend WithEvents SplitterH1 As System.Windows.Forms.Panel
    Friend WithEvents SplitterH2 As System.Windows.Forms.Panel
End Class
