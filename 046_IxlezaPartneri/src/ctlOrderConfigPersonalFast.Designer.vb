<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlOrderConfigPersonalFast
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cboStrediskoAlternativa = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkBackOrder = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.Panel3.SuspendLayout()
        CType(Me.cboStrediskoAlternativa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkBackOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.cboStrediskoAlternativa)
        Me.Panel3.Controls.Add(Me.ILabel1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(539, 32)
        Me.Panel3.TabIndex = 10024
        '
        'cboStrediskoAlternativa
        '
        Me.cboStrediskoAlternativa.AutoSize = False
        Me.cboStrediskoAlternativa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboStrediskoAlternativa.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboStrediskoAlternativa.Location = New System.Drawing.Point(163, 5)
        Me.cboStrediskoAlternativa.Name = "cboStrediskoAlternativa"
        Me.cboStrediskoAlternativa.Size = New System.Drawing.Size(371, 22)
        Me.cboStrediskoAlternativa.TabIndex = 10012
        '
        'ILabel1
        '
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance2
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel1.Location = New System.Drawing.Point(5, 5)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(2, 0)
        Me.ILabel1.Size = New System.Drawing.Size(158, 22)
        Me.ILabel1.TabIndex = 10013
        Me.ILabel1.Text = "Připravit ze skladu:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.chkBackOrder)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(539, 32)
        Me.Panel1.TabIndex = 10025
        '
        'chkBackOrder
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.chkBackOrder.Appearance = Appearance7
        Me.chkBackOrder.AutoTranslate = True
        Me.chkBackOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBackOrder.Location = New System.Drawing.Point(163, 5)
        Me.chkBackOrder.Name = "chkBackOrder"
        Me.chkBackOrder.Size = New System.Drawing.Size(371, 22)
        Me.chkBackOrder.TabIndex = 10014
        Me.chkBackOrder.Text = "Ponechat nevykryté položky na skladě (back order)"
        '
        'ILabel2
        '
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance3
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel2.Location = New System.Drawing.Point(5, 5)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(2, 0)
        Me.ILabel2.Size = New System.Drawing.Size(158, 22)
        Me.ILabel2.TabIndex = 10015
        '
        'ctlOrderConfigPersonalFast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "ctlOrderConfigPersonalFast"
        Me.Size = New System.Drawing.Size(539, 320)
        Me.Panel3.ResumeLayout(False)
        CType(Me.cboStrediskoAlternativa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkBackOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboStrediskoAlternativa As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkBackOrder As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel

End Class
