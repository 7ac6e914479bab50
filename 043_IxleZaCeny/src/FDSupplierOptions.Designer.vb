<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDSupplierOptions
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.chkPrejimatCeny = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkDeditSlevyDodatecne = New Ixleza.Controls.IStandardCheckBox()
        Me.CboRidiciDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkDeditSlevyZakladni = New Ixleza.Controls.IStandardCheckBox()
        CType(Me.chkPrejimatCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDeditSlevyDodatecne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRidiciDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeditSlevyZakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Cenové nastavení dodavatele"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Nothing
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(630, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'chkPrejimatCeny
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.chkPrejimatCeny.Appearance = Appearance1
        Me.chkPrejimatCeny.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.chkPrejimatCeny.AutoTranslate = True
        Me.chkPrejimatCeny.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrejimatCeny.Location = New System.Drawing.Point(21, 67)
        Me.chkPrejimatCeny.Name = "chkPrejimatCeny"
        Me.chkPrejimatCeny.Size = New System.Drawing.Size(224, 19)
        Me.chkPrejimatCeny.TabIndex = 10006
        Me.chkPrejimatCeny.Tag = "<LS:446#>"
        Me.chkPrejimatCeny.Text = "Přejímat ceny jiného dodavatele"
        '
        'ChkDeditSlevyDodatecne
        '
        Me.ChkDeditSlevyDodatecne.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ChkDeditSlevyDodatecne.AutoTranslate = True
        Me.ChkDeditSlevyDodatecne.Location = New System.Drawing.Point(251, 109)
        Me.ChkDeditSlevyDodatecne.Name = "ChkDeditSlevyDodatecne"
        Me.ChkDeditSlevyDodatecne.Size = New System.Drawing.Size(334, 20)
        Me.ChkDeditSlevyDodatecne.TabIndex = 10005
        Me.ChkDeditSlevyDodatecne.Tag = "<LS:449#>"
        Me.ChkDeditSlevyDodatecne.Text = "Přejímat dodatečné slevy odběratelů"
        '
        'CboRidiciDodavatel
        '
        Me.CboRidiciDodavatel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.CboRidiciDodavatel.Appearance = Appearance3
        Me.CboRidiciDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboRidiciDodavatel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboRidiciDodavatel.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboRidiciDodavatel.Location = New System.Drawing.Point(251, 67)
        Me.CboRidiciDodavatel.Name = "CboRidiciDodavatel"
        Me.CboRidiciDodavatel.Size = New System.Drawing.Size(334, 19)
        Me.CboRidiciDodavatel.TabIndex = 10004
        Me.CboRidiciDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkDeditSlevyZakladni
        '
        Me.chkDeditSlevyZakladni.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.chkDeditSlevyZakladni.AutoTranslate = True
        Me.chkDeditSlevyZakladni.Location = New System.Drawing.Point(251, 89)
        Me.chkDeditSlevyZakladni.Name = "chkDeditSlevyZakladni"
        Me.chkDeditSlevyZakladni.Size = New System.Drawing.Size(334, 20)
        Me.chkDeditSlevyZakladni.TabIndex = 10007
        Me.chkDeditSlevyZakladni.Tag = "<LS:448#>"
        Me.chkDeditSlevyZakladni.Text = "Přejímat základní slevy v cenových hladinách"
        '
        'FDSupplierOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 281)
        Me.Controls.Add(Me.chkPrejimatCeny)
        Me.Controls.Add(Me.ChkDeditSlevyDodatecne)
        Me.Controls.Add(Me.CboRidiciDodavatel)
        Me.Controls.Add(Me.chkDeditSlevyZakladni)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "FDSupplierOptions"
        Me.Text = "Cenové nastavení dodavatele"
        CType(Me.chkPrejimatCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDeditSlevyDodatecne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRidiciDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDeditSlevyZakladni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents chkPrejimatCeny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkDeditSlevyDodatecne As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboRidiciDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkDeditSlevyZakladni As Ixleza.Controls.IStandardCheckBox
End Class
