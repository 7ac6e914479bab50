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
        Me.components = New System.ComponentModel.Container
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Show")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtTelefon = New Ixleza.Controls.ITextEditor
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.txtPSC = New Ixleza.Controls.ITextEditor
        Me.txtMesto = New Ixleza.Controls.ITextEditor
        Me.txtAdresa = New Ixleza.Controls.ITextEditor
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.CboTypPrijemce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtStat = New Ixleza.Controls.ITextEditor
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.txtTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTypPrijemce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTelefon
        '
        Me.txtTelefon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.ForeColor = System.Drawing.Color.DarkGray
        Appearance5.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtTelefon.Appearance = Appearance5
        Me.txtTelefon.BackColor = System.Drawing.Color.White
        Me.txtTelefon.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.txtTelefon.Location = New System.Drawing.Point(130, 108)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.ReadOnly = True
        Me.txtTelefon.Size = New System.Drawing.Size(328, 20)
        Me.txtTelefon.TabIndex = 372
        Me.txtTelefon.Text = "UltraTextEditor12"
        '
        'UltraLabel17
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance8
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(5, 108)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel17.TabIndex = 371
        Me.UltraLabel17.Tag = "<LS:792#>"
        Me.UltraLabel17.Text = "Telefon/email :"
        '
        'txtPSC
        '
        Me.txtPSC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.ForeColor = System.Drawing.Color.DarkGray
        Appearance4.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtPSC.Appearance = Appearance4
        Me.txtPSC.BackColor = System.Drawing.Color.White
        Me.txtPSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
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
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.ForeColor = System.Drawing.Color.DarkGray
        Appearance10.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtMesto.Appearance = Appearance10
        Me.txtMesto.BackColor = System.Drawing.Color.White
        Me.txtMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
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
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.ForeColor = System.Drawing.Color.DarkGray
        Appearance15.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtAdresa.Appearance = Appearance15
        Me.txtAdresa.BackColor = System.Drawing.Color.White
        Me.txtAdresa.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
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
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.ForeColor = System.Drawing.Color.DarkGray
        Appearance9.ForeColorDisabled = System.Drawing.Color.Silver
        Me.txtNazev.Appearance = Appearance9
        Me.txtNazev.BackColor = System.Drawing.Color.White
        Me.txtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance2.Image = My.Resources.Resources.Partner_16
        EditorButton1.Appearance = Appearance2
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        EditorButton1.Key = "Show"
        EditorButton1.Text = "Karta"
        Appearance13.Image = My.Resources.Resources.Edit
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance13
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        EditorButton2.Key = "Edit"
        Appearance1.Image = My.Resources.Resources.Refresh_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance1
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        EditorButton3.Key = "Refresh"
        Me.txtNazev.ButtonsRight.Add(EditorButton1)
        Me.txtNazev.ButtonsRight.Add(EditorButton2)
        Me.txtNazev.ButtonsRight.Add(EditorButton3)
        Me.txtNazev.Location = New System.Drawing.Point(130, 24)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.ReadOnly = True
        Me.txtNazev.Size = New System.Drawing.Size(328, 20)
        Me.txtNazev.TabIndex = 355
        Me.txtNazev.Text = "UltraTextEditor2"
        '
        'UltraLabel10
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance3
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(4, 88)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel10.TabIndex = 358
        Me.UltraLabel10.Tag = "<LS:791#>"
        Me.UltraLabel10.Text = "Stát :"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance14
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(347, 69)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(44, 18)
        Me.UltraLabel9.TabIndex = 357
        Me.UltraLabel9.Tag = "<LS:793#>"
        Me.UltraLabel9.Text = "PSČ :"
        '
        'UltraLabel8
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance12
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(5, 68)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel8.TabIndex = 356
        Me.UltraLabel8.Tag = "<LS:790#>"
        Me.UltraLabel8.Text = "Město :"
        '
        'UltraLabel4
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance6
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(5, 46)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel4.TabIndex = 354
        Me.UltraLabel4.Tag = "<LS:789#>"
        Me.UltraLabel4.Text = "Adresa :"
        '
        'UltraLabel13
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance7
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(5, 25)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel13.TabIndex = 353
        Me.UltraLabel13.Tag = "<LS:788#>"
        Me.UltraLabel13.Text = "Název :"
        '
        'UltraLabel1
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 4)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(119, 18)
        Me.UltraLabel1.TabIndex = 374
        Me.UltraLabel1.Tag = "<LS:787#>"
        Me.UltraLabel1.Text = "Příjemce :"
        '
        'CboTypPrijemce
        '
        Me.CboTypPrijemce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.CboTypPrijemce.Appearance = Appearance18
        Me.CboTypPrijemce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboTypPrijemce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboTypPrijemce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypPrijemce.Location = New System.Drawing.Point(130, 3)
        Me.CboTypPrijemce.Name = "CboTypPrijemce"
        Me.CboTypPrijemce.Size = New System.Drawing.Size(329, 20)
        Me.CboTypPrijemce.TabIndex = 375
        Me.CboTypPrijemce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtStat
        '
        Me.txtStat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance11.BackColorDisabled = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.txtStat.Appearance = Appearance11
        Me.txtStat.BackColor = System.Drawing.Color.White
        Me.txtStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.TextHAlignAsString = "Center"
        EditorButton4.Appearance = Appearance16
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        EditorButton4.Key = "Get"
        EditorButton4.Text = "..."
        EditorButton4.Width = 20
        Me.txtStat.ButtonsRight.Add(EditorButton4)
        Me.txtStat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtStat.Location = New System.Drawing.Point(130, 87)
        Me.txtStat.MaxLength = 255
        Me.txtStat.Name = "txtStat"
        Me.txtStat.ReadOnly = True
        Me.txtStat.Size = New System.Drawing.Size(328, 20)
        Me.txtStat.TabIndex = 376
        Me.txtStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.Never
        '
        'ctlPrijemce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtStat)
        Me.Controls.Add(Me.CboTypPrijemce)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtTelefon)
        Me.Controls.Add(Me.UltraLabel17)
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
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        CType(Me.txtTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypPrijemce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTelefon As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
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
    Public WithEvents txtStat As Ixleza.Controls.ITextEditor
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler

End Class
