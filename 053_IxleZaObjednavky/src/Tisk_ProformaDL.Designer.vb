<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_ProformaDL
    Inherits Ixleza.Controls.NForm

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
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Dodavatel")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Mnozstvi")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vyrobce")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_ProformaDL))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Button1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Set")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lstPolozky = New Ixleza.Controls.IListView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnNahled = New Ixleza.Controls.IStandardButton
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.chkSendByEmail = New Ixleza.Controls.IStandardCheckBox
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ChkTiskDoklad = New Ixleza.Controls.IStandardCheckBox
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel2 = New System.Windows.Forms.Panel
        CType(Me.lstPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTiskDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstPolozky
        '
        Me.lstPolozky.AutoTranslate = True
        Me.lstPolozky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstPolozky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPolozky.Location = New System.Drawing.Point(0, 0)
        Me.lstPolozky.MainColumn.Text = "Číslo"
        Me.lstPolozky.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstPolozky.MainColumn.Width = 120
        Me.lstPolozky.Name = "lstPolozky"
        Me.lstPolozky.Size = New System.Drawing.Size(664, 306)
        UltraListViewSubItemColumn1.Key = "Dodavatel"
        UltraListViewSubItemColumn1.Text = "Dodavatel"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn1.Width = 60
        UltraListViewSubItemColumn2.DataType = GetType(Decimal)
        UltraListViewSubItemColumn2.Key = "Mnozstvi"
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn2.SubItemAppearance = Appearance18
        UltraListViewSubItemColumn2.Text = "Množství"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn2.Width = 80
        UltraListViewSubItemColumn3.Key = "Vyrobce"
        UltraListViewSubItemColumn3.Text = "Výrobce"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn3.Width = 120
        UltraListViewSubItemColumn4.Key = "Nazev"
        UltraListViewSubItemColumn4.Text = "Název"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn4.Width = 200
        Me.lstPolozky.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4})
        Me.lstPolozky.TabIndex = 10003
        Me.lstPolozky.Text = "IListView1"
        Me.lstPolozky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstPolozky.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstPolozky.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.HeaderAndData
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.BtnNahled)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.UltraPictureBox1)
        Me.Panel1.Controls.Add(Me.UltraLabel4)
        Me.Panel1.Controls.Add(Me.txtEmailAdress)
        Me.Panel1.Controls.Add(Me.nm_Kopie)
        Me.Panel1.Controls.Add(Me.chkSendByEmail)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.CboDokument)
        Me.Panel1.Controls.Add(Me.CboTiskarna)
        Me.Panel1.Controls.Add(Me.ChkTiskDoklad)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(664, 168)
        Me.Panel1.TabIndex = 10004
        '
        'BtnNahled
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance2
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnNahled.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnNahled.Location = New System.Drawing.Point(550, 42)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 42)
        Me.BtnNahled.TabIndex = 479
        Me.BtnNahled.Tag = "<LS:74#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'Label2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.AutoSize = True
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(50, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 14)
        Me.Label2.TabIndex = 469
        Me.Label2.Tag = ""
        Me.Label2.Text = "Tiskopis :"
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(26, 104)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(68, 48)
        Me.UltraPictureBox1.TabIndex = 478
        '
        'UltraLabel4
        '
        Appearance4.BackColor = System.Drawing.Color.Gray
        Appearance4.BackColor2 = System.Drawing.Color.Silver
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(26, 91)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(610, 1)
        Me.UltraLabel4.TabIndex = 477
        '
        'txtEmailAdress
        '
        Me.txtEmailAdress.AutoTranslate = True
        Me.txtEmailAdress.Location = New System.Drawing.Point(113, 128)
        Me.txtEmailAdress.Name = "txtEmailAdress"
        Me.txtEmailAdress.NullText = "Emailová adresa"
        Appearance5.FontData.ItalicAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailAdress.NullTextAppearance = Appearance5
        Me.txtEmailAdress.Size = New System.Drawing.Size(525, 21)
        Me.txtEmailAdress.TabIndex = 475
        '
        'nm_Kopie
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kopie.Appearance = Appearance6
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.nm_Kopie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(484, 61)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(60, 19)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 473
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkSendByEmail
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkSendByEmail.Appearance = Appearance7
        Me.chkSendByEmail.AutoTranslate = True
        Me.chkSendByEmail.Location = New System.Drawing.Point(113, 103)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(225, 21)
        Me.chkSendByEmail.TabIndex = 476
        Me.chkSendByEmail.Tag = ""
        Me.chkSendByEmail.Text = "Odeslat tento dokument emailem "
        '
        'Label1
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance8
        Me.Label1.AutoSize = True
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(48, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 14)
        Me.Label1.TabIndex = 468
        Me.Label1.Tag = ""
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance1
        Me.Label3.AutoSize = True
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(440, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 14)
        Me.Label3.TabIndex = 470
        Me.Label3.Tag = ""
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.CboDokument.Appearance = Appearance9
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.Image = My.Resources.Resources.Options_16
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Button1.Appearance = Appearance10
        Button1.Key = "Set"
        Me.CboDokument.ButtonsRight.Add(Button1)
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(113, 40)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(431, 19)
        Me.CboDokument.TabIndex = 472
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboTiskarna
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.CboTiskarna.Appearance = Appearance11
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(113, 61)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(324, 19)
        Me.CboTiskarna.TabIndex = 471
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkTiskDoklad
        '
        Me.ChkTiskDoklad.AutoTranslate = True
        Me.ChkTiskDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkTiskDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkTiskDoklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.ChkTiskDoklad.Checked = True
        Me.ChkTiskDoklad.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTiskDoklad.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.ChkTiskDoklad.Location = New System.Drawing.Point(113, 18)
        Me.ChkTiskDoklad.Name = "ChkTiskDoklad"
        Me.ChkTiskDoklad.Size = New System.Drawing.Size(324, 16)
        Me.ChkTiskDoklad.TabIndex = 474
        Me.ChkTiskDoklad.Tag = ""
        Me.ChkTiskDoklad.Text = "Vytisknout na tiskárně"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "TISK"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = "Proforma DL"
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Printer_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(664, 42)
        Me.ICaptionEditForm1.TabIndex = 10005
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lstPolozky)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 210)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(664, 306)
        Me.Panel2.TabIndex = 10007
        '
        'Tisk_ProformaDL
        '
        Me.AcceptButtonVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 560)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_ProformaDL"
        Me.PrintButtonVisible = True
        Me.Text = "Tisknout proforma dodací list"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        CType(Me.lstPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTiskDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstPolozky As Ixleza.Controls.IListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents chkSendByEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkTiskDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
