<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_VyberTiskarnu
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
        Me.frmPrintUmisteni_Fill_Panel = New System.Windows.Forms.Panel
        Me.btnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboTiskopis = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.nmCopies = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.frmPrintUmisteni_Fill_Panel.SuspendLayout()
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPrintUmisteni_Fill_Panel
        '
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.nmCopies)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.cboTiskarna)
        Me.frmPrintUmisteni_Fill_Panel.Controls.Add(Me.cboTiskopis)
        Me.frmPrintUmisteni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmPrintUmisteni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmPrintUmisteni_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmPrintUmisteni_Fill_Panel.Name = "frmPrintUmisteni_Fill_Panel"
        Me.frmPrintUmisteni_Fill_Panel.Size = New System.Drawing.Size(399, 158)
        Me.frmPrintUmisteni_Fill_Panel.TabIndex = 0
        Me.frmPrintUmisteni_Fill_Panel.Tag = ""
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnOK.Location = New System.Drawing.Point(198, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 350
        Me.btnOK.Tag = ""
        Me.btnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(301, 120)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(90, 28)
        Me.BtnStorno.TabIndex = 349
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 38)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(54, 14)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Tiskárna :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 11)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(52, 14)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Tiskopis :"
        '
        'cboTiskarna
        '
        Me.cboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTiskarna.Location = New System.Drawing.Point(85, 35)
        Me.cboTiskarna.Name = "cboTiskarna"
        Me.cboTiskarna.Size = New System.Drawing.Size(298, 21)
        Me.cboTiskarna.TabIndex = 1
        '
        'cboTiskopis
        '
        Me.cboTiskopis.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTiskopis.Location = New System.Drawing.Point(85, 8)
        Me.cboTiskopis.Name = "cboTiskopis"
        Me.cboTiskopis.Size = New System.Drawing.Size(298, 21)
        Me.cboTiskopis.TabIndex = 0
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 65)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(66, 14)
        Me.UltraLabel3.TabIndex = 351
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Počet kopií :"
        '
        'nmCopies
        '
        Me.nmCopies.FormatString = "###"
        Me.nmCopies.Location = New System.Drawing.Point(85, 62)
        Me.nmCopies.MaskInput = "nnnn"
        Me.nmCopies.Name = "nmCopies"
        Me.nmCopies.NullText = "1"
        Me.nmCopies.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCopies.Size = New System.Drawing.Size(61, 21)
        Me.nmCopies.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmCopies.TabIndex = 352
        Me.nmCopies.Value = 1
        '
        'Tisk_VyberTiskarnu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(399, 158)
        Me.Controls.Add(Me.frmPrintUmisteni_Fill_Panel)
        Me.Name = "Tisk_VyberTiskarnu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Vyberte tiskárnu pro tisk "
        Me.frmPrintUmisteni_Fill_Panel.ResumeLayout(False)
        Me.frmPrintUmisteni_Fill_Panel.PerformLayout()
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCopies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmPrintUmisteni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboTiskopis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents nmCopies As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel

End Class
