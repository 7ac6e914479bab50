<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddProductItem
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Synaptic_Vydej_Sluzba1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba
        Me.IFormDialogPanel1 = New Ixleza.Controls.IFormDialogPanel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CtlProductItemPrice1 = New Ixleza._7.Project.ctlProductItemPrice
        Me.Panel2.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Synaptic_Vydej_Sluzba1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(665, 69)
        Me.Panel2.TabIndex = 10021
        '
        'Synaptic_Vydej_Sluzba1
        '
        Me.Synaptic_Vydej_Sluzba1.IDPartner = -1
        Me.Synaptic_Vydej_Sluzba1.IDSluzba = -1
        Me.Synaptic_Vydej_Sluzba1.isReadOnly = False
        Me.Synaptic_Vydej_Sluzba1.Location = New System.Drawing.Point(72, 25)
        Me.Synaptic_Vydej_Sluzba1.Name = "Synaptic_Vydej_Sluzba1"
        Me.Synaptic_Vydej_Sluzba1.p_VypocetCeny = Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba.TypCeny.velkoobchodní
        Me.Synaptic_Vydej_Sluzba1.Size = New System.Drawing.Size(569, 22)
        Me.Synaptic_Vydej_Sluzba1.TabIndex = 10003
        Me.Synaptic_Vydej_Sluzba1.Tag = 0
        Me.Synaptic_Vydej_Sluzba1.ViewClearButton = True
        Me.Synaptic_Vydej_Sluzba1.ViewEditButton = True
        Me.Synaptic_Vydej_Sluzba1.ViewFindButton = True
        '
        'IFormDialogPanel1
        '
        Me.IFormDialogPanel1.AcceptButton = True
        Me.IFormDialogPanel1.AcceptButtonText = "OK"
        Me.IFormDialogPanel1.BackColor = System.Drawing.Color.Gainsboro
        Me.IFormDialogPanel1.CanceButton = True
        Me.IFormDialogPanel1.CanceButtonText = "Cancel"
        Me.IFormDialogPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.IFormDialogPanel1.Location = New System.Drawing.Point(0, 336)
        Me.IFormDialogPanel1.Name = "IFormDialogPanel1"
        Me.IFormDialogPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.IFormDialogPanel1.Size = New System.Drawing.Size(665, 38)
        Me.IFormDialogPanel1.TabIndex = 10026
        '
        'TxtPoznamka
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance1
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(160, 162)
        Me.TxtPoznamka.MaxLength = 500
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(359, 80)
        Me.TxtPoznamka.TabIndex = 10004
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(25, 162)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(131, 20)
        Me.UltraLabel2.TabIndex = 10005
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Poznámka:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CtlProductItemPrice1)
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Controls.Add(Me.TxtPoznamka)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 69)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(665, 245)
        Me.Panel3.TabIndex = 10022
        '
        'CtlProductItemPrice1
        '
        Me.CtlProductItemPrice1.AllowNegative = True
        Me.CtlProductItemPrice1.CenaMO = 0
        Me.CtlProductItemPrice1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlProductItemPrice1.IDMena = -1
        Me.CtlProductItemPrice1.IDMenaCizi = -1
        Me.CtlProductItemPrice1.Location = New System.Drawing.Point(0, 0)
        Me.CtlProductItemPrice1.Mnozstvi = 1
        Me.CtlProductItemPrice1.Name = "CtlProductItemPrice1"
        Me.CtlProductItemPrice1.Size = New System.Drawing.Size(665, 156)
        Me.CtlProductItemPrice1.Sleva_Procenta = 0
        Me.CtlProductItemPrice1.TabIndex = 10009
        '
        'frmAddProductItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 374)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IFormDialogPanel1)
        Me.Name = "frmAddProductItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Položka úlohy"
        Me.Panel2.ResumeLayout(False)
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Synaptic_Vydej_Sluzba1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba
    Friend WithEvents IFormDialogPanel1 As Ixleza.Controls.IFormDialogPanel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlProductItemPrice1 As Ixleza._7.Project.ctlProductItemPrice
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
