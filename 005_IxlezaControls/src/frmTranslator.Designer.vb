<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTranslator
    Inherits IForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTranslator))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IFormButtonSilver1 = New Ixleza.Controls.IFormButton()
        Me.btnCancel = New Ixleza.Controls.IFormButton()
        Me.btnOK = New Ixleza.Controls.IFormButton()
        Me.IxleZaGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.IFormButtonSilver1)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 390)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(691, 45)
        Me.Panel1.TabIndex = 2
        '
        'IFormButtonSilver1
        '
        Me.IFormButtonSilver1.AutoTranslate = True
        Me.IFormButtonSilver1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButtonSilver1.Image = Nothing
        Me.IFormButtonSilver1.Location = New System.Drawing.Point(12, 9)
        Me.IFormButtonSilver1.Name = "IFormButtonSilver1"
        Me.IFormButtonSilver1.Size = New System.Drawing.Size(208, 28)
        Me.IFormButtonSilver1.TabIndex = 8
        Me.IFormButtonSilver1.Text = "Přeložit pomocí MS BING"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Image = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(608, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = False
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.Image = Nothing
        Me.btnOK.Location = New System.Drawing.Point(527, 9)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 28)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "Save"
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.Size = New System.Drawing.Size(691, 390)
        Me.IxleZaGrid1.TabIndex = 3
        '
        'frmTranslator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(691, 435)
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmTranslator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Label translator"
        Me.Panel1.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IFormButtonSilver1 As Ixleza.Controls.IFormButton
    Friend WithEvents btnCancel As Ixleza.Controls.IFormButton
    Friend WithEvents btnOK As Ixleza.Controls.IFormButton
    Friend WithEvents IxleZaGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
