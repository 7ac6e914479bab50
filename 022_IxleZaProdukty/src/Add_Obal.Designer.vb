<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Obal
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Obal))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.BtnCisVlastnost = New Ixleza.Controls.IStandardButton()
        Me.CboVlastnost = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraNumericEditor2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraNumericEditor3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.UltraComboEditor2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraNumericEditor4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New Ixleza.Controls.IStandardButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.Add_Obal_Fill_Panel = New System.Windows.Forms.Panel()
        CType(Me.CboVlastnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Add_Obal_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(264, 254)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 22
        Me.BtnStorno.Tag = "<LS:654#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.Location = New System.Drawing.Point(168, 254)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 21
        Me.BtnOK.Tag = "<LS:653#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label2
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance5
        Me.Label2.Location = New System.Drawing.Point(10, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 18)
        Me.Label2.TabIndex = 227
        Me.Label2.Tag = "<LS:646#>"
        Me.Label2.Text = "Množství základních MJ :"
        '
        'BtnCisVlastnost
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.BtnCisVlastnost.Appearance = Appearance2
        Me.BtnCisVlastnost.ForeColor = System.Drawing.Color.Black
        Me.BtnCisVlastnost.Location = New System.Drawing.Point(312, 19)
        Me.BtnCisVlastnost.Name = "BtnCisVlastnost"
        Me.BtnCisVlastnost.ShowOutline = False
        Me.BtnCisVlastnost.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisVlastnost.TabIndex = 226
        Me.BtnCisVlastnost.TabStop = False
        '
        'CboVlastnost
        '
        Me.CboVlastnost.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboVlastnost.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboVlastnost.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboVlastnost.Location = New System.Drawing.Point(116, 19)
        Me.CboVlastnost.Name = "CboVlastnost"
        Me.CboVlastnost.Size = New System.Drawing.Size(192, 19)
        Me.CboVlastnost.TabIndex = 225
        '
        'Label1
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance6
        Me.Label1.Location = New System.Drawing.Point(78, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 224
        Me.Label1.Tag = "<LS:647#>"
        Me.Label1.Text = "Váha (Kg) :"
        '
        'Label3
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance7
        Me.Label3.Location = New System.Drawing.Point(10, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 20)
        Me.Label3.TabIndex = 231
        Me.Label3.Tag = "<LS:645#>"
        Me.Label3.Text = "Měrná jednotka :"
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.UltraComboEditor1.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.UltraComboEditor1.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.UltraComboEditor1.Location = New System.Drawing.Point(158, 22)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(152, 19)
        Me.UltraComboEditor1.TabIndex = 230
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(158, 44)
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(96, 19)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.UltraNumericEditor1.TabIndex = 232
        Me.UltraNumericEditor1.Value = 1
        '
        'UltraNumericEditor2
        '
        Me.UltraNumericEditor2.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.UltraNumericEditor2.Location = New System.Drawing.Point(158, 68)
        Me.UltraNumericEditor2.Name = "UltraNumericEditor2"
        Me.UltraNumericEditor2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.UltraNumericEditor2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor2.Size = New System.Drawing.Size(96, 19)
        Me.UltraNumericEditor2.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.UltraNumericEditor2.TabIndex = 233
        Me.UltraNumericEditor2.Value = 1
        '
        'UltraNumericEditor3
        '
        Me.UltraNumericEditor3.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.UltraNumericEditor3.Location = New System.Drawing.Point(158, 90)
        Me.UltraNumericEditor3.Name = "UltraNumericEditor3"
        Me.UltraNumericEditor3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.UltraNumericEditor3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor3.Size = New System.Drawing.Size(96, 19)
        Me.UltraNumericEditor3.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.UltraNumericEditor3.TabIndex = 235
        Me.UltraNumericEditor3.Value = 1
        '
        'Label4
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance8
        Me.Label4.Location = New System.Drawing.Point(78, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 18)
        Me.Label4.TabIndex = 234
        Me.Label4.Tag = "<LS:648#>"
        Me.Label4.Text = "Objem (m3) :"
        '
        'Label5
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance9
        Me.Label5.Location = New System.Drawing.Point(8, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 18)
        Me.Label5.TabIndex = 236
        Me.Label5.Tag = "<LS:650#>"
        Me.Label5.Text = "Obal :"
        '
        'Label6
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance10
        Me.Label6.Location = New System.Drawing.Point(8, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 18)
        Me.Label6.TabIndex = 237
        Me.Label6.Tag = "<LS:651#>"
        Me.Label6.Text = "Materiál obalu :"
        '
        'Label7
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance11
        Me.Label7.Location = New System.Drawing.Point(8, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 18)
        Me.Label7.TabIndex = 238
        Me.Label7.Tag = "<LS:652#>"
        Me.Label7.Text = "Váha obalu (Kg) :"
        '
        'UltraComboEditor2
        '
        Me.UltraComboEditor2.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.UltraComboEditor2.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.UltraComboEditor2.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.UltraComboEditor2.Location = New System.Drawing.Point(116, 40)
        Me.UltraComboEditor2.Name = "UltraComboEditor2"
        Me.UltraComboEditor2.Size = New System.Drawing.Size(192, 19)
        Me.UltraComboEditor2.TabIndex = 239
        '
        'UltraNumericEditor4
        '
        Me.UltraNumericEditor4.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.UltraNumericEditor4.Location = New System.Drawing.Point(116, 62)
        Me.UltraNumericEditor4.Name = "UltraNumericEditor4"
        Me.UltraNumericEditor4.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.UltraNumericEditor4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor4.Size = New System.Drawing.Size(94, 19)
        Me.UltraNumericEditor4.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.UltraNumericEditor4.TabIndex = 240
        Me.UltraNumericEditor4.Value = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.UltraNumericEditor1)
        Me.GroupBox1.Controls.Add(Me.UltraNumericEditor3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.UltraNumericEditor2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.UltraComboEditor1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 120)
        Me.GroupBox1.TabIndex = 241
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:644#>"
        Me.GroupBox1.Text = "Měrná jednotka"
        '
        'Button2
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.Button2.Appearance = Appearance4
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(314, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.ShowOutline = False
        Me.Button2.Size = New System.Drawing.Size(21, 19)
        Me.Button2.TabIndex = 236
        Me.Button2.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.UltraComboEditor2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.UltraNumericEditor4)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.CboVlastnost)
        Me.GroupBox2.Controls.Add(Me.BtnCisVlastnost)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(340, 90)
        Me.GroupBox2.TabIndex = 242
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<LS:649#>"
        Me.GroupBox2.Text = "Obal"
        '
        'Button1
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.Button1.Appearance = Appearance3
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(312, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(21, 19)
        Me.Button1.TabIndex = 241
        Me.Button1.TabStop = False
        '
        'Add_Obal_Fill_Panel
        '
        Me.Add_Obal_Fill_Panel.Controls.Add(Me.GroupBox2)
        Me.Add_Obal_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.Add_Obal_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Obal_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Obal_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Obal_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Obal_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_Obal_Fill_Panel.Name = "Add_Obal_Fill_Panel"
        Me.Add_Obal_Fill_Panel.Size = New System.Drawing.Size(360, 291)
        Me.Add_Obal_Fill_Panel.TabIndex = 0
        '
        'Add_Obal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(360, 291)
        Me.Controls.Add(Me.Add_Obal_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Obal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:643#>"
        Me.Text = "Obal"
        CType(Me.CboVlastnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Add_Obal_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CboVlastnost As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCisVlastnost As Ixleza.Controls.IStandardButton
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraNumericEditor2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraNumericEditor3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraComboEditor2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraNumericEditor4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents Add_Obal_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Button2 As Ixleza.Controls.IStandardButton
End Class
