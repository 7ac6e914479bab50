Imports Ixleza.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpravitSlevu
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nmSleva = New Ixleza.Controls.INumericEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.IFormDialogPanel1 = New Ixleza.Controls.IFormDialogPanel()
        CType(Me.nmSleva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel3
        '
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 39)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(118, 20)
        Me.UltraLabel3.TabIndex = 10004
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Sleva:"
        '
        'nmSleva
        '
        Me.nmSleva.AcceptNegative = False
        Me.nmSleva.AutoRound = False
        Me.nmSleva.AutoSize = False
        Me.nmSleva.AutoTranslate = True
        Me.nmSleva.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmSleva.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Me.nmSleva.FormatString = "#0.0000"
        Me.nmSleva.IsCurrencyEditor = False
        Me.nmSleva.Location = New System.Drawing.Point(136, 39)
        Me.nmSleva.MaskInput = "-nnn.nn"
        Me.nmSleva.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmSleva.Name = "nmSleva"
        Me.nmSleva.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmSleva.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmSleva.Size = New System.Drawing.Size(91, 20)
        Me.nmSleva.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmSleva.TabIndex = 10003
        '
        'ILabel1
        '
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance2
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(233, 39)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(34, 20)
        Me.ILabel1.TabIndex = 10005
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "%"
        '
        'IFormDialogPanel1
        '
        Me.IFormDialogPanel1.AcceptButton = True
        Me.IFormDialogPanel1.AcceptButtonText = "OK"
        Me.IFormDialogPanel1.BackColor = System.Drawing.Color.Gainsboro
        Me.IFormDialogPanel1.CanceButton = True
        Me.IFormDialogPanel1.CanceButtonText = "Cancel"
        Me.IFormDialogPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.IFormDialogPanel1.Location = New System.Drawing.Point(0, 102)
        Me.IFormDialogPanel1.Name = "IFormDialogPanel1"
        Me.IFormDialogPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.IFormDialogPanel1.Size = New System.Drawing.Size(321, 38)
        Me.IFormDialogPanel1.TabIndex = 10006
        '
        'frmUpravitSlevu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(321, 140)
        Me.Controls.Add(Me.IFormDialogPanel1)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.nmSleva)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmUpravitSlevu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upravit slevu"
        CType(Me.nmSleva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmSleva As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IFormDialogPanel1 As Ixleza.Controls.IFormDialogPanel
End Class
