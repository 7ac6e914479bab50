<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlOdberatel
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
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Show")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Show")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtTelefon = New Ixleza.Controls.ITextEditor
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.txtBankUcet = New Ixleza.Controls.ITextEditor
        Me.txtBanka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.txtDIC = New Ixleza.Controls.ITextEditor
        Me.txtICO = New Ixleza.Controls.ITextEditor
        Me.txtStat = New Ixleza.Controls.ITextEditor
        Me.txtPSC = New Ixleza.Controls.ITextEditor
        Me.txtMesto = New Ixleza.Controls.ITextEditor
        Me.txtAdresa = New Ixleza.Controls.ITextEditor
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        CType(Me.txtTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtICO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTelefon
        '
        Me.txtTelefon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Me.txtTelefon.Appearance = Appearance27
        Me.txtTelefon.BackColor = System.Drawing.Color.White
        Me.txtTelefon.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtTelefon.Location = New System.Drawing.Point(130, 108)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.ReadOnly = True
        Me.txtTelefon.Size = New System.Drawing.Size(328, 20)
        Me.txtTelefon.TabIndex = 352
        Me.txtTelefon.Text = "UltraTextEditor12"
        '
        'UltraLabel17
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance32
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(4, 108)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel17.TabIndex = 351
        Me.UltraLabel17.Tag = "<LS:196#>"
        Me.UltraLabel17.Text = "Telefon/email :"
        '
        'txtBankUcet
        '
        Me.txtBankUcet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Appearance29.ForeColor = System.Drawing.Color.Gray
        Me.txtBankUcet.Appearance = Appearance29
        Me.txtBankUcet.BackColor = System.Drawing.Color.White
        Me.txtBankUcet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtBankUcet.Location = New System.Drawing.Point(130, 129)
        Me.txtBankUcet.Name = "txtBankUcet"
        Me.txtBankUcet.ReadOnly = True
        Me.txtBankUcet.Size = New System.Drawing.Size(328, 20)
        Me.txtBankUcet.TabIndex = 350
        Me.txtBankUcet.Text = "UltraTextEditor11"
        '
        'txtBanka
        '
        Me.txtBanka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Me.txtBanka.Appearance = Appearance4
        Me.txtBanka.BackColor = System.Drawing.Color.White
        Me.txtBanka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtBanka.Location = New System.Drawing.Point(130, 150)
        Me.txtBanka.Name = "txtBanka"
        Me.txtBanka.ReadOnly = True
        Me.txtBanka.Size = New System.Drawing.Size(328, 20)
        Me.txtBanka.TabIndex = 349
        Me.txtBanka.Text = "UltraTextEditor10"
        '
        'UltraLabel16
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel16.Appearance = Appearance5
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel16.Location = New System.Drawing.Point(4, 151)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel16.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel16.TabIndex = 348
        Me.UltraLabel16.Tag = "<LS:198#>"
        Me.UltraLabel16.Text = "Banka :"
        '
        'txtDIC
        '
        Me.txtDIC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Me.txtDIC.Appearance = Appearance1
        Me.txtDIC.BackColor = System.Drawing.Color.White
        Me.txtDIC.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtDIC.Location = New System.Drawing.Point(280, 87)
        Me.txtDIC.Name = "txtDIC"
        Me.txtDIC.ReadOnly = True
        Me.txtDIC.Size = New System.Drawing.Size(178, 20)
        Me.txtDIC.TabIndex = 347
        Me.txtDIC.Text = "UltraTextEditor9"
        '
        'txtICO
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Me.txtICO.Appearance = Appearance2
        Me.txtICO.BackColor = System.Drawing.Color.White
        Me.txtICO.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtICO.Location = New System.Drawing.Point(130, 87)
        Me.txtICO.Name = "txtICO"
        Me.txtICO.ReadOnly = True
        Me.txtICO.Size = New System.Drawing.Size(98, 20)
        Me.txtICO.TabIndex = 346
        Me.txtICO.Text = "UltraTextEditor8"
        '
        'txtStat
        '
        Me.txtStat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.ForeColor = System.Drawing.Color.Gray
        Me.txtStat.Appearance = Appearance30
        Me.txtStat.BackColor = System.Drawing.Color.White
        Me.txtStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtStat.Location = New System.Drawing.Point(130, 66)
        Me.txtStat.Name = "txtStat"
        Me.txtStat.ReadOnly = True
        Me.txtStat.Size = New System.Drawing.Size(328, 20)
        Me.txtStat.TabIndex = 345
        Me.txtStat.Text = "UltraTextEditor7"
        '
        'txtPSC
        '
        Me.txtPSC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.ForeColor = System.Drawing.Color.Gray
        Me.txtPSC.Appearance = Appearance31
        Me.txtPSC.BackColor = System.Drawing.Color.White
        Me.txtPSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtPSC.Location = New System.Drawing.Point(398, 45)
        Me.txtPSC.Name = "txtPSC"
        Me.txtPSC.ReadOnly = True
        Me.txtPSC.Size = New System.Drawing.Size(60, 20)
        Me.txtPSC.TabIndex = 344
        Me.txtPSC.Text = "UltraTextEditor6"
        '
        'txtMesto
        '
        Me.txtMesto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Me.txtMesto.Appearance = Appearance3
        Me.txtMesto.BackColor = System.Drawing.Color.White
        Me.txtMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtMesto.Location = New System.Drawing.Point(130, 45)
        Me.txtMesto.Name = "txtMesto"
        Me.txtMesto.ReadOnly = True
        Me.txtMesto.Size = New System.Drawing.Size(212, 20)
        Me.txtMesto.TabIndex = 343
        Me.txtMesto.Text = "UltraTextEditor5"
        '
        'txtAdresa
        '
        Me.txtAdresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Me.txtAdresa.Appearance = Appearance6
        Me.txtAdresa.BackColor = System.Drawing.Color.White
        Me.txtAdresa.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtAdresa.Location = New System.Drawing.Point(130, 24)
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.ReadOnly = True
        Me.txtAdresa.Size = New System.Drawing.Size(328, 20)
        Me.txtAdresa.TabIndex = 342
        Me.txtAdresa.Text = "UltraTextEditor3"
        '
        'txtNazev
        '
        Me.txtNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.BackColor = System.Drawing.Color.White
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.Name = "Tahoma"
        Appearance38.ForeColor = System.Drawing.Color.Gray
        Me.txtNazev.Appearance = Appearance38
        Me.txtNazev.BackColor = System.Drawing.Color.White
        Me.txtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance11.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Partner_16
        EditorButton1.Appearance = Appearance11
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Key = "Show"
        EditorButton1.Text = "Karta"
        Me.txtNazev.ButtonsRight.Add(EditorButton1)
        Me.txtNazev.Location = New System.Drawing.Point(130, 3)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.ReadOnly = True
        Me.txtNazev.Size = New System.Drawing.Size(328, 20)
        Me.txtNazev.TabIndex = 335
        Me.txtNazev.Text = "UltraTextEditor2"
        '
        'UltraLabel15
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.UltraLabel15.Appearance = Appearance14
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel15.Location = New System.Drawing.Point(232, 88)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel15.Size = New System.Drawing.Size(40, 19)
        Me.UltraLabel15.TabIndex = 341
        Me.UltraLabel15.Tag = "<LS:195#>"
        Me.UltraLabel15.Text = "DIČ :"
        '
        'UltraLabel14
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.UltraLabel14.Appearance = Appearance12
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel14.Location = New System.Drawing.Point(4, 129)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel14.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel14.TabIndex = 340
        Me.UltraLabel14.Tag = "<LS:197#>"
        Me.UltraLabel14.Text = "Bankovní účet :"
        '
        'UltraLabel12
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance16
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel12.Location = New System.Drawing.Point(4, 88)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel12.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel12.TabIndex = 339
        Me.UltraLabel12.Tag = "<LS:194#>"
        Me.UltraLabel12.Text = "IČ :"
        '
        'UltraLabel10
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance13
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel10.Location = New System.Drawing.Point(4, 67)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel10.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel10.TabIndex = 338
        Me.UltraLabel10.Tag = "<LS:193#>"
        Me.UltraLabel10.Text = "Stát :"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance28
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(346, 48)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(44, 18)
        Me.UltraLabel9.TabIndex = 337
        Me.UltraLabel9.Tag = "<LS:192#>"
        Me.UltraLabel9.Text = "PSČ :"
        '
        'UltraLabel8
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance18
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(4, 47)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel8.TabIndex = 336
        Me.UltraLabel8.Tag = "<LS:191#>"
        Me.UltraLabel8.Text = "Město :"
        '
        'UltraLabel4
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance17
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(4, 25)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel4.TabIndex = 334
        Me.UltraLabel4.Tag = "<LS:190#>"
        Me.UltraLabel4.Text = "Adresa :"
        '
        'UltraLabel13
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance15
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel13.Location = New System.Drawing.Point(4, 3)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel13.Size = New System.Drawing.Size(118, 18)
        Me.UltraLabel13.TabIndex = 333
        Me.UltraLabel13.Tag = "<LS:189#>"
        Me.UltraLabel13.Text = "Název :"
        '
        'ctlOdberatel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.txtTelefon)
        Me.Controls.Add(Me.UltraLabel17)
        Me.Controls.Add(Me.txtBankUcet)
        Me.Controls.Add(Me.txtBanka)
        Me.Controls.Add(Me.UltraLabel16)
        Me.Controls.Add(Me.txtDIC)
        Me.Controls.Add(Me.txtICO)
        Me.Controls.Add(Me.txtStat)
        Me.Controls.Add(Me.txtPSC)
        Me.Controls.Add(Me.txtMesto)
        Me.Controls.Add(Me.txtAdresa)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.UltraLabel15)
        Me.Controls.Add(Me.UltraLabel14)
        Me.Controls.Add(Me.UltraLabel12)
        Me.Controls.Add(Me.UltraLabel10)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel13)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Name = "ctlOdberatel"
        Me.Size = New System.Drawing.Size(462, 218)
        CType(Me.txtTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtICO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTelefon As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Friend WithEvents txtBankUcet As Ixleza.Controls.ITextEditor
    Friend WithEvents txtBanka As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents txtDIC As Ixleza.Controls.ITextEditor
    Friend WithEvents txtICO As Ixleza.Controls.ITextEditor
    Friend WithEvents txtStat As Ixleza.Controls.ITextEditor
    Friend WithEvents txtPSC As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMesto As Ixleza.Controls.ITextEditor
    Friend WithEvents txtAdresa As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel

End Class
