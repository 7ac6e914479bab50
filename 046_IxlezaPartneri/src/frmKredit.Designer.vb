<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKredit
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label32 = New Ixleza.Controls.ILabel
        Me.Label33 = New Ixleza.Controls.ILabel
        Me.TxtKreditPo = New System.Windows.Forms.NumericUpDown
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.TxtKreditPred = New System.Windows.Forms.NumericUpDown
        Me.nmToleranceDny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        CType(Me.TxtKreditPo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKreditPred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmToleranceDny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label32
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label32.Appearance = Appearance1
        Me.Label32.AutoTranslate = True
        Me.Label32.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(16, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(124, 20)
        Me.Label32.TabIndex = 10003
        Me.Label32.Tag = ""
        Me.Label32.Text = "Kredit před splatností:"
        '
        'Label33
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label33.Appearance = Appearance2
        Me.Label33.AutoTranslate = True
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(16, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(124, 20)
        Me.Label33.TabIndex = 10006
        Me.Label33.Tag = ""
        Me.Label33.Text = "Kredit po splatnosti:"
        '
        'TxtKreditPo
        '
        Me.TxtKreditPo.DecimalPlaces = 2
        Me.TxtKreditPo.Location = New System.Drawing.Point(144, 40)
        Me.TxtKreditPo.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.TxtKreditPo.Name = "TxtKreditPo"
        Me.TxtKreditPo.Size = New System.Drawing.Size(110, 20)
        Me.TxtKreditPo.TabIndex = 1
        Me.TxtKreditPo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKreditPo.ThousandsSeparator = True
        '
        'UltraLabel3
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(17, 64)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(124, 20)
        Me.UltraLabel3.TabIndex = 10011
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Tolerance splatnosti"
        '
        'TxtKreditPred
        '
        Me.TxtKreditPred.DecimalPlaces = 2
        Me.TxtKreditPred.Location = New System.Drawing.Point(144, 17)
        Me.TxtKreditPred.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.TxtKreditPred.Name = "TxtKreditPred"
        Me.TxtKreditPred.Size = New System.Drawing.Size(110, 20)
        Me.TxtKreditPred.TabIndex = 0
        Me.TxtKreditPred.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKreditPred.ThousandsSeparator = True
        '
        'nmToleranceDny
        '
        Me.nmToleranceDny.FormatString = "#0"
        Me.nmToleranceDny.Location = New System.Drawing.Point(144, 63)
        Me.nmToleranceDny.MaskInput = "nnn"
        Me.nmToleranceDny.MaxValue = 365
        Me.nmToleranceDny.MinValue = 0
        Me.nmToleranceDny.Name = "nmToleranceDny"
        Me.nmToleranceDny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmToleranceDny.Size = New System.Drawing.Size(69, 21)
        Me.nmToleranceDny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmToleranceDny.TabIndex = 2
        Me.nmToleranceDny.Value = 1
        '
        'UltraLabel1
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(219, 63)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(57, 21)
        Me.UltraLabel1.TabIndex = 10010
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "(dny)"
        '
        'lblMena2
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance5
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.Location = New System.Drawing.Point(256, 40)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(49, 21)
        Me.lblMena2.TabIndex = 10013
        Me.lblMena2.Tag = ""
        Me.lblMena2.Text = "---"
        '
        'lblMena1
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance6
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.Location = New System.Drawing.Point(256, 17)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(49, 21)
        Me.lblMena1.TabIndex = 10012
        Me.lblMena1.Tag = ""
        Me.lblMena1.Text = "---"
        '
        'frmKredit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 151)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TxtKreditPo)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.TxtKreditPred)
        Me.Controls.Add(Me.nmToleranceDny)
        Me.Controls.Add(Me.UltraLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmKredit"
        Me.Text = "Kredit odběratele"
        Me.Controls.SetChildIndex(Me.UltraLabel1, 0)
        Me.Controls.SetChildIndex(Me.nmToleranceDny, 0)
        Me.Controls.SetChildIndex(Me.TxtKreditPred, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel3, 0)
        Me.Controls.SetChildIndex(Me.TxtKreditPo, 0)
        Me.Controls.SetChildIndex(Me.Label33, 0)
        Me.Controls.SetChildIndex(Me.Label32, 0)
        Me.Controls.SetChildIndex(Me.lblMena1, 0)
        Me.Controls.SetChildIndex(Me.lblMena2, 0)
        CType(Me.TxtKreditPo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKreditPred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmToleranceDny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label32 As Ixleza.Controls.ILabel
    Public WithEvents Label33 As Ixleza.Controls.ILabel
    Public WithEvents TxtKreditPo As System.Windows.Forms.NumericUpDown
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents TxtKreditPred As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmToleranceDny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
End Class
