<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyConfiguration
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

    'Požadováno Návrhářem Windows Form
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující postup je požadován Návrhářem Windows Form
    'Může být upraveno pomocí Návrháře Windows Form.  
    'Neupravujte ho pomocí editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopyConfiguration))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.cboRC1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.cboRC2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCancel = New Ixleza.Controls.IFormButton()
        Me.btnOK = New Ixleza.Controls.IFormButton()
        CType(Me.cboRC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 11, 17, 0, 46, 28, 738)
        Me.IFormMainBar1.DateTo = New Date(2015, 11, 17, 0, 46, 28, 738)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Everywhere
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(470, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastMonth
        Me.IFormMainBar1.TabIndex = 0
        Me.IFormMainBar1.Text = "Kopírovat nastavení cen"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'cboRC1
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.cboRC1.Appearance = Appearance5
        Me.cboRC1.AutoSize = False
        Me.cboRC1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRC1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRC1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRC1.Location = New System.Drawing.Point(179, 81)
        Me.cboRC1.Name = "cboRC1"
        Me.cboRC1.Size = New System.Drawing.Size(246, 19)
        Me.cboRC1.TabIndex = 360
        '
        'ILabel1
        '
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(34, 81)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(139, 19)
        Me.ILabel1.TabIndex = 361
        Me.ILabel1.Text = "Zkopírovat z regionu"
        '
        'ILabel2
        '
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance3
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(34, 106)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(139, 19)
        Me.ILabel2.TabIndex = 363
        Me.ILabel2.Text = "Zkopírovat do regionu"
        '
        'cboRC2
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.cboRC2.Appearance = Appearance7
        Me.cboRC2.AutoSize = False
        Me.cboRC2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRC2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRC2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRC2.Location = New System.Drawing.Point(179, 106)
        Me.cboRC2.Name = "cboRC2"
        Me.cboRC2.Size = New System.Drawing.Size(246, 19)
        Me.cboRC2.TabIndex = 362
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.ColorModel = Ixleza.Controls.IFormButton.ColorModels.OfficeOrange
        Me.btnCancel.Image = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(383, 175)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 364
        Me.btnCancel.Text = "Storno"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = True
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.ColorModel = Ixleza.Controls.IFormButton.ColorModels.OfficeOrange
        Me.btnOK.Location = New System.Drawing.Point(302, 175)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 28)
        Me.btnOK.TabIndex = 365
        Me.btnOK.Text = "OK"
        '
        'frmCopyConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 213)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.cboRC2)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.cboRC1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmCopyConfiguration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kopírovat nastavení cen"
        CType(Me.cboRC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents cboRC1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboRC2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCancel As Ixleza.Controls.IFormButton
    Friend WithEvents btnOK As Ixleza.Controls.IFormButton
End Class
