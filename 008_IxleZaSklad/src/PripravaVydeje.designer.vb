<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PripravaVydeje
    Inherits Ixleza.Controls.IForm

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
        Dim _appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Pv_Objednavky1 = New IxleZa.Sklad.pv_Objednavky()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Pv_Detail1 = New IxleZa.Sklad.pv_Detail()
        Me.PripravaVydeje_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraLabel25 = New Ixleza.Controls.ILabel()
        Me.lblObjednavky = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.PripravaVydeje_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pv_Objednavky1
        '
        Me.Pv_Objednavky1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Pv_Objednavky1.Location = New System.Drawing.Point(0, 0)
        Me.Pv_Objednavky1.Name = "Pv_Objednavky1"
        Me.Pv_Objednavky1.Size = New System.Drawing.Size(444, 604)
        Me.Pv_Objednavky1.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(442, 547)
        '
        'Pv_Detail1
        '
        Me.Pv_Detail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pv_Detail1.Location = New System.Drawing.Point(445, 0)
        Me.Pv_Detail1.Name = "Pv_Detail1"
        Me.Pv_Detail1.Size = New System.Drawing.Size(767, 604)
        Me.Pv_Detail1.TabIndex = 0
        '
        'PripravaVydeje_Fill_Panel
        '
        Me.PripravaVydeje_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.PripravaVydeje_Fill_Panel.Controls.Add(Me.lblObjednavky)
        Me.PripravaVydeje_Fill_Panel.Controls.Add(Me.UltraLabel25)
        Me.PripravaVydeje_Fill_Panel.Controls.Add(Me.Pv_Detail1)
        Me.PripravaVydeje_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.PripravaVydeje_Fill_Panel.Controls.Add(Me.Pv_Objednavky1)
        Me.PripravaVydeje_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PripravaVydeje_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PripravaVydeje_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.PripravaVydeje_Fill_Panel.Name = "PripravaVydeje_Fill_Panel"
        Me.PripravaVydeje_Fill_Panel.Size = New System.Drawing.Size(1212, 604)
        Me.PripravaVydeje_Fill_Panel.TabIndex = 0
        '
        'UltraLabel25
        '
        _appearance11.BackColor = System.Drawing.Color.Transparent
        _appearance11.FontData.BoldAsString = "True"
        _appearance11.FontData.Name = "Tahoma"
        _appearance11.TextHAlignAsString = "Left"
        Me.UltraLabel25.Appearance = _appearance11
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel25.Location = New System.Drawing.Point(526, 174)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel25.Size = New System.Drawing.Size(711, 20)
        Me.UltraLabel25.TabIndex = 255
        Me.UltraLabel25.Tag = "<LS:303#>"
        Me.UltraLabel25.Text = "Detail objednávky/expedičního příkazu :"
        Me.UltraLabel25.Visible = False
        '
        'lblObjednavky
        '
        _appearance19.BackColor = System.Drawing.Color.Transparent
        _appearance19.FontData.BoldAsString = "True"
        _appearance19.FontData.Name = "Tahoma"
        _appearance19.TextHAlignAsString = "Left"
        Me.lblObjednavky.Appearance = _appearance19
        Me.lblObjednavky.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObjednavky.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblObjednavky.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObjednavky.Location = New System.Drawing.Point(557, 242)
        Me.lblObjednavky.Name = "lblObjednavky"
        Me.lblObjednavky.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblObjednavky.Size = New System.Drawing.Size(444, 20)
        Me.lblObjednavky.TabIndex = 412
        Me.lblObjednavky.Tag = "<LS:302#>"
        Me.lblObjednavky.Text = "Expediční příkazy (objednávky k expedici)"
        Me.lblObjednavky.Visible = False
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(492, 547)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(492, 547)
        '
        'UltraLabel3
        '
        _appearance20.BackColor = System.Drawing.Color.SteelBlue
        _appearance20.BackColor2 = System.Drawing.Color.White
        _appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel3.Appearance = _appearance20
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel3.Location = New System.Drawing.Point(444, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(1, 604)
        Me.UltraLabel3.TabIndex = 413
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PripravaVydeje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1212, 604)
        Me.Controls.Add(Me.PripravaVydeje_Fill_Panel)
        Me.Name = "PripravaVydeje"
        Me.Tag = "<LS:301#>"
        Me.Text = "Příprava expedice"
        Me.PripravaVydeje_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pv_Objednavky1 As IxleZa.Sklad.pv_Objednavky
    Friend WithEvents Pv_Detail1 As IxleZa.Sklad.pv_Detail
    Friend WithEvents PripravaVydeje_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraLabel25 As Ixleza.Controls.ILabel
    Public WithEvents lblObjednavky As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
End Class
