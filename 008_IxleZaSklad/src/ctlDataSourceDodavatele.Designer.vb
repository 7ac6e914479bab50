<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDataSourceDodavatele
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Info")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Info")
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Count")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cbo_Databaze = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        CType(Me.cbo_Databaze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbo_Databaze
        '
        Me.cbo_Databaze.AutoSize = False
        Me.cbo_Databaze.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.Image = My.Resources.Resources.Info_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance1
        EditorButton1.Enabled = False
        EditorButton1.Key = "Info"
        EditorButton1.Width = 20
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.Gainsboro
        EditorButton2.Appearance = Appearance2
        EditorButton2.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        EditorButton2.Key = "Count"
        EditorButton2.Width = 50
        Me.cbo_Databaze.ButtonsRight.Add(EditorButton1)
        Me.cbo_Databaze.ButtonsRight.Add(EditorButton2)
        Me.cbo_Databaze.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Databaze.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Databaze.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbo_Databaze.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Databaze.Location = New System.Drawing.Point(0, 0)
        Me.cbo_Databaze.Name = "cbo_Databaze"
        Appearance3.ForeColor = System.Drawing.Color.Silver
        Me.cbo_Databaze.NullTextAppearance = Appearance3
        Me.cbo_Databaze.Size = New System.Drawing.Size(376, 20)
        Me.cbo_Databaze.TabIndex = 341
        Me.cbo_Databaze.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctlDataSourceDodavatele
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cbo_Databaze)
        Me.Name = "ctlDataSourceDodavatele"
        Me.Size = New System.Drawing.Size(376, 20)
        CType(Me.cbo_Databaze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbo_Databaze As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
