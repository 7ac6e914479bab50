<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlVozidlo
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Add")
        Dim Button2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Add")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.cboVozidlo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.cboVozidlo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboVozidlo
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.FontData.SizeInPoints = 9.0!
        Appearance1.Image = My.Resources.Resources.Car_Green_16
        Me.cboVozidlo.Appearance = Appearance1
        Me.cboVozidlo.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboVozidlo.AutoSize = False
        Me.cboVozidlo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackColor2 = System.Drawing.Color.LightGray
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.Image = My.Resources.Resources.Find_16
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Button1.Appearance = Appearance3
        Button1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Button1.Key = "Find"
        Button1.Width = 25
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.LightGray
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.Image = My.Resources.Resources.Pen_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Button2.Appearance = Appearance2
        Button2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Button2.Key = "Edit"
        Button2.Width = 25
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackColor2 = System.Drawing.Color.LightGray
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.Image = My.Resources.Resources.Plus_16
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Button3.Appearance = Appearance4
        Button3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Button3.Key = "Add"
        Button3.Width = 25
        Me.cboVozidlo.ButtonsRight.Add(Button1)
        Me.cboVozidlo.ButtonsRight.Add(Button2)
        Me.cboVozidlo.ButtonsRight.Add(Button3)
        Me.cboVozidlo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cboVozidlo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboVozidlo.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        Me.cboVozidlo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboVozidlo.Location = New System.Drawing.Point(0, 0)
        Me.cboVozidlo.MaxDropDownItems = 20
        Me.cboVozidlo.Name = "cboVozidlo"
        Me.cboVozidlo.Size = New System.Drawing.Size(351, 89)
        Me.cboVozidlo.TabIndex = 535
        Me.cboVozidlo.TabStop = False
        Me.cboVozidlo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctlVozidlo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboVozidlo)
        Me.Name = "ctlVozidlo"
        Me.Size = New System.Drawing.Size(351, 89)
        CType(Me.cboVozidlo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboVozidlo As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
