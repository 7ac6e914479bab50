<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddPage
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.txtTitulek = New Ixleza.Controls.ITextEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.txtTitulekSEO = New Ixleza.Controls.ITextEditor()
        Me.cboJazyk = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.lblID = New Ixleza.Controls.ILabel()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.cboTyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        CType(Me.txtTitulek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitulekSEO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboJazyk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(13, 68)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(132, 21)
        Me.ILabel1.TabIndex = 10003
        Me.ILabel1.Text = "Titulek stránky"
        '
        'txtTitulek
        '
        Me.txtTitulek.AutoTranslate = True
        Me.txtTitulek.Location = New System.Drawing.Point(151, 68)
        Me.txtTitulek.Name = "txtTitulek"
        Me.txtTitulek.Size = New System.Drawing.Size(316, 21)
        Me.txtTitulek.TabIndex = 10004
        '
        'ILabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(13, 91)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(132, 21)
        Me.ILabel2.TabIndex = 10005
        Me.ILabel2.Text = "Titulek (SEO)"
        '
        'txtTitulekSEO
        '
        Me.txtTitulekSEO.AutoTranslate = True
        Me.txtTitulekSEO.Enabled = False
        Me.txtTitulekSEO.Location = New System.Drawing.Point(151, 91)
        Me.txtTitulekSEO.Name = "txtTitulekSEO"
        Me.txtTitulekSEO.Size = New System.Drawing.Size(316, 21)
        Me.txtTitulekSEO.TabIndex = 10006
        '
        'cboJazyk
        '
        Me.cboJazyk.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboJazyk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboJazyk.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboJazyk.Location = New System.Drawing.Point(151, 47)
        Me.cboJazyk.Name = "cboJazyk"
        Me.cboJazyk.Size = New System.Drawing.Size(88, 19)
        Me.cboJazyk.TabIndex = 10007
        Me.cboJazyk.TabStop = False
        '
        'ILabel3
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance3
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(13, 47)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(132, 19)
        Me.ILabel3.TabIndex = 10008
        Me.ILabel3.Text = "Jazyk"
        '
        'ILabel4
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance4
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(13, 12)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(132, 19)
        Me.ILabel4.TabIndex = 10009
        Me.ILabel4.Text = "Page ID"
        '
        'lblID
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblID.Appearance = Appearance5
        Me.lblID.AutoTranslate = True
        Me.lblID.Location = New System.Drawing.Point(151, 12)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(88, 19)
        Me.lblID.TabIndex = 10010
        Me.lblID.Text = "Jazyk"
        '
        'ILabel5
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance6
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(13, 114)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(132, 19)
        Me.ILabel5.TabIndex = 10012
        Me.ILabel5.Text = "Typ stránky"
        '
        'cboTyp
        '
        Me.cboTyp.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboTyp.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboTyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTyp.Location = New System.Drawing.Point(151, 114)
        Me.cboTyp.Name = "cboTyp"
        Me.cboTyp.Size = New System.Drawing.Size(316, 19)
        Me.cboTyp.TabIndex = 10011
        Me.cboTyp.TabStop = False
        '
        'frmAddPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 194)
        Me.Controls.Add(Me.ILabel5)
        Me.Controls.Add(Me.cboTyp)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.ILabel3)
        Me.Controls.Add(Me.cboJazyk)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.txtTitulekSEO)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.txtTitulek)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddPage"
        Me.Text = "Stránka"
        Me.Controls.SetChildIndex(Me.txtTitulek, 0)
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        Me.Controls.SetChildIndex(Me.txtTitulekSEO, 0)
        Me.Controls.SetChildIndex(Me.ILabel2, 0)
        Me.Controls.SetChildIndex(Me.cboJazyk, 0)
        Me.Controls.SetChildIndex(Me.ILabel3, 0)
        Me.Controls.SetChildIndex(Me.ILabel4, 0)
        Me.Controls.SetChildIndex(Me.lblID, 0)
        Me.Controls.SetChildIndex(Me.cboTyp, 0)
        Me.Controls.SetChildIndex(Me.ILabel5, 0)
        CType(Me.txtTitulek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitulekSEO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboJazyk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTyp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtTitulek As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtTitulekSEO As Ixleza.Controls.ITextEditor
    Public WithEvents cboJazyk As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents lblID As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Public WithEvents cboTyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
