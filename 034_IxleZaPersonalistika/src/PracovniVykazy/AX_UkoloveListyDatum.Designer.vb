Namespace PracovniVykazy
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AX_UkoloveListyDatum
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents cboUser As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label51 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents cboMonth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor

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
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.cboUser = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label51 = New Ixleza.Controls.ILabel
        Me.cboMonth = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.cboYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.cboUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.Location = New System.Drawing.Point(288, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Tag = "<LS:102#>"
        Me.Label1.Text = "Měsíc:"
        '
        'cboUser
        '
        Me.cboUser.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboUser.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboUser.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarComboButton
        Me.cboUser.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboUser.Location = New System.Drawing.Point(84, 4)
        Me.cboUser.MaxDropDownItems = 15
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(184, 19)
        Me.cboUser.TabIndex = 390
        '
        'Label51
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label51.Appearance = Appearance2
        Me.Label51.Location = New System.Drawing.Point(0, 4)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 18)
        Me.Label51.TabIndex = 389
        Me.Label51.Tag = "<LS:101#>"
        Me.Label51.Text = "Zaměstnanec :"
        '
        'cboMonth
        '
        Me.cboMonth.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.cboMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboMonth.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarComboButton
        Me.cboMonth.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMonth.Location = New System.Drawing.Point(336, 4)
        Me.cboMonth.MaxDropDownItems = 15
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(114, 19)
        Me.cboMonth.TabIndex = 391
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.Location = New System.Drawing.Point(460, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 20)
        Me.Label2.TabIndex = 392
        Me.Label2.Tag = "<LS:103#>"
        Me.Label2.Text = "Rok:"
        '
        'cboYear
        '
        Me.cboYear.FormatString = ""
        Me.cboYear.Location = New System.Drawing.Point(496, 4)
        Me.cboYear.MaskInput = "nnnn"
        Me.cboYear.MaxValue = 2100
        Me.cboYear.MinValue = 1900
        Me.cboYear.Name = "cboYear"
        Me.cboYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboYear.Size = New System.Drawing.Size(84, 21)
        Me.cboYear.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.cboYear.TabIndex = 393
        Me.cboYear.Value = 2000
        '
        'AX_UkoloveListyDatum
        '
        Me.Controls.Add(Me.cboYear)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboMonth)
        Me.Controls.Add(Me.cboUser)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label1)
        Me.Name = "AX_UkoloveListyDatum"
        Me.Size = New System.Drawing.Size(656, 32)
        CType(Me.cboUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
