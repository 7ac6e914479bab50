<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPrijemce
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Show")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtTelefon = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel17 = New Ixleza.Controls.ILabel()
        Me.txtStat = New Ixleza.Controls.ITextEditor()
        Me.txtPSC = New Ixleza.Controls.ITextEditor()
        Me.txtMesto = New Ixleza.Controls.ITextEditor()
        Me.txtAdresa = New Ixleza.Controls.ITextEditor()
        Me.txtNazev = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.CboTypPrijemce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        CType(Me.txtTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypPrijemce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTelefon
        '
        Me.txtTelefon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.ForeColor = System.Drawing.Color.DarkGray
        Appearance1.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtTelefon.Appearance = Appearance1
        Me.txtTelefon.BackColor = System.Drawing.Color.White
        Me.txtTelefon.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtTelefon.Location = New System.Drawing.Point(130, 108)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.ReadOnly = True
        Me.txtTelefon.Size = New System.Drawing.Size(328, 20)
        Me.txtTelefon.TabIndex = 372
        Me.txtTelefon.Text = "UltraTextEditor12"
        '
        'UltraLabel17
        '
        Appearance39.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance39
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(5, 108)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel17.TabIndex = 371
        Me.UltraLabel17.Tag = "<LS:230#>"
        Me.UltraLabel17.Text = "Telefon/email :"
        '
        'txtStat
        '
        Me.txtStat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.ForeColor = System.Drawing.Color.DarkGray
        Appearance35.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtStat.Appearance = Appearance35
        Me.txtStat.BackColor = System.Drawing.Color.White
        Me.txtStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtStat.Location = New System.Drawing.Point(130, 87)
        Me.txtStat.Name = "txtStat"
        Me.txtStat.ReadOnly = True
        Me.txtStat.Size = New System.Drawing.Size(328, 20)
        Me.txtStat.TabIndex = 365
        Me.txtStat.Text = "UltraTextEditor7"
        '
        'txtPSC
        '
        Me.txtPSC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Appearance36.ForeColor = System.Drawing.Color.DarkGray
        Appearance36.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtPSC.Appearance = Appearance36
        Me.txtPSC.BackColor = System.Drawing.Color.White
        Me.txtPSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPSC.Location = New System.Drawing.Point(397, 66)
        Me.txtPSC.Name = "txtPSC"
        Me.txtPSC.ReadOnly = True
        Me.txtPSC.Size = New System.Drawing.Size(61, 20)
        Me.txtPSC.TabIndex = 364
        Me.txtPSC.Text = "UltraTextEditor6"
        '
        'txtMesto
        '
        Me.txtMesto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.BackColor = System.Drawing.Color.White
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Appearance38.ForeColor = System.Drawing.Color.DarkGray
        Appearance38.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtMesto.Appearance = Appearance38
        Me.txtMesto.BackColor = System.Drawing.Color.White
        Me.txtMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMesto.Location = New System.Drawing.Point(130, 66)
        Me.txtMesto.Name = "txtMesto"
        Me.txtMesto.ReadOnly = True
        Me.txtMesto.Size = New System.Drawing.Size(211, 20)
        Me.txtMesto.TabIndex = 363
        Me.txtMesto.Text = "UltraTextEditor5"
        '
        'txtAdresa
        '
        Me.txtAdresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.ForeColor = System.Drawing.Color.DarkGray
        Appearance11.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtAdresa.Appearance = Appearance11
        Me.txtAdresa.BackColor = System.Drawing.Color.White
        Me.txtAdresa.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtAdresa.Location = New System.Drawing.Point(130, 45)
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.ReadOnly = True
        Me.txtAdresa.Size = New System.Drawing.Size(328, 20)
        Me.txtAdresa.TabIndex = 362
        Me.txtAdresa.Text = "UltraTextEditor3"
        '
        'txtNazev
        '
        Me.txtNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.BackColor = System.Drawing.Color.White
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Appearance40.ForeColor = System.Drawing.Color.DarkGray
        Appearance40.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtNazev.Appearance = Appearance40
        Me.txtNazev.BackColor = System.Drawing.Color.White
        Me.txtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.Image = My.Resources.Resources.Partner_16
        EditorButton1.Appearance = Appearance15
        EditorButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "Show"
        EditorButton1.Text = "Karta"
        Me.txtNazev.ButtonsRight.Add(EditorButton1)
        Me.txtNazev.Location = New System.Drawing.Point(130, 24)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.ReadOnly = True
        Me.txtNazev.Size = New System.Drawing.Size(328, 20)
        Me.txtNazev.TabIndex = 355
        Me.txtNazev.Text = "UltraTextEditor2"
        '
        'UltraLabel10
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance6
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(4, 88)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel10.TabIndex = 358
        Me.UltraLabel10.Tag = "<LS:229#>"
        Me.UltraLabel10.Text = "Stát :"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance19
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(347, 69)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(44, 18)
        Me.UltraLabel9.TabIndex = 357
        Me.UltraLabel9.Tag = "<LS:228#>"
        Me.UltraLabel9.Text = "PSČ :"
        '
        'UltraLabel8
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance31
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(5, 68)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel8.TabIndex = 356
        Me.UltraLabel8.Tag = "<LS:227#>"
        Me.UltraLabel8.Text = "Mšsto :"
        '
        'UltraLabel4
        '
        Appearance33.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance33
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(5, 46)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel4.TabIndex = 354
        Me.UltraLabel4.Tag = "<LS:226#>"
        Me.UltraLabel4.Text = "Adresa :"
        '
        'UltraLabel13
        '
        Appearance37.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance37
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(5, 25)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel13.TabIndex = 353
        Me.UltraLabel13.Tag = "<LS:225#>"
        Me.UltraLabel13.Text = "Název :"
        '
        'UltraLabel1
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance24
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 4)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel1.TabIndex = 374
        Me.UltraLabel1.Tag = "<LS:224#>"
        Me.UltraLabel1.Text = "Příjemce :"
        '
        'CboTypPrijemce
        '
        Me.CboTypPrijemce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.CboTypPrijemce.Appearance = Appearance41
        Me.CboTypPrijemce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTypPrijemce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboTypPrijemce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboTypPrijemce.Location = New System.Drawing.Point(130, 3)
        Me.CboTypPrijemce.Name = "CboTypPrijemce"
        Me.CboTypPrijemce.Size = New System.Drawing.Size(329, 20)
        Me.CboTypPrijemce.TabIndex = 375
        Me.CboTypPrijemce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ctlPrijemce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CboTypPrijemce)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtTelefon)
        Me.Controls.Add(Me.UltraLabel17)
        Me.Controls.Add(Me.txtStat)
        Me.Controls.Add(Me.txtPSC)
        Me.Controls.Add(Me.txtMesto)
        Me.Controls.Add(Me.txtAdresa)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.UltraLabel10)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel13)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Name = "ctlPrijemce"
        Me.Size = New System.Drawing.Size(462, 218)
        CType(Me.txtTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypPrijemce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTelefon As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Friend WithEvents txtStat As Ixleza.Controls.ITextEditor
    Friend WithEvents txtPSC As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMesto As Ixleza.Controls.ITextEditor
    Friend WithEvents txtAdresa As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents CboTypPrijemce As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
