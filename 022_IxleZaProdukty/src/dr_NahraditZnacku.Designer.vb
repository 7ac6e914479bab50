<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dr_NahraditZnacku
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.dr_Nahradit_Text_Fill_Panel = New System.Windows.Forms.Panel()
        Me.TxtNahradit = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.TxtNajit = New Ixleza.Controls.ITextEditor()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.dr_Nahradit_Text_Fill_Panel.SuspendLayout()
        CType(Me.TxtNahradit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNajit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(312, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:637#>"
        Me.BtnStorno.Text = "Storno"
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance1
        Me.Label2.Location = New System.Drawing.Point(12, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 18)
        Me.Label2.TabIndex = 292
        Me.Label2.Tag = ""
        Me.Label2.Text = "Nahradit za:"
        '
        'dr_Nahradit_Text_Fill_Panel
        '
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.Label2)
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.TxtNahradit)
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.Label1)
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.TxtNajit)
        Me.dr_Nahradit_Text_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dr_Nahradit_Text_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dr_Nahradit_Text_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.dr_Nahradit_Text_Fill_Panel.Name = "dr_Nahradit_Text_Fill_Panel"
        Me.dr_Nahradit_Text_Fill_Panel.Size = New System.Drawing.Size(393, 71)
        Me.dr_Nahradit_Text_Fill_Panel.TabIndex = 0
        '
        'TxtNahradit
        '
        Me.TxtNahradit.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNahradit.Location = New System.Drawing.Point(110, 34)
        Me.TxtNahradit.Name = "TxtNahradit"
        Me.TxtNahradit.Size = New System.Drawing.Size(264, 19)
        Me.TxtNahradit.TabIndex = 1
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 18)
        Me.Label1.TabIndex = 290
        Me.Label1.Tag = ""
        Me.Label1.Text = "Najít značku:"
        '
        'TxtNajit
        '
        Me.TxtNajit.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNajit.Location = New System.Drawing.Point(110, 12)
        Me.TxtNajit.Name = "TxtNajit"
        Me.TxtNajit.Size = New System.Drawing.Size(264, 19)
        Me.TxtNajit.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 71)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(393, 44)
        Me.Panel6.TabIndex = 1
        '
        'UltraLabel7
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(393, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance5
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(234, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:636#>"
        Me.BtnOK.Text = "Provést"
        '
        'dr_NahraditZnacku
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(393, 115)
        Me.Controls.Add(Me.dr_Nahradit_Text_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dr_NahraditZnacku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nahradit značku"
        Me.dr_Nahradit_Text_Fill_Panel.ResumeLayout(False)
        Me.dr_Nahradit_Text_Fill_Panel.PerformLayout()
        CType(Me.TxtNahradit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNajit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents dr_Nahradit_Text_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents TxtNahradit As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNajit As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
