<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dr_Nahradit_Text
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNajit As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNahradit As Ixleza.Controls.ITextEditor
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dr_Nahradit_Text_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtNajit = New Ixleza.Controls.ITextEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.TxtNahradit = New Ixleza.Controls.ITextEditor
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.dr_Nahradit_Text_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        CType(Me.TxtNajit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNahradit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.dr_Nahradit_Text_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(304, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:637#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.BtnOK.Appearance = Appearance11
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(226, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:636#>"
        Me.BtnOK.Text = "Provést"
        '
        'Label1
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance15
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 18)
        Me.Label1.TabIndex = 290
        Me.Label1.Tag = "<LS:632#>"
        Me.Label1.Text = "Najít text :"
        '
        'TxtNajit
        '
        Me.TxtNajit.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.TxtNajit.Location = New System.Drawing.Point(110, 12)
        Me.TxtNajit.Name = "TxtNajit"
        Me.TxtNajit.Size = New System.Drawing.Size(264, 19)
        Me.TxtNajit.TabIndex = 0
        '
        'Label2
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance16
        Me.Label2.Location = New System.Drawing.Point(12, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 18)
        Me.Label2.TabIndex = 292
        Me.Label2.Tag = "<LS:633#>"
        Me.Label2.Text = "Nahradit textem :"
        '
        'TxtNahradit
        '
        Me.TxtNahradit.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.TxtNahradit.Location = New System.Drawing.Point(110, 34)
        Me.TxtNahradit.Name = "TxtNahradit"
        Me.TxtNahradit.Size = New System.Drawing.Size(264, 19)
        Me.TxtNahradit.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupBox1.Size = New System.Drawing.Size(360, 66)
        Me.GroupBox1.TabIndex = 293
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:634#>"
        Me.GroupBox1.Text = "Informace"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(6, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(348, 41)
        Me.Label3.TabIndex = 0
        Me.Label3.Tag = "<LS:635#>"
        Me.Label3.Text = "Ve sloupci ""Název 2"" u vybraných produktů najde hledaný text a nahradí ho textem, za" & _
            "daným v políčku ""Nahradit textem"""
        '
        'dr_Nahradit_Text_Fill_Panel
        '
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.Label2)
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.TxtNahradit)
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.Label1)
        Me.dr_Nahradit_Text_Fill_Panel.Controls.Add(Me.TxtNajit)
        Me.dr_Nahradit_Text_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dr_Nahradit_Text_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dr_Nahradit_Text_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.dr_Nahradit_Text_Fill_Panel.Name = "dr_Nahradit_Text_Fill_Panel"
        Me.dr_Nahradit_Text_Fill_Panel.Size = New System.Drawing.Size(385, 139)
        Me.dr_Nahradit_Text_Fill_Panel.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 139)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(385, 44)
        Me.Panel6.TabIndex = 1
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(385, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dr_Nahradit_Text
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(385, 183)
        Me.Controls.Add(Me.dr_Nahradit_Text_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dr_Nahradit_Text"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:631#>"
        Me.Text = "Nahrazení textu"
        CType(Me.TxtNajit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNahradit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.dr_Nahradit_Text_Fill_Panel.ResumeLayout(False)
        Me.dr_Nahradit_Text_Fill_Panel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
