<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetNahrady
    Inherits Ixleza.Controls.IForm

    'Form overrides Dispose to clean up the component list.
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

    'Required by the Window Form Designer
    Private components As System.ComponentModel.IContainer

    'Note: The following procedure is required by the Window Form Designer
    'It can be modified using the Window Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.CtlReplacing1 = New IxleZa.Produkty.ctlReplacing
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'CtlReplacing1
        '
        Me.CtlReplacing1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlReplacing1.IDSkupina = -1
        Me.CtlReplacing1.IsInitialized = False
        Me.CtlReplacing1.Location = New System.Drawing.Point(0, 0)
        Me.CtlReplacing1.Name = "CtlReplacing1"
        Me.CtlReplacing1.Size = New System.Drawing.Size(913, 474)
        Me.CtlReplacing1.TabIndex = 0
        Me.CtlReplacing1.ViewBuyPrices = False
        Me.CtlReplacing1.ViewPrices_BezDPH = False
        Me.CtlReplacing1.ViewPrices_BezDPH_PoSleve = False
        Me.CtlReplacing1.ViewPrices_Priplatky = False
        Me.CtlReplacing1.ViewPrices_Sleva = False
        Me.CtlReplacing1.ViewPrices_VcetneDPH = False
        Me.CtlReplacing1.ViewPrices_VcetneDPH_PoSleve = False
        Me.CtlReplacing1.ViewSelPrices = False
        Me.CtlReplacing1.WievToBasketButtons = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel10)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 474)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(913, 44)
        Me.Panel6.TabIndex = 24
        '
        'UltraLabel10
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel10.Appearance = Appearance9
        Me.UltraLabel10.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(913, 1)
        Me.UltraLabel10.TabIndex = 8
        Me.UltraLabel10.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel10.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbar
        Me.BtnOK.Location = New System.Drawing.Point(753, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:490#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbar
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(831, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:491#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'frmGetNahrady
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(913, 518)
        Me.Controls.Add(Me.CtlReplacing1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "frmGetNahrady"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Náhrady (záměny)"
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlReplacing1 As IxleZa.Produkty.ctlReplacing
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
End Class
