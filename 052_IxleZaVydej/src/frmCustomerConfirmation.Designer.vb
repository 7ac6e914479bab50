<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerConfirmation
    Inherits Ixleza.Controls.IForm

    'Form se překrývá, aby vyčistil seznam komponent.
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

    'Vyžadováno Návrhářem Windows Formu
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující procedura je vyžadována Návrhářem Windows Formu
    'Může být upravována pomocí Návrháře Windows Formu.  
    'Neupravovat pomocí editovaní kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomerConfirmation))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.cboStav = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtVyhrady = New Ixleza.Controls.ITextEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.lblDate = New Ixleza.Controls.ILabel
        Me.btnOK = New Ixleza.Controls.IFormButton
        Me.btnStorno = New Ixleza.Controls.IFormButton
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.txtReseni = New Ixleza.Controls.ITextEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.cboStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVyhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReseni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ILabel2
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance6
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(19, 48)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(137, 19)
        Me.ILabel2.TabIndex = 397
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Stav dodávky:"
        '
        'cboStav
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.cboStav.Appearance = Appearance7
        Me.cboStav.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.cboStav.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboStav.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStav.Location = New System.Drawing.Point(161, 48)
        Me.cboStav.Name = "cboStav"
        Me.cboStav.Size = New System.Drawing.Size(315, 19)
        Me.cboStav.TabIndex = 0
        Me.cboStav.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtVyhrady
        '
        Me.txtVyhrady.AutoTranslate = True
        Me.txtVyhrady.Location = New System.Drawing.Point(161, 70)
        Me.txtVyhrady.MaxLength = 200
        Me.txtVyhrady.Multiline = True
        Me.txtVyhrady.Name = "txtVyhrady"
        Me.txtVyhrady.Size = New System.Drawing.Size(315, 92)
        Me.txtVyhrady.TabIndex = 1
        '
        'ILabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance4
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(19, 70)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(137, 19)
        Me.ILabel1.TabIndex = 399
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Výhrady odběratele:"
        '
        'ILabel3
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance3
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(19, 23)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(137, 19)
        Me.ILabel3.TabIndex = 400
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Poslední změna:"
        '
        'lblDate
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblDate.Appearance = Appearance5
        Me.lblDate.AutoTranslate = True
        Me.lblDate.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Location = New System.Drawing.Point(162, 23)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDate.Size = New System.Drawing.Size(314, 19)
        Me.lblDate.TabIndex = 401
        Me.lblDate.Tag = ""
        Me.lblDate.Text = "00.00.0000 00:00"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = True
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Image = Nothing
        Me.btnOK.Location = New System.Drawing.Point(318, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 28)
        Me.btnOK.TabIndex = 402
        Me.btnOK.Text = "OK"
        '
        'btnStorno
        '
        Me.btnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStorno.AutoTranslate = True
        Me.btnStorno.BackColor = System.Drawing.Color.Transparent
        Me.btnStorno.Image = Nothing
        Me.btnStorno.Location = New System.Drawing.Point(414, 6)
        Me.btnStorno.Name = "btnStorno"
        Me.btnStorno.Size = New System.Drawing.Size(90, 28)
        Me.btnStorno.TabIndex = 403
        Me.btnStorno.Text = "Storno"
        '
        'ILabel4
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance2
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel4.Location = New System.Drawing.Point(19, 166)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel4.Size = New System.Drawing.Size(137, 19)
        Me.ILabel4.TabIndex = 405
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Dohodnuté řešení:"
        '
        'txtReseni
        '
        Me.txtReseni.AutoTranslate = True
        Me.txtReseni.Location = New System.Drawing.Point(161, 166)
        Me.txtReseni.MaxLength = 200
        Me.txtReseni.Multiline = True
        Me.txtReseni.Name = "txtReseni"
        Me.txtReseni.Size = New System.Drawing.Size(315, 92)
        Me.txtReseni.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnStorno)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 306)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(512, 40)
        Me.Panel1.TabIndex = 406
        '
        'frmCustomerConfirmation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(512, 346)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.txtReseni)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.ILabel3)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.txtVyhrady)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.cboStav)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCustomerConfirmation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Potvrzení dodávky"
        CType(Me.cboStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVyhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReseni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboStav As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtVyhrady As Ixleza.Controls.ITextEditor
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Public WithEvents lblDate As Ixleza.Controls.ILabel
    Friend WithEvents btnOK As Ixleza.Controls.IFormButton
    Friend WithEvents btnStorno As Ixleza.Controls.IFormButton
    Public WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtReseni As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
