<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyberDatum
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
        Me.VyberDatum_Fill_Panel = New System.Windows.Forms.Panel()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.btnOk = New Ixleza.Controls.IStandardButton()
        Me.dtmDo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.dtmOd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.VyberDatum_Fill_Panel.SuspendLayout()
        CType(Me.dtmDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtmOd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VyberDatum_Fill_Panel
        '
        Me.VyberDatum_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VyberDatum_Fill_Panel.Controls.Add(Me.btnCancel)
        Me.VyberDatum_Fill_Panel.Controls.Add(Me.btnOk)
        Me.VyberDatum_Fill_Panel.Controls.Add(Me.dtmDo)
        Me.VyberDatum_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.VyberDatum_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.VyberDatum_Fill_Panel.Controls.Add(Me.dtmOd)
        Me.VyberDatum_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.VyberDatum_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VyberDatum_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.VyberDatum_Fill_Panel.Name = "VyberDatum_Fill_Panel"
        Me.VyberDatum_Fill_Panel.Size = New System.Drawing.Size(286, 126)
        Me.VyberDatum_Fill_Panel.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(199, 92)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Storno"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(118, 92)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "Tisk"
        '
        'dtmDo
        '
        Me.dtmDo.Location = New System.Drawing.Point(134, 34)
        Me.dtmDo.Name = "dtmDo"
        Me.dtmDo.Size = New System.Drawing.Size(144, 21)
        Me.dtmDo.TabIndex = 3
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(19, 41)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(54, 14)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Výpis do :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(19, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(54, 14)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Výpis od :"
        '
        'dtmOd
        '
        Me.dtmOd.Location = New System.Drawing.Point(134, 6)
        Me.dtmOd.Name = "dtmOd"
        Me.dtmOd.Size = New System.Drawing.Size(144, 21)
        Me.dtmOd.TabIndex = 0
        '
        'VyberDatum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(286, 126)
        Me.Controls.Add(Me.VyberDatum_Fill_Panel)
        Me.Name = "VyberDatum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Výpis grand totálů ..."
        Me.VyberDatum_Fill_Panel.ResumeLayout(False)
        Me.VyberDatum_Fill_Panel.PerformLayout()
        CType(Me.dtmDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtmOd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VyberDatum_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents dtmOd As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents dtmDo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOk As Ixleza.Controls.IStandardButton
End Class
