<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlGridPriceInfo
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
        Dim UltraLabel1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel4Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel2Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel3Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblPCBezDPHAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblPCsDPHAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMOCBezDPHAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMOCsDPHAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel5Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblSklademAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblSklademDodavatelAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblNoInSystemAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblmarzeLabelAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblMarzeAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tlb1 = New System.Windows.Forms.TableLayoutPanel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lblMOCBezDPH = New Ixleza.Controls.ILabel()
        Me.lblPCBezDPH = New Ixleza.Controls.ILabel()
        Me.lblMOCsDPH = New Ixleza.Controls.ILabel()
        Me.lblPCsDPH = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.lblSkladem = New Ixleza.Controls.ILabel()
        Me.lblSklademDodavatel = New Ixleza.Controls.ILabel()
        Me.lblNoInSystem = New Ixleza.Controls.ILabel()
        Me.lblmarzeLabel = New Ixleza.Controls.ILabel()
        Me.lblMarze = New Ixleza.Controls.ILabel()
        Me.tlb1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlb1
        '
        Me.tlb1.ColumnCount = 3
        Me.tlb1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlb1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlb1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlb1.Controls.Add(Me.lblMarze, 1, 4)
        Me.tlb1.Controls.Add(Me.UltraLabel4, 0, 2)
        Me.tlb1.Controls.Add(Me.UltraLabel1, 0, 1)
        Me.tlb1.Controls.Add(Me.UltraLabel2, 1, 0)
        Me.tlb1.Controls.Add(Me.UltraLabel3, 2, 0)
        Me.tlb1.Controls.Add(Me.lblMOCBezDPH, 1, 1)
        Me.tlb1.Controls.Add(Me.lblPCBezDPH, 1, 2)
        Me.tlb1.Controls.Add(Me.lblMOCsDPH, 2, 1)
        Me.tlb1.Controls.Add(Me.lblPCsDPH, 2, 2)
        Me.tlb1.Controls.Add(Me.UltraLabel5, 0, 3)
        Me.tlb1.Controls.Add(Me.lblSkladem, 1, 3)
        Me.tlb1.Controls.Add(Me.lblSklademDodavatel, 2, 3)
        Me.tlb1.Controls.Add(Me.lblmarzeLabel, 0, 4)
        Me.tlb1.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlb1.Location = New System.Drawing.Point(0, 14)
        Me.tlb1.Name = "tlb1"
        Me.tlb1.RowCount = 5
        Me.tlb1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.tlb1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.tlb1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.tlb1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.tlb1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.tlb1.Size = New System.Drawing.Size(268, 93)
        Me.tlb1.TabIndex = 0
        '
        'UltraLabel4
        '
        UltraLabel4Appearance.FontData.Name = "Calibri"
        UltraLabel4Appearance.FontData.SizeInPoints = 9.0!
        UltraLabel4Appearance.TextHAlignAsString = "Right"
        UltraLabel4Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = UltraLabel4Appearance
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 39)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(64, 12)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "PC:"
        Me.UltraLabel4.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'UltraLabel1
        '
        UltraLabel1Appearance.FontData.Name = "Calibri"
        UltraLabel1Appearance.FontData.SizeInPoints = 9.0!
        UltraLabel1Appearance.TextHAlignAsString = "Right"
        UltraLabel1Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = UltraLabel1Appearance
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 21)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(64, 12)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "MOC:"
        Me.UltraLabel1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'UltraLabel2
        '
        UltraLabel2Appearance.FontData.Name = "Calibri"
        UltraLabel2Appearance.FontData.SizeInPoints = 9.0!
        UltraLabel2Appearance.TextHAlignAsString = "Right"
        UltraLabel2Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = UltraLabel2Appearance
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(73, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(93, 12)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Bez DPH"
        Me.UltraLabel2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'UltraLabel3
        '
        UltraLabel3Appearance.FontData.Name = "Calibri"
        UltraLabel3Appearance.FontData.SizeInPoints = 9.0!
        UltraLabel3Appearance.TextHAlignAsString = "Right"
        UltraLabel3Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = UltraLabel3Appearance
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(172, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(93, 12)
        Me.UltraLabel3.TabIndex = 7
        Me.UltraLabel3.Text = "s DPH"
        Me.UltraLabel3.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblMOCBezDPH
        '
        lblPCBezDPHAppearance.FontData.BoldAsString = "True"
        lblPCBezDPHAppearance.FontData.Name = "Calibri"
        lblPCBezDPHAppearance.FontData.SizeInPoints = 9.0!
        lblPCBezDPHAppearance.TextHAlignAsString = "Right"
        lblPCBezDPHAppearance.TextVAlignAsString = "Middle"
        Me.lblMOCBezDPH.Appearance = lblPCBezDPHAppearance
        Me.lblMOCBezDPH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMOCBezDPH.Location = New System.Drawing.Point(73, 21)
        Me.lblMOCBezDPH.Name = "lblMOCBezDPH"
        Me.lblMOCBezDPH.Size = New System.Drawing.Size(93, 12)
        Me.lblMOCBezDPH.TabIndex = 9
        Me.lblMOCBezDPH.Text = "0 Kč"
        Me.lblMOCBezDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblPCBezDPH
        '
        lblPCsDPHAppearance.FontData.BoldAsString = "True"
        lblPCsDPHAppearance.FontData.Name = "Calibri"
        lblPCsDPHAppearance.FontData.SizeInPoints = 9.0!
        lblPCsDPHAppearance.TextHAlignAsString = "Right"
        lblPCsDPHAppearance.TextVAlignAsString = "Middle"
        Me.lblPCBezDPH.Appearance = lblPCsDPHAppearance
        Me.lblPCBezDPH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPCBezDPH.Location = New System.Drawing.Point(73, 39)
        Me.lblPCBezDPH.Name = "lblPCBezDPH"
        Me.lblPCBezDPH.Size = New System.Drawing.Size(93, 12)
        Me.lblPCBezDPH.TabIndex = 10
        Me.lblPCBezDPH.Text = "0 Kč"
        Me.lblPCBezDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblMOCsDPH
        '
        lblMOCBezDPHAppearance.FontData.BoldAsString = "True"
        lblMOCBezDPHAppearance.FontData.Name = "Calibri"
        lblMOCBezDPHAppearance.FontData.SizeInPoints = 9.0!
        lblMOCBezDPHAppearance.TextHAlignAsString = "Right"
        lblMOCBezDPHAppearance.TextVAlignAsString = "Middle"
        Me.lblMOCsDPH.Appearance = lblMOCBezDPHAppearance
        Me.lblMOCsDPH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMOCsDPH.Location = New System.Drawing.Point(172, 21)
        Me.lblMOCsDPH.Name = "lblMOCsDPH"
        Me.lblMOCsDPH.Size = New System.Drawing.Size(93, 12)
        Me.lblMOCsDPH.TabIndex = 11
        Me.lblMOCsDPH.Text = "0 Kč"
        Me.lblMOCsDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblPCsDPH
        '
        lblMOCsDPHAppearance.FontData.BoldAsString = "True"
        lblMOCsDPHAppearance.FontData.Name = "Calibri"
        lblMOCsDPHAppearance.FontData.SizeInPoints = 9.0!
        lblMOCsDPHAppearance.TextHAlignAsString = "Right"
        lblMOCsDPHAppearance.TextVAlignAsString = "Middle"
        Me.lblPCsDPH.Appearance = lblMOCsDPHAppearance
        Me.lblPCsDPH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPCsDPH.Location = New System.Drawing.Point(172, 39)
        Me.lblPCsDPH.Name = "lblPCsDPH"
        Me.lblPCsDPH.Size = New System.Drawing.Size(93, 12)
        Me.lblPCsDPH.TabIndex = 12
        Me.lblPCsDPH.Text = "0 Kč"
        Me.lblPCsDPH.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'UltraLabel5
        '
        UltraLabel5Appearance.FontData.Name = "Calibri"
        UltraLabel5Appearance.FontData.SizeInPoints = 9.0!
        UltraLabel5Appearance.TextHAlignAsString = "Right"
        UltraLabel5Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = UltraLabel5Appearance
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 57)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(64, 12)
        Me.UltraLabel5.TabIndex = 13
        Me.UltraLabel5.Text = "Skladem:"
        Me.UltraLabel5.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblSkladem
        '
        lblSklademAppearance.FontData.BoldAsString = "True"
        lblSklademAppearance.FontData.Name = "Calibri"
        lblSklademAppearance.FontData.SizeInPoints = 9.0!
        lblSklademAppearance.Image = My.Resources.avail
        lblSklademAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
        lblSklademAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        lblSklademAppearance.TextHAlignAsString = "Right"
        lblSklademAppearance.TextVAlignAsString = "Middle"
        Me.lblSkladem.Appearance = lblSklademAppearance
        Me.lblSkladem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSkladem.ImageSize = New System.Drawing.Size(14, 14)
        Me.lblSkladem.Location = New System.Drawing.Point(73, 57)
        Me.lblSkladem.Name = "lblSkladem"
        Me.lblSkladem.Size = New System.Drawing.Size(93, 12)
        Me.lblSkladem.TabIndex = 14
        Me.lblSkladem.Text = "0 Kč"
        Me.lblSkladem.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblSklademDodavatel
        '
        lblSklademDodavatelAppearance.FontData.BoldAsString = "True"
        lblSklademDodavatelAppearance.FontData.Name = "Calibri"
        lblSklademDodavatelAppearance.FontData.SizeInPoints = 9.0!
        lblSklademDodavatelAppearance.Image = My.Resources.avail
        lblSklademDodavatelAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
        lblSklademDodavatelAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        lblSklademDodavatelAppearance.TextHAlignAsString = "Right"
        lblSklademDodavatelAppearance.TextVAlignAsString = "Middle"
        Me.lblSklademDodavatel.Appearance = lblSklademDodavatelAppearance
        Me.lblSklademDodavatel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSklademDodavatel.ImageSize = New System.Drawing.Size(14, 14)
        Me.lblSklademDodavatel.Location = New System.Drawing.Point(172, 57)
        Me.lblSklademDodavatel.Name = "lblSklademDodavatel"
        Me.lblSklademDodavatel.Size = New System.Drawing.Size(93, 12)
        Me.lblSklademDodavatel.TabIndex = 15
        Me.lblSklademDodavatel.Text = "0 Kč"
        Me.lblSklademDodavatel.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblNoInSystem
        '
        lblNoInSystemAppearance.ForeColor = System.Drawing.Color.Gray
        lblNoInSystemAppearance.TextHAlignAsString = "Center"
        lblNoInSystemAppearance.TextVAlignAsString = "Middle"
        Me.lblNoInSystem.Appearance = lblNoInSystemAppearance
        Me.lblNoInSystem.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNoInSystem.Location = New System.Drawing.Point(0, 0)
        Me.lblNoInSystem.Name = "lblNoInSystem"
        Me.lblNoInSystem.Size = New System.Drawing.Size(268, 14)
        Me.lblNoInSystem.TabIndex = 5
        Me.lblNoInSystem.Text = "Položka nemá vazbu v systému"
        '
        'lblmarzeLabel
        '
        lblmarzeLabelAppearance.FontData.Name = "Calibri"
        lblmarzeLabelAppearance.FontData.SizeInPoints = 9.0!
        lblmarzeLabelAppearance.TextHAlignAsString = "Right"
        lblmarzeLabelAppearance.TextVAlignAsString = "Middle"
        Me.lblmarzeLabel.Appearance = lblmarzeLabelAppearance
        Me.lblmarzeLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblmarzeLabel.Location = New System.Drawing.Point(3, 75)
        Me.lblmarzeLabel.Name = "lblmarzeLabel"
        Me.lblmarzeLabel.Size = New System.Drawing.Size(64, 15)
        Me.lblmarzeLabel.TabIndex = 16
        Me.lblmarzeLabel.Text = "Marže"
        Me.lblmarzeLabel.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblMarze
        '
        lblMarzeAppearance.FontData.BoldAsString = "True"
        lblMarzeAppearance.FontData.Name = "Calibri"
        lblMarzeAppearance.FontData.SizeInPoints = 9.0!
        lblMarzeAppearance.TextHAlignAsString = "Left"
        lblMarzeAppearance.TextVAlignAsString = "Middle"
        Me.lblMarze.Appearance = lblMarzeAppearance
        Me.lblMarze.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMarze.Location = New System.Drawing.Point(73, 75)
        Me.lblMarze.Name = "lblMarze"
        Me.lblMarze.Size = New System.Drawing.Size(93, 15)
        Me.lblMarze.TabIndex = 18
        Me.lblMarze.Text = "0 Kč"
        Me.lblMarze.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'ctlGridPriceInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlb1)
        Me.Controls.Add(Me.lblNoInSystem)
        Me.Name = "ctlGridPriceInfo"
        Me.Size = New System.Drawing.Size(268, 110)
        Me.tlb1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlb1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMOCBezDPH As Ixleza.Controls.ILabel
    Friend WithEvents lblPCBezDPH As Ixleza.Controls.ILabel
    Friend WithEvents lblMOCsDPH As Ixleza.Controls.ILabel
    Friend WithEvents lblPCsDPH As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblNoInSystem As Ixleza.Controls.ILabel
    Friend WithEvents lblSkladem As Ixleza.Controls.ILabel
    Friend WithEvents lblSklademDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents lblmarzeLabel As Ixleza.Controls.ILabel
    Friend WithEvents lblMarze As Ixleza.Controls.ILabel
End Class
