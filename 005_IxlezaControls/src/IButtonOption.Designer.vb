<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IButtonOption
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.NButton2 = New Ixleza.Controls.NButton(Me.components)
        Me.NButton3 = New Ixleza.Controls.NButton(Me.components)
        Me.NButton1 = New Ixleza.Controls.NButton(Me.components)
        Me.SuspendLayout()
        '
        'NButton2
        '
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance5.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.NButton2.Appearance = Appearance5
        Me.NButton2.AutoTranslate = False
        Me.NButton2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.NButton2.Checked = False
        Appearance1.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance1.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.NButton2.HotTrackAppearance = Appearance1
        Me.NButton2.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton2.Location = New System.Drawing.Point(240, 91)
        Me.NButton2.Name = "NButton2"
        Me.NButton2.Size = New System.Drawing.Size(105, 29)
        Me.NButton2.TabIndex = 11
        Me.NButton2.Text = "Podskupina"
        Me.NButton2.UseAppStyling = False
        Me.NButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NButton3
        '
        Appearance35.BackColor = System.Drawing.Color.LightGray
        Appearance35.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance35.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance35.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance35.BorderColor = System.Drawing.Color.DarkGray
        Appearance35.FontData.BoldAsString = "False"
        Appearance35.TextHAlignAsString = "Center"
        Appearance35.TextVAlignAsString = "Middle"
        Me.NButton3.Appearance = Appearance35
        Me.NButton3.AutoTranslate = False
        Me.NButton3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton3.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.NButton3.Checked = False
        Appearance34.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance34.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance34.ForeColor = System.Drawing.Color.White
        Me.NButton3.HotTrackAppearance = Appearance34
        Me.NButton3.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton3.Location = New System.Drawing.Point(343, 91)
        Me.NButton3.Name = "NButton3"
        Me.NButton3.Size = New System.Drawing.Size(105, 29)
        Me.NButton3.TabIndex = 12
        Me.NButton3.Text = "Sortiment"
        Me.NButton3.UseAppStyling = False
        Me.NButton3.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NButton1
        '
        Appearance2.BackColor = System.Drawing.Color.LightGray
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance2.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.NButton1.Appearance = Appearance2
        Me.NButton1.AutoTranslate = False
        Me.NButton1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton1.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.NButton1.Checked = False
        Appearance40.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance40.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance40.ForeColor = System.Drawing.Color.White
        Me.NButton1.HotTrackAppearance = Appearance40
        Me.NButton1.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton1.Location = New System.Drawing.Point(137, 91)
        Me.NButton1.Name = "NButton1"
        Me.NButton1.Size = New System.Drawing.Size(105, 29)
        Me.NButton1.TabIndex = 10
        Me.NButton1.Text = "Skupina"
        Me.NButton1.UseAppStyling = False
        Me.NButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IButtonOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.NButton2)
        Me.Controls.Add(Me.NButton3)
        Me.Controls.Add(Me.NButton1)
        Me.Name = "IButtonOption"
        Me.Size = New System.Drawing.Size(555, 178)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NButton2 As Ixleza.Controls.NButton
    Friend WithEvents NButton3 As Ixleza.Controls.NButton
    Friend WithEvents NButton1 As Ixleza.Controls.NButton

End Class
